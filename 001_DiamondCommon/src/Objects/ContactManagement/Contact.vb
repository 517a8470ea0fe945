' Models contact-management records for data contracts and table mapping: an abstract address
' base, a contact that owns an address, a name, emails and phones, and a read-only contact search
' row. AddressCore keeps its text trimmed and normalizes zip codes to a fixed pattern. Each setter
' that affects the printed address calls the overridable BuildStandardDisplayAddress hook so
' subclasses can rebuild derived text. Contact routes every change through SetFieldValue and
' exposes its child objects through a lazily built Children table. In each class, blank strings
' become Nothing just before serialization so EmitDefaultValue:=False leaves them out, and they
' are turned back into empty strings afterwards and after deserialization.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization


Namespace Objects.ContactManagement
''' <summary>
''' Abstract base for addresses: subclasses supply the display-address building and state-change
''' logic through the two overridable hooks below.
''' </summary>
<Serializable(), DataContract(Namespace := "http://www.ralrolor.com/common/objects/1.0")> _
Public MustInherit Class AddressCore
    Inherits InsTableObject

    ''' <summary>
    ''' Placeholder stored whenever no zip is given; IsZipEmpty counts it as "no zip".
    ''' </summary>
    Public Const DefaultZip As String = "00000-0000"
    ''' <summary>
    ''' IsZipEmpty compares against this after replacing the dash with a space, so the stored
    ''' Canadian form "A0A-0A0" matches it as "A0A 0A0".
    ''' </summary>
    Public Const DefaultCanadianZip As String = "A0A 0A0"

    <DataField("address_id")> _
    <DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
    Protected m_AddressId As IdValue

    <DataField("apartment_number")> _
    <DataMember(Name:="ApartmentNumber", EmitDefaultValue:=False)> _
    Protected m_ApartmentNumber As String

    <DataField("city")> _
    <DataMember(Name:="City", EmitDefaultValue:=False)> _
    Protected m_City As String

    <DataField("county")> _
    <DataMember(Name:="County", EmitDefaultValue:=False)> _
    Protected m_County As String

    <DataField("house_number")> _
    <DataMember(Name:="HouseNumber", EmitDefaultValue:=False)> _
    Protected m_HouseNumber As String


    <DataField("latitude")> _
    <DataMember(Name:="Latitude", EmitDefaultValue:=False)> _
    Protected m_Latitude As Double

    <DataField("longitude")> _
    <DataMember(Name:="Longitude", EmitDefaultValue:=False)> _
    Protected m_Longitude As Double

    <DataField("other")> _
    <DataMember(Name:="Other", EmitDefaultValue:=False)> _
    Protected m_Other As String

    <DataField("po_box")> _
    <DataMember(Name:="POBox", EmitDefaultValue:=False)> _
    Protected m_POBox As String

    ''' <summary>
    ''' Clear sets this to -1, and IsEmpty treats any value not above zero as "no state".
    ''' </summary>
    <DataField("state_id")> _
    <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
    Protected m_StateId As Integer

    <DataField("street_name")> _
    <DataMember(Name:="StreetName", EmitDefaultValue:=False)> _
    Protected m_StreetName As String

    <DataField("status_id")> _
    <DataMember(Name:="Status", EmitDefaultValue:=False)> _
    Protected m_Status As Integer

    <DataField("township")> _
    <DataMember(Name:="Township", EmitDefaultValue:=False)> _
    Protected m_Township As String

    ''' <summary>
    ''' Unlike the other members, zip is emitted even when it holds a default value.
    ''' </summary>
    <DataField("zip")> _
    <DataMember(Name:="Zip", EmitDefaultValue:=True)> _
    Protected m_Zip As String

#Region " Create a clear Method to set fields to default values"
    ''' <summary>
    ''' Resets through the property setters, not the fields, so each setter's trimming,
    ''' OnStateIdChange and BuildStandardDisplayAddress all run. AddressId, Latitude, Longitude and
    ''' Status are left unchanged.
    ''' </summary>
    Public Overridable Sub Clear()
        HouseNumber = String.Empty
        ApartmentNumber = String.Empty
        City = String.Empty
        County = String.Empty
        HouseNumber = String.Empty
        Other = String.Empty
        POBox = String.Empty
        StateId = -1
        StreetName = String.Empty
        Township = String.Empty
        ' The Zip setter turns the placeholder "00000-0000" into itself: dash at index 5, already
        ' ten characters.
        Zip = DefaultZip
    End Sub
