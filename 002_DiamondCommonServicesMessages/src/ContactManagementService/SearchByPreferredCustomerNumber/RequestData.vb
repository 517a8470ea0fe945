Imports System.Runtime.Serialization

Namespace ContactManagementService.SearchByPreferredCustomerNumber

    '/// <summary>
    '/// Represents the RequestData class for the SearchByPreferredCustomerNumber operation of the ContactManagementService.
    '/// </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits SearchRequestData

        '/// <summary>
        '/// Member data for the NameAddressSourceId property.
        '/// </summary>
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
        Private m_NameAddressSourceId As Int32

        '/// <summary>
        '/// Member data for the PreferedCustomer Number property.
        '/// </summary>
        <DataMember(Name:="PreferedCustomer", EmitDefaultValue:=False)> _
        Private m_PreferedCustomer As String

        '/// <summary>
        '/// Initializes a new instance of the SearchByPreferredCustomerNumber.RequestData class.
        '/// </summary>
        Public Sub New()

        End Sub

        '/// <summary>
        '/// Gets or sets the NameAddressSourceId which specifies the search criteria to entity.
        '/// </summary>
        Public Property NameAddressSourceId As Int32
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Int32)
                m_NameAddressSourceId = value
            End Set
        End Property

        '/// <summary>
        '/// Gets or sets the preferred customer number to search by.
        '/// </summary>
        Public Property PreferedCustomer As String
            Get
                ' The wire name is "PreferedCustomer", as given in the DataMember attribute.
                ' Callers match on that exact spelling, so changing the Name breaks them.
                Return m_PreferedCustomer
            End Get
            Set(value As String)
                m_PreferedCustomer = value
            End Set
        End Property

#Region " Serialization Events "

        ''' <summary>
        ''' A whitespace-only value becomes Nothing so the element is omitted.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_PreferedCustomer) Then
                Me.m_PreferedCustomer = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Puts "" back on the sender after writing, so the property never returns Nothing.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_PreferedCustomer Is Nothing Then
                Me.m_PreferedCustomer = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' An absent element reads as "" here, not Nothing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_PreferedCustomer Is Nothing Then
                Me.m_PreferedCustomer = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
