' Defines records for agency details, an insured party or claimant, a loss, a list of letter items
' and one report request row, for exchange through the data contract serializer. The agency,
' insured and loss records start every string field at String.Empty and use three serialization
' callbacks to keep that state around a write or read. Before writing, blank or whitespace-only
' strings become Nothing, so that EmitDefaultValue:=False leaves their elements out. After
' writing, and again after reading, Nothing becomes String.Empty. Insured can also be filled from
' an Entity or a Claimant. The request row derives from InsObject and passes every property set to
' SetFieldValue instead of assigning its field directly.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims

Namespace Objects.ThirdParty.Metro

#Region "Metro entity stuff"

#Region "SF stuff"

    ''' <summary>
    ''' Holds agency, precinct, report number, officer and place strings for one report. The
    ''' properties are plain pass-throughs with no checks, so any value a caller sets is kept until
    ''' the serialization callbacks adjust blank ones.
    ''' </summary>
    <Serializable, DataContractAttribute([Namespace]:="http://www.metroreporting.com", Name:="InvestigatingAgency")> _
    Public Class InvestigatingAgency

        ''' <summary>
        ''' EmitDefaultValue:=False leaves the element out whenever the field is Nothing. The
        ''' initializer sets String.Empty on a newly built object, and the callbacks at the end of
        ''' the class switch between Nothing and String.Empty.
        ''' </summary>
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="AgencyName")> _
        Private m_AgencyName As String = String.Empty
        Public Property AgencyName() As String
            Get
                Return m_AgencyName
            End Get
            Set(ByVal value As String)
                m_AgencyName = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="AgencyType")> _
        Private m_AgencyType As String = String.Empty
        Public Property AgencyType() As String
            Get
                Return m_AgencyType
            End Get
            Set(ByVal value As String)
                m_AgencyType = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Precinct")> _
        Private m_Precinct As String = String.Empty
        Public Property Precinct() As String
            Get
                Return m_Precinct
            End Get
            Set(ByVal value As String)
                m_Precinct = value
            End Set
        End Property


        <DataMemberAttribute(EmitDefaultValue:=False, Name:="ReportNumber")> _
        Private m_ReportNumber As String = String.Empty
        Public Property ReportNumber() As String
            Get
                Return m_ReportNumber
            End Get
            Set(ByVal value As String)
                m_ReportNumber = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="OfficerName")> _
        Private m_OfficerName As String = String.Empty
        Public Property OfficerName() As String
            Get
                Return m_OfficerName
            End Get
            Set(ByVal value As String)
                m_OfficerName = value
            End Set
        End Property

        ''' <summary>
        ''' DateReported is text, not a Date. Its format is whatever the caller supplies, and
        ''' nothing here parses or checks it.
        ''' </summary>
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="DateReported")> _
        Private m_DateReported As String = String.Empty
        Public Property DateReported() As String
            Get
                Return m_DateReported
            End Get
            Set(ByVal value As String)
                m_DateReported = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="City")> _
        Private m_City As String = String.Empty
        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                m_City = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="State")> _
        Private m_State As String = String.Empty
        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                m_State = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Zip")> _
        Private m_Zip As String = String.Empty
        Public Property Zip() As String
            Get
                Return m_Zip
            End Get
            Set(ByVal value As String)
                m_Zip = value
            End Set
        End Property