#End Region

#Region " Override IsEqualTo "
    ''' <summary>
    ''' A new address with no content counts as equal to Nothing or to another new empty object. All
    ''' other cases fall through to the base comparison.
    ''' </summary>
    Public Overrides Function IsEqualTo(ByVal o As InsObject) As Boolean
        If IsNew AndAlso IsEmpty Then
            If o Is Nothing OrElse (o IsNot Nothing AndAlso o.IsNew AndAlso o.IsEmpty) Then
                Return True
            End If
        End If
        Return MyBase.IsEqualTo(o)
    End Function
#End Region

#Region " Convenience Accessors "

    ''' <summary>
    ''' Creates an IdValue on first read, so callers never get Nothing even after deserialization
    ''' leaves the field unset.
    ''' </summary>
    Public Property AddressId() As IdValue
        Get
            If m_AddressId Is Nothing Then
                m_AddressId = New IdValue
            End If
            Return m_AddressId
        End Get
        Set(ByVal value As IdValue)
            m_AddressId = value
        End Set
    End Property


    Public Property ApartmentNumber() As String
        Get
            ' Getters trim again because the protected fields can be written directly, bypassing
            ' the trimming setters. A field holding Nothing is returned as Nothing.
            Return SafeTrim(m_ApartmentNumber)
        End Get
        Set(ByVal value As String)
            'Trim value if not nothing or empty
            m_ApartmentNumber = SafeTrim(value)
            ' County and Township setters do not call this hook, so only fields that appear in the
            ' display address trigger a rebuild.
            BuildStandardDisplayAddress()
        End Set
    End Property

    Public Property City() As String
        Get
            Return SafeTrim(m_City)
        End Get
        Set(ByVal value As String)
            'Trim value if not nothing or empty
            m_City = SafeTrim(value)
            BuildStandardDisplayAddress()
        End Set
    End Property

    Public Property County() As String
        Get
            Return SafeTrim(m_County)
        End Get
        Set(ByVal value As String)
            'Trim value if not nothing or empty
            m_County = SafeTrim(value)
        End Set
    End Property

    Public Property HouseNumber() As String
        Get
            Return SafeTrim(m_HouseNumber)
        End Get
        Set(ByVal value As String)
            'Trim value if not nothing or empty
            m_HouseNumber = SafeTrim(value)
            BuildStandardDisplayAddress()
        End Set
    End Property

    ''' <summary>
    ''' Reads through the trimming getters, so whitespace-only text counts as empty. A zip equal to
    ''' either placeholder also counts as empty. Latitude, Longitude and Status are ignored.
    ''' </summary>
    Public Overrides ReadOnly Property IsEmpty() As Boolean
        Get
            Return (
                String.IsNullOrEmpty(HouseNumber) AndAlso
                String.IsNullOrEmpty(StreetName) AndAlso
                String.IsNullOrEmpty(ApartmentNumber) AndAlso
                String.IsNullOrEmpty(POBox) AndAlso
                String.IsNullOrEmpty(Other) AndAlso
                String.IsNullOrEmpty(City) AndAlso
                IsZipEmpty() AndAlso
                String.IsNullOrEmpty(County) AndAlso
                String.IsNullOrEmpty(Township) AndAlso
                Not StateId > 0
                )
        End Get
    End Property

    Public Property Latitude() As Double
        Get
            Return m_Latitude
        End Get
        Set(ByVal value As Double)
            m_Latitude = value
        End Set
    End Property

    Public Property Longitude() As Double
        Get
            Return m_Longitude
        End Get
        Set(ByVal value As Double)
            m_Longitude = value
        End Set
    End Property


    Public Property Other() As String
        Get
            Return SafeTrim(m_Other)
        End Get
        Set(ByVal value As String)
            'Trim value if not nothing or empty
            m_Other = SafeTrim(value)
            BuildStandardDisplayAddress()
        End Set
    End Property

    Public Property POBox() As String
        Get
            Return SafeTrim(m_POBox)
        End Get
        Set(ByVal value As String)
            'Trim value if not nothing or empty
            m_POBox = SafeTrim(value)
            BuildStandardDisplayAddress()
        End Set
    End Property

    Public Property StateId() As Integer
        Get
            Return m_StateId
        End Get
        Set(ByVal Value As Integer)
            ' 1. Set the private variable
            m_StateId = Value
            ' Runs the subclass state hook before rebuilding the display address, so any
            ' state-dependent changes are visible to the rebuild.
            OnStateIdChange()
            ' 2. Update  Address
            BuildStandardDisplayAddress()
        End Set
    End Property

    Public Property StreetName() As String
        Get
            Return SafeTrim(m_StreetName)
        End Get
        Set(ByVal value As String)
            'Trim value if not nothing or empty
            m_StreetName = SafeTrim(value)
            BuildStandardDisplayAddress()
        End Set
    End Property

    Public Property Status() As Integer
        Get
            Return m_Status
        End Get
        Set(ByVal value As Integer)
            m_Status = value
        End Set
    End Property

    Public Property Township() As String
        Get
            Return SafeTrim(m_Township)
        End Get
        Set(ByVal value As String)
            'Trim value if not nothing or empty
            m_Township = SafeTrim(value)
        End Set
    End Property

    Public Property Zip() As String
        Get
            ' Only from deserialization is the m_Zip possibly nothing, so correct for that here.
            If m_Zip Is Nothing Then
                m_Zip = DefaultZip
            End If
            Return m_Zip
        End Get
        Set(ByVal value As String)
            ' Valid values to load:  99999-9999, 99999, 999999999, 99999-999, and empty or nothing values
            If String.IsNullOrEmpty(value) Then
                ' Nothing and "" both become the placeholder rather than being stored as given.
                m_Zip = DefaultZip
            Else
                value = value.Trim()
                ' A letter as the first character selects the Canadian branch. For example
                ' "K1A0B1" has six characters, so it becomes "K1A-0B1". Any other length, such as
                ' "K1A 0B1", is stored as trimmed with its dashes removed.
                If Char.IsLetter(value.Chars(0)) Then
                    'This is a Canadian zip code
                    value = value.Replace("-", String.Empty)
                    If value.Length = 6 Then
                        m_Zip = value.Substring(0, 3) + "-" + value.Substring(3)
                    Else
                        m_Zip = value
                    End If
                Else
                    ' If the zip code has nine digits without dash, insert the dash for all cases
                    If value.Length < 10 Then
                        If value.IndexOf("-") > -1 Then
                            If value.IndexOf("-") <> 5 Then
                                ' Strip dash. Pad to nine digits.  Insert dash at position 5
                                m_Zip = value.Replace("-", "").PadRight(9, "0"c).Insert(5, "-")
                            Else
                                ' Dash is there, pad to nine digits 
                                m_Zip = value.PadRight(10, "0"c)
                            End If
                        Else
                            ' don't have a dash, pad to nine digits.  Insert dash at position 5
                            m_Zip = value.PadRight(9, "0"c).Insert(5, "-")
                        End If
                    Else
                        ' Have 10 digits or more.  Truncate to nine digits and insert dash if necessary
                        If value.IndexOf("-") = -1 Then
                            ' Ten or more characters with no dash keep only the first nine. For
                            ' example "1234567890" becomes "12345-6789".
                            m_Zip = value.Substring(0, 9).Insert(5, "-")
                        Else
                            ' Dash is there.  Keep the value as it is
                            m_Zip = value
                        End If
                    End If
                End If
            End If
            ' Runs after every branch, including the empty-value case.
            BuildStandardDisplayAddress()
        End Set
    End Property
