Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ContactManagement

Namespace ContactManagementService

    '/// <summary>
    '/// Represents the base ResponseData class for all Search actions of the ContactManagementService.
    '/// </summary>
    <DataContract()> _
    Public Class SearchResponseData
        Inherits ResponseDataBase

        '/// <summary>
        '/// Member data for the Results property.
        '/// </summary>
        <DataMember(Name:="Results", EmitDefaultValue:=False)> _
        Private m_Results As Objects.InsCollection(Of ContactSearchResult)

        '/// <summary>
        '/// Member data for the TotalNumberOfRecordsFound property.
        '/// </summary>
        <DataMember(Name:="TotalNumberOfRecordsFound", EmitDefaultValue:=False)> _
        Private m_TotalNumberOfRecordsFound As Int32

#Region " Public Properties "

        '/// <summary>
        '/// Gets or sets a collection of ContactSearchResults returned as a result of the search.
        '/// </summary>
        Public Property Results As Objects.InsCollection(Of ContactSearchResult)
            Get
                ' A Nothing collection is not written and an absent element reads Nothing, so
                ' callers should expect Nothing as well as an empty collection.
                Return m_Results
            End Get
            Set(value As Objects.InsCollection(Of ContactSearchResult))
                m_Results = value
            End Set
        End Property

        '/// <summary>
        '/// Gets or sets the total number of records found by the search.
        '/// </summary>
        Public Property TotalNumberOfRecordsFound As Int32
            Get
                ' A value of 0 is not written, so an absent element reads as 0.
                Return m_TotalNumberOfRecordsFound
            End Get
            Set(value As Int32)
                m_TotalNumberOfRecordsFound = value
            End Set
        End Property

#End Region

#Region " Serialization Events "

        ''' <summary>
        ''' Neither member is changed by these hooks; Results keeps whatever the sender set,
        ''' including Nothing.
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