#Region "NULL HANDLING"
        ''' <summary>
        ''' Runs just before the serializer reads the fields. Each of the nine strings that is
        ''' Nothing, empty or only whitespace is set to Nothing so its element is omitted; for
        ''' example, a Precinct of "   " is not written at all. Other text, including text with
        ''' leading or trailing spaces, is written unchanged.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_AgencyName) Then
                m_AgencyName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AgencyType) Then
                m_AgencyType = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Precinct) Then
                m_Precinct = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ReportNumber) Then
                m_ReportNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_OfficerName) Then
                m_OfficerName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DateReported) Then
                m_DateReported = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_City) Then
                m_City = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_State) Then
                m_State = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Zip) Then
                m_Zip = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and turns each Nothing back into String.Empty, so callers can keep
        ''' using the object without null checks. A field that held only spaces before writing comes
        ''' back as String.Empty, not as its former spaces, because the step before writing replaced
        ''' it.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_AgencyName Is Nothing Then
                m_AgencyName = String.Empty
            End If
            If m_AgencyType Is Nothing Then
                m_AgencyType = String.Empty
            End If
            If m_Precinct Is Nothing Then
                m_Precinct = String.Empty
            End If
            If m_ReportNumber Is Nothing Then
                m_ReportNumber = String.Empty
            End If
            If m_OfficerName Is Nothing Then
                m_OfficerName = String.Empty
            End If
            If m_DateReported Is Nothing Then
                m_DateReported = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' The serializer creates the object without running its constructor or field initializers,
        ''' so every member absent from the input would stay Nothing. This sets each such field to
        ''' String.Empty, giving a read object the same state as a new one.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_AgencyName Is Nothing Then
                m_AgencyName = String.Empty
            End If
            If m_AgencyType Is Nothing Then
                m_AgencyType = String.Empty
            End If
            If m_Precinct Is Nothing Then
                m_Precinct = String.Empty
            End If
            If m_ReportNumber Is Nothing Then
                m_ReportNumber = String.Empty
            End If
            If m_OfficerName Is Nothing Then
                m_OfficerName = String.Empty
            End If
            If m_DateReported Is Nothing Then
                m_DateReported = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
        End Sub
#End Region

    End Class