#End Region


    ''' <summary>
    ''' This is a call to call the BuildStandardDisplayAddress function after certain properties get changed
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub BuildStandardDisplayAddress()
        'Extra needed for business logic (building logic)
    End Sub

    ''' <summary>
    ''' Determines whether the packaged zipcode is empty based on the state Id
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function IsZipEmpty() As Boolean
        ' Reads through the Zip getter, so a Nothing field has already been replaced by
        ' DefaultZip. The function returns True for either placeholder and otherwise falls through
        ' to the default False.
        Dim sZip As String = Zip
        If String.IsNullOrEmpty(sZip) Then
            Return True
        ElseIf Not String.IsNullOrEmpty(sZip) Then
            If sZip = DefaultZip OrElse sZip.Replace("-", " ") = DefaultCanadianZip Then
                Return True
            End If
        End If
    End Function


    ''' <summary>
    ''' Place logic in inherited class to overide the StateID property
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub OnStateIdChange()
    End Sub


#Region " Some private helper methods "

    ''' <summary>
    ''' Nothing and "" are returned unchanged, so trimming never turns Nothing into "".
    ''' Whitespace-only input trims to "".
    ''' </summary>
    Protected Function SafeTrim(ByVal value As String) As String
        If Not String.IsNullOrEmpty(value) Then
            Return value.Trim
        End If
        Return value
    End Function
