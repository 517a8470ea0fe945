Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ContactManagement

Namespace ContactManagementService

    '/// <summary>
    '/// Represents the base RequestData class for all Search actions of the ContactManagementService.
    '/// </summary>
    <DataContract()> _
    Public Class SearchRequestData
        Inherits RequestDataBase

        '/// <summary>
        '/// Member data for the MaximumResultCount property.
        '/// </summary>
        <DataMember(Name:="MaximumResultCount", EmitDefaultValue:=True)> _
        Private m_MaximumResultCount As Int32 = 50

        '/// <summary>
        '/// Member data for the StartingItemIndex property.
        '/// </summary>
        <DataMember(Name:="StartingItemIndex", EmitDefaultValue:=False)> _
        Private m_StartingItemIndex As Int32

#Region " Public Properties "

        '/// <summary>
        '/// Gets or sets the number of records to be returned from the search.
        '/// </summary>
        Public Property MaximumResultCount As Int32
            Get
                ' The initializer's 50 applies only to instances made with New. Deserialization
                ' does not run field initializers, so an absent element would read 0, not 50.
                ' Because EmitDefaultValue is True, even 0 is written.
                Return m_MaximumResultCount
            End Get
            Set(value As Int32)
                m_MaximumResultCount = value
            End Set
        End Property

        '/// <summary>
        '/// Gets or sets the starting index from which records should be returned.
        '/// </summary>
        Public Property StartingItemIndex As Int32
            Get
                ' 0 is omitted and reads as 0, so an unset index and a start at 0 make the same
                ' request.
                Return m_StartingItemIndex
            End Get
            Set(value As Int32)
                m_StartingItemIndex = value
            End Set
        End Property

#End Region

    End Class

End Namespace