#End Region
#Region "Basic entity"

    ''' <summary>
    ''' Holds name, licence, address, phone, tax number, death flag and two dates. It can be built
    ''' empty, from an Entity or from a Claimant. String fields start as String.Empty, and both
    ''' dates start at 1/1/1800.
    ''' </summary>
    <Serializable, DataContractAttribute([Namespace]:="http://www.metroreporting.com", Name:="Insured")> _
    Public Class Insured
        Sub New()

        End Sub

        ''' <summary>
        ''' Copies only the parts of the entity that are present, and anything skipped keeps its
        ''' default. The entity itself must not be Nothing. CompanyName, Address2, LicenseState, DOD
        ''' and Injury_Death are never set by this constructor, so they stay at String.Empty or
        ''' 1/1/1800.
        ''' </summary>
        Sub New(entity As Entity)
            ' When Name is Nothing, the name, licence, birth date and tax number keep their
            ' defaults, so DOB stays 1/1/1800.
            If entity.Name IsNot Nothing Then
                Me.Last = entity.Name.LastName
                Me.Middle = entity.Name.MiddleName
                Me.First = entity.Name.FirstName
                Me.DrLicenseNumber = entity.Name.DLN
                ' CDate converts whatever BirthDate holds into a Date. A value it cannot convert
                ' throws here, and the whole constructor fails.
                Me.DOB = CDate(entity.Name.BirthDate)
                Me.FEIN = entity.Name.TaxNumber
            End If
            ' Only StreetName goes into Address1, and Address2 keeps its empty default. With no
            ' Address, all four address fields stay String.Empty.
            If entity.Address IsNot Nothing Then
                Me.Address1 = entity.Address.StreetName
                Me.City = entity.Address.City
                Me.State = entity.Address.StateAbbreviation
                Me.Zip = entity.Address.Zip
            End If
            ' Phone takes the Number of the first entry, and only when the list exists and has at
            ' least one entry. Any later phones are ignored.
            If (entity.Phones IsNot Nothing) AndAlso (entity.Phones.Count > 0) Then
                Me.Phone = entity.Phones(0).Number
            End If
        End Sub

        ''' <summary>
        ''' Unlike the Entity constructor, this one reads Name, Address, Phones and Injury without
        ''' checking them, so each must be set on the claimant. It also fills CompanyName, builds
        ''' Address1 from the display address instead of a street field, and always sets DOD and
        ''' Injury_Death.
        ''' </summary>
        Sub New(claimant As Common.Objects.Claims.Claimant.Claimant)
            Me.Last = claimant.Name.LastName
            Me.First = claimant.Name.FirstName
            Me.Middle = claimant.Name.MiddleName
            Me.CompanyName = claimant.Name.CommercialName1
            Me.DrLicenseNumber = claimant.Name.DLN
            Me.DOB = CDate(claimant.Name.BirthDate)
            ' Address1 is the display address cut off just before the last place the city name
            ' appears, then trimmed. For example, "12 Main St Springfield IL 62701" with City
            ' "Springfield" gives an index of 11 and Address1 "12 Main St". The city is matched
            ' without regard to case. If the display address does not contain the city text, the
            ' whole display address is used, trimmed.
            Dim CityIndex As Integer = claimant.Address.DisplayAddress.LastIndexOf(claimant.Address.City, StringComparison.OrdinalIgnoreCase)
            Me.Address1 = If(CityIndex >= 0, claimant.Address.DisplayAddress.Remove(CityIndex), claimant.Address.DisplayAddress).Trim()
            ' Address2 is set to String.Empty, its starting value, so all the street text left
            ' before the city ends up in Address1 alone.
            Me.Address2 = String.Empty

            ' City is copied unchanged, so it is the same text that was searched for and cut out
            ' of Address1 above.
            Me.City = claimant.Address.City
            Me.State = claimant.Address.StateAbbreviation
            Me.Zip = claimant.Address.Zip
            ' With no phones, Phone is String.Empty, and the step before writing then turns it
            ' into Nothing, so no Phone element is written. Otherwise the first entry is read
            ' through its indexer with False.
            Me.Phone = If(claimant.Phones.Count > 0, claimant.Phones(0)(False), String.Empty)
            Me.FEIN = claimant.Name.TaxNumber
            ' DOD is always overwritten here with the converted date of death. The 1/1/1800
            ' default therefore never survives in an Insured built from a claimant, unless CDate
            ' produces that date.
            Me.DOD = CDate(claimant.Injury.DateOfDeath)
            ' Injury_Death is "D" when IsValid accepts the converted death date, and "I"
            ' otherwise. An Insured built from a claimant therefore always carries one of those
            ' two letters, while the other two constructors leave the field empty.
            If DOD.IsValid Then
                Me.Injury_Death = "D"
            Else
                Me.Injury_Death = "I"
            End If
        End Sub

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Last")> _
        Private m_Last As String = String.Empty
        Public Property Last() As String
            Get
                Return m_Last
            End Get
            Set(ByVal value As String)
                m_Last = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="First")> _
        Private m_First As String = String.Empty
        Public Property First() As String
            Get
                Return m_First
            End Get
            Set(ByVal value As String)
                m_First = value
            End Set
        End Property


        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Middle")> _
        Private m_Middle As String = String.Empty
        Public Property Middle() As String
            Get
                Return m_Middle
            End Get
            Set(ByVal value As String)
                m_Middle = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="CompanyName")> _
        Private m_CompanyName As String = String.Empty
        Public Property CompanyName() As String
            Get
                Return m_CompanyName
            End Get
            Set(ByVal value As String)
                m_CompanyName = value
            End Set
        End Property


        <DataMemberAttribute(EmitDefaultValue:=False, Name:="DrLicenseNumber")> _
        Private m_DrLicenseNumber As String = String.Empty
        Public Property DrLicenseNumber() As String
            Get
                Return m_DrLicenseNumber
            End Get
            Set(ByVal value As String)
                m_DrLicenseNumber = value
            End Set
        End Property

        ''' <summary>
        ''' No constructor sets LicenseState. It gets a value only through this property, so it is
        ''' often blank and then omitted on write.
        ''' </summary>
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="LicenseState")> _
        Private m_LicenseState As String = String.Empty
        Public Property LicenseState() As String
            Get
                Return m_LicenseState
            End Get
            Set(ByVal value As String)
                m_LicenseState = value
            End Set
        End Property

        ''' <summary>
        ''' Date is a value type, so EmitDefaultValue:=False leaves it out only when it equals
        ''' Date's own default of 1/1/0001. The 1/1/1800 starting value is different, so it is
        ''' always written. If DOB is missing from the input, it reads back as 1/1/0001, because
        ''' initializers do not run then and the callbacks never touch dates.
        ''' </summary>
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="DOB")> _
        Private m_DOB As Date = #1/1/1800#
        Public Property DOB() As Date
            Get
                Return m_DOB
            End Get
            Set(ByVal value As Date)
                m_DOB = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Address1")> _
        Private m_Address1 As String = String.Empty
        Public Property Address1() As String
            Get
                Return m_Address1
            End Get
            Set(ByVal value As String)
                m_Address1 = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Address2")> _
       Private m_Address2 As String = String.Empty
        Public Property Address2() As String
            Get
                Return m_Address2
            End Get
            Set(ByVal value As String)
                m_Address2 = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="City")> _
        Private m_City As String = String.Empty
        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                m_City = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="State")> _
        Private m_State As String = String.Empty
        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                m_State = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Zip")> _
        Private m_Zip As String = String.Empty
        Public Property Zip() As String
            Get
                Return m_Zip
            End Get
            Set(ByVal value As String)
                m_Zip = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Phone")> _
        Private m_Phone As String = String.Empty
        Public Property Phone() As String
            Get
                Return m_Phone
            End Get
            Set(ByVal value As String)
                m_Phone = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="FEIN")> _
        Private m_FEIN As String = String.Empty
        Public Property FEIN() As String
            Get
                Return m_FEIN
            End Get
            Set(ByVal value As String)
                m_FEIN = value
            End Set
        End Property

        ''' <summary>
        ''' DOD follows the same rules as DOB. It is written out when left at 1/1/1800, it reads
        ''' back as 1/1/0001 when missing, and the callbacks ignore it.
        ''' </summary>
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="DOD")> _
        Private m_DOD As Date = #1/1/1800#
        Public Property DOD() As Date
            Get
                Return m_DOD
            End Get
            Set(ByVal value As Date)
                m_DOD = value
            End Set
        End Property

        ''' <summary>
        ''' Injury_Death is "D" or "I" when built from a claimant, and String.Empty otherwise until
        ''' a caller sets it.
        ''' </summary>
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Injury_Death")> _
        Private m_Injury_Death As String = String.Empty
        Public Property Injury_Death() As String
            Get
                Return m_Injury_Death
            End Get
            Set(ByVal value As String)
                m_Injury_Death = value
            End Set
        End Property
#Region "NULL HANDLING"
        ''' <summary>
        ''' Applies the same blanking as the agency record to all fourteen string fields, and leaves
        ''' DOB and DOD out. A new string field needs a line in each of the three callbacks;
        ''' otherwise a blank value would be written as an empty element and could read back as
        ''' Nothing.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Last) Then
                m_Last = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_First) Then
                m_First = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Middle) Then
                m_Middle = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CompanyName) Then
                m_CompanyName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DrLicenseNumber) Then
                m_DrLicenseNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LicenseState) Then
                m_LicenseState = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Address1) Then
                m_Address1 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Address2) Then
                m_Address2 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_City) Then
                m_City = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_State) Then
                m_State = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Zip) Then
                m_Zip = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Phone) Then
                m_Phone = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FEIN) Then
                m_FEIN = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Injury_Death) Then
                m_Injury_Death = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores the fourteen strings to String.Empty after writing, in the same order as the
        ''' step before writing. Any whitespace-only value is lost and becomes empty.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Last Is Nothing Then
                m_Last = String.Empty
            End If
            If m_First Is Nothing Then
                m_First = String.Empty
            End If
            If m_Middle Is Nothing Then
                m_Middle = String.Empty
            End If
            If m_CompanyName Is Nothing Then
                m_CompanyName = String.Empty
            End If
            If m_DrLicenseNumber Is Nothing Then
                m_DrLicenseNumber = String.Empty
            End If
            If m_LicenseState Is Nothing Then
                m_LicenseState = String.Empty
            End If
            If m_Address1 Is Nothing Then
                m_Address1 = String.Empty
            End If
            If m_Address2 Is Nothing Then
                m_Address2 = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_Phone Is Nothing Then
                m_Phone = String.Empty
            End If
            If m_FEIN Is Nothing Then
                m_FEIN = String.Empty
            End If
            If m_Injury_Death Is Nothing Then
                m_Injury_Death = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' After reading, fills each of the fourteen strings that was absent from the input with
        ''' String.Empty. DOB and DOD keep whatever the reader set, or 1/1/0001.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Last Is Nothing Then
                m_Last = String.Empty
            End If
            If m_First Is Nothing Then
                m_First = String.Empty
            End If
            If m_Middle Is Nothing Then
                m_Middle = String.Empty
            End If
            If m_CompanyName Is Nothing Then
                m_CompanyName = String.Empty
            End If
            If m_DrLicenseNumber Is Nothing Then
                m_DrLicenseNumber = String.Empty
            End If
            If m_LicenseState Is Nothing Then
                m_LicenseState = String.Empty
            End If
            If m_Address1 Is Nothing Then
                m_Address1 = String.Empty
            End If
            If m_Address2 Is Nothing Then
                m_Address2 = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_Phone Is Nothing Then
                m_Phone = String.Empty
            End If
            If m_FEIN Is Nothing Then
                m_FEIN = String.Empty
            End If
            If m_Injury_Death Is Nothing Then
                m_Injury_Death = String.Empty
            End If
        End Sub