#End Region

#Region " Constructors "
    Public Sub New()
        MyBase.New()

        ' Fields are set directly rather than through setters, so the subclass hooks do not run
        ' during construction.
        m_ApartmentNumber = String.Empty
        m_City = String.Empty
        m_County = String.Empty
        m_HouseNumber = String.Empty
        m_Other = String.Empty
        m_POBox = String.Empty
        m_StreetName = String.Empty
        m_Township = String.Empty
        m_Zip = DefaultZip

    End Sub
#End Region

    ''' <summary>
    ''' Turning blank text into Nothing lets EmitDefaultValue:=False leave these members out of the
    ''' output. Zip is not included here.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_ApartmentNumber) Then Me.m_ApartmentNumber = Nothing
        If String.IsNullOrWhiteSpace(Me.m_City) Then Me.m_City = Nothing
        If String.IsNullOrWhiteSpace(Me.m_County) Then Me.m_County = Nothing
        If String.IsNullOrWhiteSpace(Me.m_HouseNumber) Then Me.m_HouseNumber = Nothing
        If String.IsNullOrWhiteSpace(Me.m_Other) Then Me.m_Other = Nothing
        If String.IsNullOrWhiteSpace(Me.m_POBox) Then Me.m_POBox = Nothing
        If String.IsNullOrWhiteSpace(Me.m_StreetName) Then Me.m_StreetName = Nothing
        If String.IsNullOrWhiteSpace(Me.m_Township) Then Me.m_Township = Nothing
    End Sub

    ''' <summary>
    ''' Restores empty strings once serialization ends, so the live object keeps its usual
    ''' non-Nothing text after being written.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If Me.m_ApartmentNumber Is Nothing Then Me.m_ApartmentNumber = String.Empty
        If Me.m_City Is Nothing Then Me.m_City = String.Empty
        If Me.m_County Is Nothing Then Me.m_County = String.Empty
        If Me.m_HouseNumber Is Nothing Then Me.m_HouseNumber = String.Empty
        If Me.m_Other Is Nothing Then Me.m_Other = String.Empty
        If Me.m_POBox Is Nothing Then Me.m_POBox = String.Empty
        If Me.m_StreetName Is Nothing Then Me.m_StreetName = String.Empty
        If Me.m_Township Is Nothing Then Me.m_Township = String.Empty
    End Sub

    ''' <summary>
    ''' Members left out of the input arrive as Nothing. They are reset to empty strings so the
    ''' getters and IsEmpty behave as for a new object.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If Me.m_ApartmentNumber Is Nothing Then Me.m_ApartmentNumber = String.Empty
        If Me.m_City Is Nothing Then Me.m_City = String.Empty
        If Me.m_County Is Nothing Then Me.m_County = String.Empty
        If Me.m_HouseNumber Is Nothing Then Me.m_HouseNumber = String.Empty
        If Me.m_Other Is Nothing Then Me.m_Other = String.Empty
        If Me.m_POBox Is Nothing Then Me.m_POBox = String.Empty
        If Me.m_StreetName Is Nothing Then Me.m_StreetName = String.Empty
        If Me.m_Township Is Nothing Then Me.m_Township = String.Empty
    End Sub
End Class


<Serializable(), DataContract(Name:="ContactManagementContact", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("ContactManagement", "Contact", "contact_id", New String() {"contact_id"})> _
<DataFieldMissing(New String() {"added_date"})> _
Partial Public Class Contact
    Inherits InsObject

    ' Public derived accessors as Email, Name and Phone of (Email, Person, Phone respetively) contain
    ' the detailed business logic 
    <DataMember(Name:="Address", EmitDefaultValue:=False)> _
    Protected m_Address As Address

    ''' <summary>
    ''' Scalar fields below are set through SetFieldValue with True as the last argument. The child
    ''' objects (Address, Emails, Name, Phones) pass False.
    ''' </summary>
    <DataField("campaign_number")> _
    <DataMember(Name:="CampaignNumber", EmitDefaultValue:=False)> _
    Protected m_CampaignNumber As String

    <DataField("code")> _
    <DataMember(Name:="Code", EmitDefaultValue:=False)> _
    Protected m_Code As String

    <DataField("comment")> _
    <DataMember(Name:="Comment", EmitDefaultValue:=False)> _
    Protected m_Comment As String

    <DataField("companystatelob_id")> _
    <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
    Protected m_CompanyStateLobId As Integer

    <DataField("contact_id")> _
    <DataMember(Name:="ContactId", EmitDefaultValue:=False)> _
    Protected m_ContactId As IdValue

    <DataField("contactsource_id")> _
    <DataMember(Name:="ContactSourceTypeId", EmitDefaultValue:=False)> _
    Protected m_ContactSourceTypeId As Integer

    <DataField("contactstatus_id")> _
    <DataMember(Name:="ContactStatusTypeId", EmitDefaultValue:=False)> _
    Protected m_ContactStatusTypeId As Integer

    <DataField("date_mailed")> _
    <DataMember(Name:="DateMailed", EmitDefaultValue:=False)> _
    Protected m_DateMailed As Date

    <DataField("donotmail")> _
    <DataMember(Name:="DoNotMail", EmitDefaultValue:=False)> _
    Protected m_DoNotMail As Boolean

    ''' <summary>
    ''' Unlike the other fields this one is Private, so subclasses reach it only through ExternalId.
    ''' </summary>
    <DataField("external_id")> _
    <DataMember(Name:="ExternalId", EmitDefaultValue:=False)> _
    Private m_ExternalId As Integer

    <DataMember(Name:="Name", EmitDefaultValue:=False)> _
    Protected m_Name As Name

    <DataField("preferred_customernumber")> _
    <DataMember(Name:="PreferredCustomerNumber", EmitDefaultValue:=False)> _
    Protected m_PreferredCustomerNumber As String

    <DataField("status_id")> _
    <DataMember(Name:="Status", EmitDefaultValue:=False)> _
    Protected m_Status As Integer


    ''' <summary>
    ''' Cache for the Children table. It is excluded from binary serialization, so it is Nothing
    ''' after deserialization and rebuilt on the next Children read.
    ''' </summary>
    <NonSerialized()> _
    Private m_Children As Children(Of Contact)
    <DataMember(Name:="Emails", EmitDefaultValue:=False)>
    Private m_Emails As InsCollection(Of Email)
    <DataMember(Name:="Phones", EmitDefaultValue:=False)>
    Private m_Phones As InsCollection(Of Phone)


    Public Sub New()
        MyBase.New()
    End Sub


    <LinkTable("ContactAddressLink", New String() {"contact_id", "address_id", "nameaddresssource_id"}, New String() {"added_date", "last_modified_date", "pcadded_date"})> _
    Public Property Address() As Address
        Get
            Return m_Address
        End Get
        Set(ByVal value As Address)
            ' Address has no lazy creation, unlike Emails and Phones, so it stays Nothing until
            ' assigned.
            SetFieldValue(m_Address, value, "Address", False)
        End Set
    End Property

    Public Property CampaignNumber() As String
        Get
            Return m_CampaignNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_CampaignNumber, value, "CampaignNumber", True)
        End Set
    End Property

    Public Property Code() As String
        Get
            Return m_Code
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Code, value, "Code", True)
        End Set
    End Property

    Public Property Comment() As String
        Get
            Return m_Comment
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Comment, value, "Comment", True)
        End Set
    End Property

    Public Property CompanyStateLobId() As Integer
        Get
            Return m_CompanyStateLobId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
        End Set
    End Property

    Public Property ContactId() As IdValue
        Get
            Return m_ContactId
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(m_ContactId, value, "ContactId", True)
        End Set
    End Property

    Public Property ContactSourceTypeId() As Integer
        Get
            Return m_ContactSourceTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ContactSourceTypeId, value, "ContactSourceTypeId", True)
        End Set
    End Property

    Public Property ContactStatusTypeId() As Integer
        Get
            Return m_ContactStatusTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ContactStatusTypeId, value, "ContactStatusTypeId", True)
        End Set
    End Property

    Public Property DateMailed() As Date
        Get
            Return m_DateMailed
        End Get
        Set(ByVal value As Date)
            SetFieldValue(m_DateMailed, value, "DateMailed", True)
        End Set
    End Property

    Public ReadOnly Property DisplayAddress() As String
        Get
            ' Returns "" instead of failing when no address is attached.
            If Address Is Nothing Then Return String.Empty
            Return Address.DisplayAddress
        End Get
    End Property

    Public ReadOnly Property DisplayName() As String
        Get
            ' Returns "" when no name is attached.
            If Name Is Nothing Then Return String.Empty
            Return Name.DisplayName
        End Get
    End Property

    Public Property DoNotMail() As Boolean
        Get
            Return m_DoNotMail
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_DoNotMail, value, "DoNotMail", True)
        End Set
    End Property

    <LinkTable("ContactEmailLink", New String() {"contact_id", "email_id", "emailtype_id", "nameaddresssource_id"}, New String() {"added_date", "last_modified_date", "pcadded_date"})> _
    Public Property Emails() As InsCollection(Of Email)
        Get
            ' Created on first read so callers can add emails without checking for Nothing. The
            ' new collection is stored directly, not through SetFieldValue.
            If m_Emails Is Nothing Then m_Emails = New InsCollection(Of Email)()
            Return m_Emails
        End Get
        Set(ByVal value As InsCollection(Of Email))
            SetFieldValue(m_Emails, value, "Emails", False)
        End Set
    End Property

    Public Property ExternalId() As Integer
        Get
            Return m_ExternalId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ExternalId, value, "ExternalId", True)
        End Set
    End Property

    <LinkTable("ContactNameLink", New String() {"contact_id", "name_id", "nameaddresssource_id"}, New String() {"added_date", "last_modified_date", "pcadded_date"})> _
    Public Property Name() As Name
        Get
            Return m_Name
        End Get
        Set(ByVal value As Name)
            ' Name, like Address, is not created on read and may be Nothing.
            SetFieldValue(m_Name, value, "Name", False)
        End Set
    End Property

    <LinkTable("ContactPhoneLink", New String() {"contact_id", "phone_id", "phonetype_id", "nameaddresssource_id"}, New String() {"added_date", "last_modified_date", "pcadded_date"})> _
    Public Property Phones() As InsCollection(Of Phone)
        Get
            ' Created on first read, like Emails.
            If m_Phones Is Nothing Then m_Phones = New InsCollection(Of Phone)()
            Return m_Phones
        End Get
        Set(ByVal value As InsCollection(Of Phone))
            SetFieldValue(m_Phones, value, "Phones", False)
        End Set
    End Property

    Public Property PreferredCustomerNumber() As String
        Get
            Return m_PreferredCustomerNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_PreferredCustomerNumber, value, "PreferredCustomerNumber", True)
        End Set
    End Property

    Public Property Status() As Integer
        Get
            Return m_Status
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_Status, value, "Status", True)
        End Set
    End Property
    ''' <summary>
    ''' Built once per instance. It starts from the base class children and adds a getter and setter
    ''' pair for each of the four child objects. The setter lambdas go through the public
    ''' properties, so changes made through the table still pass through SetFieldValue.
    ''' </summary>
    Public Overrides ReadOnly Property Children() As Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of Contact)(MyBase.Children)
                m_Children.Add("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
                m_Children.Add("Emails", Function(x) x.Emails, Sub(x, y) x.Emails = y)
                m_Children.Add("Name", Function(x) x.Name, Sub(x, y) x.Name = y)
                m_Children.Add("Phones", Function(x) x.Phones, Sub(x, y) x.Phones = y)
            End If
            Return m_Children
        End Get
    End Property

    ''' <summary>
    ''' Blank text becomes Nothing so these members are left out of the output. The child objects
    ''' are handled by their own hooks.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_CampaignNumber) Then Me.m_CampaignNumber = Nothing
        If String.IsNullOrWhiteSpace(Me.m_Code) Then Me.m_Code = Nothing
        If String.IsNullOrWhiteSpace(Me.m_Comment) Then Me.m_Comment = Nothing
        If String.IsNullOrWhiteSpace(Me.m_PreferredCustomerNumber) Then Me.m_PreferredCustomerNumber = Nothing
    End Sub

    ''' <summary>
    ''' Restores empty strings after writing.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If Me.m_CampaignNumber Is Nothing Then Me.m_CampaignNumber = String.Empty
        If Me.m_Code Is Nothing Then Me.m_Code = String.Empty
        If Me.m_Comment Is Nothing Then Me.m_Comment = String.Empty
        If Me.m_PreferredCustomerNumber Is Nothing Then Me.m_PreferredCustomerNumber = String.Empty
    End Sub

    ''' <summary>
    ''' Members missing from the input arrive as Nothing and are reset to empty strings.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If Me.m_CampaignNumber Is Nothing Then Me.m_CampaignNumber = String.Empty
        If Me.m_Code Is Nothing Then Me.m_Code = String.Empty
        If Me.m_Comment Is Nothing Then Me.m_Comment = String.Empty
        If Me.m_PreferredCustomerNumber Is Nothing Then Me.m_PreferredCustomerNumber = String.Empty
    End Sub

