' Returns the listed persons as a collection that is created on first read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadListedPerson
    ''' <summary>
    ''' ListedPersonList is registered as a known type for the contract serializer, matching the
    ''' element type of the collection.
    ''' </summary>
    <DataContract(), KnownType(GetType(ListedPersonList))>
    Public Class ResponseData
        Inherits ResponseDataBase
#Region "Private Local Fields"

        <DataMember(Name:="ListedPersonList", EmitDefaultValue:=False)>
        Private m_ListedPersonList As InsCollection(Of ListedPersonList)

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Read-only, so callers fill the returned collection rather than replace it. The getter
        ''' creates an empty one whenever none exists, including after reading a message that lacks
        ''' the element.
        ''' </summary>
        Public ReadOnly Property ListedPersonList As InsCollection(Of ListedPersonList)
            Get
                If m_ListedPersonList Is Nothing Then _
                    m_ListedPersonList = New InsCollection(Of ListedPersonList)

                Return m_ListedPersonList
            End Get
        End Property

#End Region

#Region "Serialized Events"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region

    End Class
End Namespace