#End Region

    End Class

#End Region
#End Region

    ''' <summary>
    ''' Holds the loss date and time, the location, city, county, state and zip, and four
    ''' description lines. The default constructor leaves every string at String.Empty and the date
    ''' at 1/1/1800.
    ''' </summary>
    <Serializable, DataContractAttribute([Namespace]:="http://www.metroreporting.com", Name:="Loss")> _
    Public Class Loss
        Sub New()

        End Sub

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Date")> _
        Private m_Date As Date = #1/1/1800#
        ''' <summary>
        ''' The brackets let the property use Date, a Visual Basic keyword, as its name. The data
        ''' member is also named Date.
        ''' </summary>
        Public Property [Date]() As Date
            Get
                Return m_Date
            End Get
            Set(ByVal value As Date)
                m_Date = value
            End Set
        End Property

        ''' <summary>
        ''' Time is free text kept apart from the Date member, so nothing here combines them or
        ''' checks the time's format.
        ''' </summary>
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Time")> _
        Private m_Time As String = String.Empty
        Public Property Time() As String
            Get
                Return m_Time
            End Get
            Set(ByVal value As String)
                m_Time = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Location")> _
        Private m_Location As String = String.Empty
        Public Property Location() As String
            Get
                Return m_Location
            End Get
            Set(ByVal value As String)
                m_Location = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="City")> _
        Private m_City As String = String.Empty
        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                m_City = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="County")> _
        Private m_County As String = String.Empty
        Public Property County() As String
            Get
                Return m_County
            End Get
            Set(ByVal value As String)
                m_County = value
            End Set
        End Property


        <DataMemberAttribute(EmitDefaultValue:=False, Name:="State")> _
        Private m_State As String = String.Empty
        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                m_State = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Zip")> _
        Private m_Zip As String = String.Empty
        Public Property Zip() As String
            Get
                Return m_Zip
            End Get
            Set(ByVal value As String)
                m_Zip = value
            End Set
        End Property

        ''' <summary>
        ''' The four descriptions are independent fields. Nothing here splits, joins or limits their
        ''' text; each is simply omitted when blank.
        ''' </summary>
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Description1")> _
        Private m_Description1 As String = String.Empty
        Public Property Description1() As String
            Get
                Return m_Description1
            End Get
            Set(ByVal value As String)
                m_Description1 = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Description2")> _
        Private m_Description2 As String = String.Empty
        Public Property Description2() As String
            Get
                Return m_Description2
            End Get
            Set(ByVal value As String)
                m_Description2 = value
            End Set
        End Property

        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Description3")> _
        Private m_Description3 As String = String.Empty
        Public Property Description3() As String
            Get
                Return m_Description3
            End Get
            Set(ByVal value As String)
                m_Description3 = value
            End Set
        End Property


        <DataMemberAttribute(EmitDefaultValue:=False, Name:="Description4")> _
     Private m_Description4 As String = String.Empty
        Public Property Description4() As String
            Get
                Return m_Description4
            End Get
            Set(ByVal value As String)
                m_Description4 = value
            End Set
        End Property

#Region "NULL HANDLING"
        ''' <summary>
        ''' Blanks the ten string fields as in the other records. m_Date is left out and, as a Date,
        ''' is written unless it equals 1/1/0001.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Time) Then
                m_Time = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Location) Then
                m_Location = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_City) Then
                m_City = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_County) Then
                m_County = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_State) Then
                m_State = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Zip) Then
                m_Zip = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Description1) Then
                m_Description1 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Description2) Then
                m_Description2 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Description3) Then
                m_Description3 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Description4) Then
                m_Description4 = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Puts String.Empty back into each of the ten strings set to Nothing for the write. The
        ''' object then matches its state before serializing, except that whitespace-only values are
        ''' now empty.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Time Is Nothing Then
                m_Time = String.Empty
            End If
            If m_Location Is Nothing Then
                m_Location = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_County Is Nothing Then
                m_County = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_Description1 Is Nothing Then
                m_Description1 = String.Empty
            End If
            If m_Description2 Is Nothing Then
                m_Description2 = String.Empty
            End If
            If m_Description3 Is Nothing Then
                m_Description3 = String.Empty
            End If
            If m_Description4 Is Nothing Then
                m_Description4 = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' After reading, sets each of the ten strings absent from the input to String.Empty. The
        ''' date is not adjusted.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Time Is Nothing Then
                m_Time = String.Empty
            End If
            If m_Location Is Nothing Then
                m_Location = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_County Is Nothing Then
                m_County = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_Description1 Is Nothing Then
                m_Description1 = String.Empty
            End If
            If m_Description2 Is Nothing Then
                m_Description2 = String.Empty
            End If
            If m_Description3 Is Nothing Then
                m_Description3 = String.Empty
            End If
            If m_Description4 Is Nothing Then
                m_Description4 = String.Empty
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Carries a list of strings under the LOIItems member. Unlike the other records, it keeps no
    ''' string fields of its own to blank or restore.
    ''' </summary>
    <Serializable, DataContractAttribute([Namespace]:="http://www.metroreporting.com", Name:="LetterInterest")> _
    Public Class LetterInterest
        Sub New()

        End Sub

        ''' <summary>
        ''' The field has no initializer. It is Nothing until the getter or the setter gives it a
        ''' value, and with EmitDefaultValue:=False a Nothing list is not written.
        ''' </summary>
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="LOIItems")> _
        Private m_LOIItems As List(Of String)
        Public Property LOIItems() As List(Of String)
            Get
                ' The getter creates an empty list on first read, so callers can add items without
                ' a null check. Reading the property once before serializing turns an omitted
                ' member into an empty LOIItems element, because an empty list is not Nothing.
                If m_LOIItems Is Nothing Then
                    m_LOIItems = New List(Of String)
                End If
                Return m_LOIItems
            End Get
            Set(ByVal value As List(Of String))
                ' The setter accepts Nothing. The next read then stores and returns a fresh empty
                ' list rather than the caller's object.
                m_LOIItems = value
            End Set
        End Property

        ''' <summary>
        ''' The three callbacks are empty. After reading input without LOIItems, the field stays
        ''' Nothing until the getter is first used.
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
    End Class

    '***************************************************************************************************************************
    <Serializable, DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MetroInquiryGrid
        Inherits InsObject

        ''' <summary>
        ''' The fields have no initializers, so a new row starts with every string field as Nothing.
        ''' Those strings become String.Empty only after one serialization pass or a read.
        ''' </summary>
        Sub New()
        End Sub


        '****************************************************************************************************************
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="MetroTransmissionReportId")> _
        Protected m_MetroTransmissionReportId As IdValue
        ''' <summary>
        ''' The id is created on first read, so the getter never returns Nothing. The id is outside
        ''' the null-handling callbacks below.
        ''' </summary>
        <CustomizationIgnore()> _
        Public Property MetroTransmissionReportId() As IdValue
            Get
                If m_MetroTransmissionReportId Is Nothing Then
                    m_MetroTransmissionReportId = New IdValue
                End If
                Return m_MetroTransmissionReportId
            End Get
            Set(value As IdValue)
                ' Each setter in this class passes SetFieldValue the backing field, the new value,
                ' its property name as a literal string and True. A renamed property therefore
                ' needs its string changed as well.
                SetFieldValue(m_MetroTransmissionReportId, value, "MetroTransmissionReportId", True)
            End Set
        End Property

        '****************************************************************************************************************
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="ReportType")> _
        Protected m_ReportType As String
        ''' <summary>
        ''' ReportType is the only member marked with a code-table name and a display label. Like
        ''' every other property here, it is also marked CustomizationIgnore.
        ''' </summary>
        <GridCodeTable("MetroReportType"), _
        Label("Type"), _
        CustomizationIgnore()> _
        Public Property ReportType() As String
            Get
                Return m_ReportType
            End Get
            Set(value As String)
                SetFieldValue(m_ReportType, value, "ReportType", True)
            End Set
        End Property

        '****************************************************************************************************************
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="RequestedDate")> _
        Protected m_RequestedDate As InsDateTime
        ''' <summary>
        ''' The two dates are InsDateTime values, not Date. The callbacks blank and restore them
        ''' through IsEmpty with SetToNothing and IsNothing with SetToEmpty, rather than by
        ''' comparing them to Nothing.
        ''' </summary>
        <CustomizationIgnore()> _
        Public Property RequestedDate() As InsDateTime
            Get
                Return m_RequestedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_RequestedDate, value, "RequestedDate", True)
            End Set
        End Property

        '****************************************************************************************************************
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="CompletedDate")> _
        Protected m_CompletedDate As InsDateTime
        <CustomizationIgnore()> _
        Public Property CompletedDate() As InsDateTime
            Get
                Return m_CompletedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_CompletedDate, value, "CompletedDate", True)
            End Set
        End Property

        '****************************************************************************************************************
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="VendorNumber")> _
        Protected m_VendorNumber As String
        <CustomizationIgnore()> _
        Public Property VendorNumber() As String
            Get
                Return m_VendorNumber
            End Get
            Set(value As String)
                SetFieldValue(m_VendorNumber, value, "VendorNumber", True)
            End Set
        End Property

        '****************************************************************************************************************
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="ReportStatus")> _
        Protected m_ReportStatus As String
        <CustomizationIgnore()> _
        Public Property ReportStatus() As String
            Get
                Return m_ReportStatus
            End Get
            Set(value As String)
                SetFieldValue(m_ReportStatus, value, "ReportStatus", True)
            End Set
        End Property

        '****************************************************************************************************************
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="StatusDescription")> _
        Protected m_StatusDescription As String
        <CustomizationIgnore()> _
        Public Property StatusDescription() As String
            Get
                Return m_StatusDescription
            End Get
            Set(value As String)
                SetFieldValue(m_StatusDescription, value, "StatusDescription", True)
            End Set
        End Property

        '****************************************************************************************************************
        <DataMemberAttribute(EmitDefaultValue:=False, Name:="AttachmentLink")> _
        Protected m_AttachmentLink As String
        <CustomizationIgnore()> _
        Public Property AttachmentLink() As String
            Get
                Return m_AttachmentLink
            End Get
            Set(value As String)
                SetFieldValue(m_AttachmentLink, value, "AttachmentLink", True)
            End Set
        End Property

        '****************************************************************************************************************
#Region "NULL HANDLING"
        ''' <summary>
        ''' Blanks the five string fields the same way as the other records. It then calls
        ''' SetToNothing on each InsDateTime that reports IsEmpty before writing. The id field is
        ''' left as it is.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ReportType) Then
                m_ReportType = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_VendorNumber) Then
                m_VendorNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ReportStatus) Then
                m_ReportStatus = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_StatusDescription) Then
                m_StatusDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AttachmentLink) Then
                m_AttachmentLink = Nothing
            End If
            If m_RequestedDate.IsEmpty() Then m_RequestedDate.SetToNothing()
            If m_CompletedDate.IsEmpty() Then m_CompletedDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Reverses the step before writing. Nothing strings become String.Empty, and any date
        ''' whose IsNothing reports true gets SetToEmpty. A string that was Nothing in a brand-new
        ''' row also ends up String.Empty here.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ReportType Is Nothing Then
                m_ReportType = String.Empty
            End If
            If m_VendorNumber Is Nothing Then
                m_VendorNumber = String.Empty
            End If
            If m_ReportStatus Is Nothing Then
                m_ReportStatus = String.Empty
            End If
            If m_StatusDescription Is Nothing Then
                m_StatusDescription = String.Empty
            End If
            If m_AttachmentLink Is Nothing Then
                m_AttachmentLink = String.Empty
            End If
            If m_RequestedDate.IsNothing() Then m_RequestedDate.SetToEmpty()
            If m_CompletedDate.IsNothing() Then m_CompletedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' After reading, missing strings become String.Empty and dates reporting IsNothing get
        ''' SetToEmpty. This leaves a read row in the same state that OnSerializedMethod leaves a
        ''' written one.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ReportType Is Nothing Then
                m_ReportType = String.Empty
            End If
            If m_VendorNumber Is Nothing Then
                m_VendorNumber = String.Empty
            End If
            If m_ReportStatus Is Nothing Then
                m_ReportStatus = String.Empty
            End If
            If m_StatusDescription Is Nothing Then
                m_StatusDescription = String.Empty
            End If
            If m_AttachmentLink Is Nothing Then
                m_AttachmentLink = String.Empty
            End If
            If m_RequestedDate.IsNothing() Then m_RequestedDate.SetToEmpty()
            If m_CompletedDate.IsNothing() Then m_CompletedDate.SetToEmpty()
        End Sub
#End Region

    End Class

End Namespace