End Class


''' <summary>
''' Read-only result row. Only DateMailed can be changed after loading.
''' </summary>
<Serializable(), DataContract(Name:="ContactSearchResult", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ContactSearchResult
    Inherits InsObject

    <DataField("contact_id", True)> _
    <DataMember(Name:="ContactId", EmitDefaultValue:=False)> _
    Protected m_ContactId As IdValue

    ''' <summary>
    ''' Field initializers make these empty for new instances. The deserialize hook covers objects
    ''' created without running initializers.
    ''' </summary>
    <DataField("display_address", True)> _
    <DataMember(Name:="DisplayAddress", EmitDefaultValue:=False)> _
    Protected m_DisplayAddress As String = String.Empty

    <DataField("sort_name", True)> _
    <DataMember(Name:="SortName", EmitDefaultValue:=False)> _
    Protected m_SortName As String = String.Empty

    <DataField("external_id", True)> _
    <DataMember(Name:="ExternalId", EmitDefaultValue:=False)> _
    Private m_ExternalId As Integer

    ''' <summary>
    ''' No initializer here, so this stays Nothing until loaded or passed through the serialization
    ''' hooks.
    ''' </summary>
    <DataField("preferred_customernumber", True)> _
    <DataMember(Name:="PreferredCustomerNumber", EmitDefaultValue:=False)> _
    Private m_PreferredCustomerNumber As String

    <DataField("date_mailed")> _
    <DataMember(Name:="DateMailed", EmitDefaultValue:=False)> _
    Protected m_DateMailed As Date

    Public ReadOnly Property ContactId() As IdValue
        Get
            Return m_ContactId
        End Get
    End Property

    Public ReadOnly Property DisplayAddress() As String
        Get
            Return m_DisplayAddress
        End Get
    End Property

    Public ReadOnly Property SortName() As String
        Get
            Return m_SortName
        End Get
    End Property

    Public ReadOnly Property ExternalId() As Integer
        Get
            Return m_ExternalId
        End Get
    End Property

    Public ReadOnly Property PreferredCustomerNumber() As String
        Get
            Return m_PreferredCustomerNumber
        End Get
    End Property

    ''' <summary>
    ''' The only writable member, so it is the only one routed through SetFieldValue.
    ''' </summary>
    Public Property DateMailed() As Date
        Get
            Return m_DateMailed
        End Get
        Set(ByVal value As Date)
            SetFieldValue(m_DateMailed, value, "DateMailed", True)
        End Set
    End Property

    ''' <summary>
    ''' Same blank-to-Nothing conversion as the other classes, so these members are left out of the
    ''' output.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_DisplayAddress) Then Me.m_DisplayAddress = Nothing
        If String.IsNullOrWhiteSpace(Me.m_SortName) Then Me.m_SortName = Nothing
        If String.IsNullOrWhiteSpace(Me.m_PreferredCustomerNumber) Then Me.m_PreferredCustomerNumber = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If Me.m_DisplayAddress Is Nothing Then Me.m_DisplayAddress = String.Empty
        If Me.m_SortName Is Nothing Then Me.m_SortName = String.Empty
        If Me.m_PreferredCustomerNumber Is Nothing Then Me.m_PreferredCustomerNumber = String.Empty
    End Sub

    ''' <summary>
    ''' Restores empty strings for members that were missing from the input.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If Me.m_DisplayAddress Is Nothing Then Me.m_DisplayAddress = String.Empty
        If Me.m_SortName Is Nothing Then Me.m_SortName = String.Empty
        If Me.m_PreferredCustomerNumber Is Nothing Then Me.m_PreferredCustomerNumber = String.Empty
    End Sub


End Class
End Namespace
