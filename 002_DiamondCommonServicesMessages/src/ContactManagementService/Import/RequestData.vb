Imports System.Runtime.Serialization

Imports Diamond.Common.Objects.ContactManagement

Namespace ContactManagementService.Import

    '/// <summary>
    '/// Represents the RequestData class for the Import operation of the ContactManagementService.
    '/// </summary>
    <DataContract()> _
    <KnownType(GetType(Contact))> _
    Public Class RequestData
        Inherits RequestDataBase

        '/// <summary>
        '/// Member data for the Contacts property.
        '/// </summary>
        <DataMember(Name:="Contacts", EmitDefaultValue:=False)> _
        Private m_Contacts As Objects.InsCollection(Of Contact)

        '/// <summary>
        '/// Initializes a new instance of the Import.RequestData class.
        '/// </summary>
        Public Sub New()

        End Sub

#Region " Public Properties "

        '/// <summary>
        '/// Gets or sets the collection of contacts to be imported.
        '/// </summary>
        Public Property Contacts As Objects.InsCollection(Of Contact)
            Get
                ' May return Nothing, e.g. when the caller never set the collection.
                Return m_Contacts
            End Get
            Set(value As Objects.InsCollection(Of Contact))
                m_Contacts = value
            End Set
        End Property

#End Region

#Region " Serialization Events "

        ''' <summary>
        ''' These hooks leave Contacts unchanged. A Nothing collection is not written and an absent
        ''' element deserializes as Nothing, so readers must handle Nothing as well as an empty
        ''' collection.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

End Namespace
