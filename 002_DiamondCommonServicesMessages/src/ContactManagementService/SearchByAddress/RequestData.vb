Imports System.Runtime.Serialization

Namespace ContactManagementService.SearchByAddress
    '/// <summary>
    '/// Represents the RequestData class for the SearchByAddress operation of the ContactManagementService.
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
        '/// Member data for the HouseNumber property.
        '/// </summary>
        <DataMember(Name:="HouseNumber", EmitDefaultValue:=False)> _
        Private m_HouseNumber As String

        '/// <summary>
        '/// Member data for the StreetName property.
        '/// </summary>
        <DataMember(Name:="StreetName", EmitDefaultValue:=False)> _
        Private m_StreetName As String

        '/// <summary>
        '/// Member data for the City property.
        '/// </summary>
        <DataMember(Name:="City", EmitDefaultValue:=False)> _
        Private m_City As String

        '/// <summary>
        '/// Member data for the County property.
        '/// </summary>
        <DataMember(Name:="County", EmitDefaultValue:=False)> _
        Private m_County As String

        '/// <summary>
        '/// Member data for the StateId property.
        '/// </summary>
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Private m_StateId As Int32

        '/// <summary>
        '/// Member data for the Zip property.
        '/// </summary>
        <DataMember(Name:="Zip", EmitDefaultValue:=False)> _
        Private m_Zip As String

        '/// <summary>
        '/// Initializes a new instance of the SearchByAddress.RequestData class.
        '/// </summary>
        Public Sub New()

        End Sub

        '/// <summary>
        '/// Gets or sets the NameAddressSourceId which specifies the search criteria to entity.
        '/// </summary>
        Public Property NameAddressSourceId As Int32
            Get
                ' 0 is not written and reads as 0 on arrival. The serializer writes the base-class
                ' members MaximumResultCount and StartingItemIndex before this class's members, so
                ' they travel with every address search.
                Return m_NameAddressSourceId
            End Get
            Set(value As Int32)
                m_NameAddressSourceId = value
            End Set
        End Property

        '/// <summary>
        '/// Gets or sets the HouseNumber to search by.
        '/// </summary>
        Public Property HouseNumber As String
            Get
                Return m_HouseNumber
            End Get
            Set(value As String)
                m_HouseNumber = value
            End Set
        End Property

        '/// <summary>
        '/// Gets or sets the StreetName to search by.
        '/// </summary>
        Public Property StreetName As String
            Get
                Return m_StreetName
            End Get
            Set(value As String)
                m_StreetName = value
            End Set
        End Property

        '/// <summary>
        '/// Gets or sets the City to search by.
        '/// </summary>
        Public Property City As String
            Get
                Return m_City
            End Get
            Set(value As String)
                m_City = value
            End Set
        End Property

        '/// <summary>
        '/// Gets or sets the County to search by.
        '/// </summary>
        Public Property County As String
            Get
                Return m_County
            End Get
            Set(value As String)
                m_County = value
            End Set
        End Property

        '/// <summary>
        '/// Gets or sets the StateId to search by.
        '/// </summary>
        Public Property StateId As Int32
            Get
                ' StateId is an integer and is not covered by the blank-string handling below; a
                ' value of 0 is simply omitted.
                Return m_StateId
            End Get
            Set(value As Int32)
                m_StateId = value
            End Set
        End Property

        '/// <summary>
        '/// Gets or sets the Zip to search by.
        '/// </summary>
        Public Property Zip As String
            Get
                Return m_Zip
            End Get
            Set(value As String)
                m_Zip = value
            End Set
        End Property

#Region " Serialization Events "

        ''' <summary>
        ''' Each whitespace-only criterion becomes Nothing so EmitDefaultValue drops its element.
        ''' For example, City of " " and Zip of "" are sent as no elements, while a HouseNumber of "
        ''' 12 " is sent unchanged, spaces included, because only fully blank values are cleared.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_HouseNumber) Then
                Me.m_HouseNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_StreetName) Then
                Me.m_StreetName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_City) Then
                Me.m_City = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_County) Then
                Me.m_County = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Zip) Then
                Me.m_Zip = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and restores "" on the sender for every criterion left Nothing, so
        ''' the request's string properties never return Nothing after it is sent. Whitespace that
        ''' was cleared is not put back, e.g. a County of "  " reads "" afterward.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_HouseNumber Is Nothing Then
                Me.m_HouseNumber = String.Empty
            End If
            If Me.m_StreetName Is Nothing Then
                Me.m_StreetName = String.Empty
            End If
            If Me.m_City Is Nothing Then
                Me.m_City = String.Empty
            End If
            If Me.m_County Is Nothing Then
                Me.m_County = String.Empty
            End If
            If Me.m_Zip Is Nothing Then
                Me.m_Zip = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Absent criteria deserialize as Nothing. This turns each into "", so on the receiving
        ''' side an unspecified criterion is always "" and never Nothing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_HouseNumber Is Nothing Then
                Me.m_HouseNumber = String.Empty
            End If
            If Me.m_StreetName Is Nothing Then
                Me.m_StreetName = String.Empty
            End If
            If Me.m_City Is Nothing Then
                Me.m_City = String.Empty
            End If
            If Me.m_County Is Nothing Then
                Me.m_County = String.Empty
            End If
            If Me.m_Zip Is Nothing Then
                Me.m_Zip = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
