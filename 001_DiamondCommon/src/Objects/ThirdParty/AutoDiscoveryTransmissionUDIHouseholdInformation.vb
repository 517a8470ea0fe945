Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
''' <summary>
''' This object is used as the container for the various transmission UDI Household Information objects that will be outputted as part of the AutoDiscovery Transmission Request Report
''' The business object links 1:M with the out-Transmission Request (AutoDiscovery Object) Object
''' </summary>
''' <remarks>Fields for this object are always "strings" collapsing decimals and integers into a string for maximum flexibility</remarks>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
   Serializable(),
   DataLoader("Connection_Company", "AutoDiscoveryTransmissionUDIHouseholdInformation"),
   DataTable("Connection_Company", "AutoDiscoveryTransmissionUDIHouseholdInformation", "", "policy_id", "policyimage_num", "autodiscoverytransmission_id", "autodiscoverytransmissionudihouseholdinformation_num")>
Public Class AutoDiscoveryTransmissionUDIHouseholdInformation
    Inherits InsTableObject

#Region "Class Properties"
    ''' <summary>
    ''' With EmitDefaultValue:=False a value of 0 is left out of the payload and reads back as 0, so
    ''' zero round-trips unchanged. The column names of this field and the next three also appear in
    ''' the DataTable attribute on the class. A rename has to be made in both places to keep them
    ''' matching.
    ''' </summary>
    <DataField("policy_id"),
        DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Protected m_PolicyId As Integer

    ''' <summary>
    ''' Only the Integer default of 0 is suppressed, so a negative value such as -1 is still written
    ''' and reads back as -1.
    ''' </summary>
    <DataField("policyimage_num"),
        DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
    Protected m_PolicyImageNum As Integer

    ''' <summary>
    ''' A Nothing IdValue is left out of the payload. Any non-Nothing IdValue is written, whatever
    ''' it holds.
    ''' </summary>
    <DataField("autodiscoverytransmission_id"),
        DataMember(Name:="AutoDiscoveryTransmissionId", EmitDefaultValue:=False)>
    Protected m_AutoDiscoveryTransmissionId As IdValue

    ''' <summary>
    ''' With no Order set, the payload sorts data members by their Name, not by where the field is
    ''' declared here. This element therefore follows AutoDiscoveryTransmissionId, because the first
    ''' letter where the two names differ is "I" against "U". Moving declarations around changes
    ''' nothing in the payload. Giving one member an Order would change it.
    ''' </summary>
    <DataField("autodiscoverytransmissionudihouseholdinformation_num"),
        DataMember(Name:="AutoDiscoveryTransmissionUDIHouseholdInformationNum", EmitDefaultValue:=False)>
    Protected m_AutoDiscoveryTransmissionUDIHouseholdInformationNum As Integer

    ''' <summary>
    ''' Every descriptive value is held as text, counts and dates included, and this class does no
    ''' parsing or format checking; "3" and "three" are both accepted. The DataMember Name fixes the
    ''' element name in the payload, so renaming a field or property leaves the payload unchanged,
    ''' while changing Name does not. The fields are Protected, so a subclass can assign them
    ''' directly without going through SetFieldValue.
    ''' </summary>
    <DataField("number_of_sources_verifying_household"),
        DataMember(Name:="NumberOfSourcesVerifyingHousehold", EmitDefaultValue:=False)>
    Protected m_NumberOfSourcesVerifyingHousehold As String

    ''' <summary>
    ''' The verification date is plain text with no format enforced, so nothing converts it to a
    ''' DateTime on assignment or when it is written. A value that would not parse as a date is
    ''' stored and sent without error. Any conversion belongs to the code that reads it.
    ''' </summary>
    <DataField("verification_date_of_household"),
        DataMember(Name:="VerificationDateOfHousehold", EmitDefaultValue:=False)>
    Protected m_VerificationDateOfHousehold As String

    ''' <summary>
    ''' The range is a single text value. Nothing here splits it into bounds or checks that a lower
    ''' bound comes before an upper one, so code that needs the parts has to parse them itself.
    ''' </summary>
    <DataField("verification_range_of_household"),
        DataMember(Name:="VerificationRangeOfHousehold", EmitDefaultValue:=False)>
    Protected m_VerificationRangeOfHousehold As String

    ''' <summary>
    ''' Youth counts are held as text and never parsed here. Compare them only after converting them
    ''' to numbers, since ordinal string comparison places "10" before "9".
    ''' </summary>
    <DataField("youths0to2"),
        DataMember(Name:="Youths0to2", EmitDefaultValue:=False)>
    Protected m_Youths0to2 As String

    ''' <summary>
    ''' An element missing from the payload comes back as String.Empty, so any numeric conversion
    ''' has to cope with "". Integer.Parse("") throws a FormatException, while Integer.TryParse("",
    ''' n) returns False and leaves n at 0.
    ''' </summary>
    <DataField("youths3to5"),
        DataMember(Name:="Youths3to5", EmitDefaultValue:=False)>
    Protected m_Youths3to5 As String

    ''' <summary>
    ''' When both operands are String, Visual Basic's + concatenates them. Adding youth counts of
    ''' "1" and "2" through these properties therefore yields "12", not 3. Convert each count to a
    ''' number before summing.
    ''' </summary>
    <DataField("youths6to10"),
        DataMember(Name:="Youths6to10", EmitDefaultValue:=False)>
    Protected m_Youths6to10 As String

    ''' <summary>
    ''' Text keeps leading zeros exactly as supplied, so "02" and "2" are different values to = or
    ''' String.Equals even though both convert to 2.
    ''' </summary>
    <DataField("youths11to15"),
        DataMember(Name:="Youths11to15", EmitDefaultValue:=False)>
    Protected m_Youths11to15 As String

    ''' <summary>
    ''' Blanking affects each element on its own. If every youth count is blank, no youth elements
    ''' are written at all, and the reader gets the same payload as for an instance where none was
    ''' ever set.
    ''' </summary>
    <DataField("youths16to17"),
        DataMember(Name:="Youths16to17", EmitDefaultValue:=False)>
    Protected m_Youths16to17 As String

    ''' <summary>
    ''' Each value-and-indicator pair, such as this field and DwellingTypeIndicator, is held as two
    ''' unrelated strings. No code here keeps them consistent, so one can be written while the other
    ''' is blank and omitted.
    ''' </summary>
    <DataField("dwelling_type"),
        DataMember(Name:="DwellingType", EmitDefaultValue:=False)>
    Protected m_DwellingType As String

    ''' <summary>
    ''' The indicator can arrive in a payload without DwellingType. After reading, the missing
    ''' partner is String.Empty, not Nothing.
    ''' </summary>
    <DataField("dwelling_type_indicator"),
        DataMember(Name:="DwellingTypeIndicator", EmitDefaultValue:=False)>
    Protected m_DwellingTypeIndicator As String

    ''' <summary>
    ''' Nothing here converts the value to a Boolean or checks it against a list. "Y", "y" and "Yes"
    ''' are three distinct strings to an ordinal comparison, and each is written exactly as set.
    ''' </summary>
    <DataField("homeowner"),
        DataMember(Name:="Homeowner", EmitDefaultValue:=False)>
    Protected m_Homeowner As String

    <DataField("homeowner_indicator"),
        DataMember(Name:="HomeownerIndicator", EmitDefaultValue:=False)>
    Protected m_HomeownerIndicator As String

    ''' <summary>
    ''' The value is never range-checked or parsed, so a non-numeric string such as "n/a" or a
    ''' negative-looking one such as "-3" is accepted and written.
    ''' </summary>
    <DataField("length_of_residence"),
        DataMember(Name:="LengthOfResidence", EmitDefaultValue:=False)>
    Protected m_LengthOfResidence As String

    <DataField("length_of_residence_indicator"),
        DataMember(Name:="LengthOfResidenceIndicator", EmitDefaultValue:=False)>
    Protected m_LengthOfResidenceIndicator As String

    ''' <summary>
    ''' The education value is written exactly as set, letter case included. This class does not
    ''' upper-case it or map it to any code.
    ''' </summary>
    <DataField("household_education"),
        DataMember(Name:="HouseholdEducation", EmitDefaultValue:=False)>
    Protected m_HouseholdEducation As String

    <DataField("household_education_indicator"),
        DataMember(Name:="HouseholdEducationIndicator", EmitDefaultValue:=False)>
    Protected m_HouseholdEducationIndicator As String

    ''' <summary>
    ''' Element names are matched case-sensitively when reading. A payload that spells this element
    ''' "SOHOIndicatorHousehold" is not bound to the field, which stays Nothing during reading and
    ''' is then set to String.Empty by OnDeserializedMethod.
    ''' </summary>
    <DataField("soho_indicator_household"),
        DataMember(Name:="SohoIndicatorHousehold", EmitDefaultValue:=False)>
    Protected m_SohoIndicatorHousehold As String

    ''' <summary>
    ''' Marital status and its indicator follow the same pattern as the dwelling pair. They are two
    ''' independent strings, blanked and restored one at a time in the callbacks.
    ''' </summary>
    <DataField("household_marital_status"),
        DataMember(Name:="HouseholdMaritalStatus", EmitDefaultValue:=False)>
    Protected m_HouseholdMaritalStatus As String

    <DataField("household_marital_status_indicator"),
        DataMember(Name:="HouseholdMaritalStatusIndicator", EmitDefaultValue:=False)>
    Protected m_HouseholdMaritalStatusIndicator As String

    ''' <summary>
    ''' Household size is not checked against the youth counts or anything else. A size of "2" is
    ''' accepted alongside youth counts that add up to more.
    ''' </summary>
    <DataField("household_size"),
        DataMember(Name:="HouseholdSize", EmitDefaultValue:=False)>
    Protected m_HouseholdSize As String

    ''' <summary>
    ''' Each trigger field from here on has a change date field declared next to it. The two are not
    ''' linked in code, so a trigger can be written while its date is blank and omitted, or a date
    ''' can be written without its trigger.
    ''' </summary>
    <DataField("college_graduate_trigger"),
        DataMember(Name:="CollegeGraduateTrigger", EmitDefaultValue:=False)>
    Protected m_CollegeGraduateTrigger As String

    ''' <summary>
    ''' Change dates are kept as text in whatever form they were supplied. Ordering two of them by
    ''' comparing the strings is only reliable if every value uses the same fixed-width format, so
    ''' parse them before comparing.
    ''' </summary>
    <DataField("college_graduate_change_date"),
        DataMember(Name:="CollegeGraduateChangeDate", EmitDefaultValue:=False)>
    Protected m_CollegeGraduateChangeDate As String

    ''' <summary>
    ''' Because payload order follows the Name text, EmptyNesterChangeDate is written before
    ''' EmptyNesterTrigger, the reverse of their declaration order here.
    ''' </summary>
    <DataField("empty_nester_trigger"),
        DataMember(Name:="EmptyNesterTrigger", EmitDefaultValue:=False)>
    Protected m_EmptyNesterTrigger As String

    <DataField("empty_nester_change_date"),
        DataMember(Name:="EmptyNesterChangeDate", EmitDefaultValue:=False)>
    Protected m_EmptyNesterChangeDate As String

    ''' <summary>
    ''' IncomeTrigger and ValueIncomeTrigger, declared further down, are separate fields with
    ''' different column and element names. Setting one never affects the other.
    ''' </summary>
    <DataField("income_trigger"),
        DataMember(Name:="IncomeTrigger", EmitDefaultValue:=False)>
    Protected m_IncomeTrigger As String

    <DataField("income_change_date"),
        DataMember(Name:="IncomeChangeDate", EmitDefaultValue:=False)>
    Protected m_IncomeChangeDate As String

    ''' <summary>
    ''' Trigger values are not parsed into Booleans or flags. Any non-blank text is kept and
    ''' written, and only blank text is treated as absent when writing.
    ''' </summary>
    <DataField("new_driver_trigger"),
        DataMember(Name:="NewDriverTrigger", EmitDefaultValue:=False)>
    Protected m_NewDriverTrigger As String

    <DataField("new_driver_change_date"),
        DataMember(Name:="NewDriverChangeDate", EmitDefaultValue:=False)>
    Protected m_NewDriverChangeDate As String

    <DataField("new_young_adult_trigger"),
        DataMember(Name:="NewYoungAdultTrigger", EmitDefaultValue:=False)>
    Protected m_NewYoungAdultTrigger As String

    <DataField("new_young_adult_change_date"),
        DataMember(Name:="NewYoungAdultChangeDate", EmitDefaultValue:=False)>
    Protected m_NewYoungAdultChangeDate As String

    <DataField("new_adult_trigger"),
        DataMember(Name:="NewAdultTrigger", EmitDefaultValue:=False)>
    Protected m_NewAdultTrigger As String

    <DataField("new_adult_change_date"),
        DataMember(Name:="NewAdultChangeDate", EmitDefaultValue:=False)>
    Protected m_NewAdultChangeDate As String

    ''' <summary>
    ''' The newly-married and newly-single triggers may both hold values at once, since nothing here
    ''' makes them exclusive.
    ''' </summary>
    <DataField("newly_married_trigger"),
        DataMember(Name:="NewlyMarriedTrigger", EmitDefaultValue:=False)>
    Protected m_NewlyMarriedTrigger As String

    <DataField("newly_married_change_date"),
        DataMember(Name:="NewlyMarriedChangeDate", EmitDefaultValue:=False)>
    Protected m_NewlyMarriedChangeDate As String

    <DataField("newly_single_trigger"),
        DataMember(Name:="NewlySingleTrigger", EmitDefaultValue:=False)>
    Protected m_NewlySingleTrigger As String

    <DataField("newly_single_change_date"),
        DataMember(Name:="NewlySingleChangeDate", EmitDefaultValue:=False)>
    Protected m_NewlySingleChangeDate As String

    <DataField("retired_trigger"),
        DataMember(Name:="RetiredTrigger", EmitDefaultValue:=False)>
    Protected m_RetiredTrigger As String

    <DataField("retired_change_date"),
        DataMember(Name:="RetiredChangeDate", EmitDefaultValue:=False)>
    Protected m_RetiredChangeDate As String

    <DataField("value_income_trigger"),
        DataMember(Name:="ValueIncomeTrigger", EmitDefaultValue:=False)>
    Protected m_ValueIncomeTrigger As String

    ''' <summary>
    ''' WealthResources is text like NetWorth, so the same culture concern applies to any numeric
    ''' conversion of it.
    ''' </summary>
    <DataField("wealth_resources"),
        DataMember(Name:="WealthResources", EmitDefaultValue:=False)>
    Protected m_WealthResources As String

    ''' <summary>
    ''' Converting this text to a number depends on culture unless one is given.
    ''' Decimal.Parse("1,500") yields 1500 under en-US but 1.5 under de-DE, where the comma is the
    ''' decimal separator. Pass CultureInfo.InvariantCulture, or the culture the value was produced
    ''' in, when converting.
    ''' </summary>
    <DataField("net_worth"),
        DataMember(Name:="NetWorth", EmitDefaultValue:=False)>
    Protected m_NetWorth As String

    ''' <summary>
    ''' Held as text, a phone number keeps its leading zeros and separators. As a number, "0123 456"
    ''' would lose the leading 0 and could not hold the space at all.
    ''' </summary>
    <DataField("phone_number"),
        DataMember(Name:="PhoneNumber", EmitDefaultValue:=False)>
    Protected m_PhoneNumber As String

    <DataField("household_occupation"),
        DataMember(Name:="HouseholdOccupation", EmitDefaultValue:=False)>
    Protected m_HouseholdOccupation As String

    <DataField("address_type"),
        DataMember(Name:="AddressType", EmitDefaultValue:=False)>
    Protected m_AddressType As String

    ''' <summary>
    ''' Street1 and Street2 are blanked independently. A blank Street1 with a filled Street2 is
    ''' written as Street2 alone, and nothing moves the second line up.
    ''' </summary>
    <DataField("street1"),
        DataMember(Name:="Street1", EmitDefaultValue:=False)>
    Protected m_Street1 As String

    <DataField("street2"),
        DataMember(Name:="Street2", EmitDefaultValue:=False)>
    Protected m_Street2 As String

    <DataField("city"),
        DataMember(Name:="City", EmitDefaultValue:=False)>
    Protected m_City As String

    ''' <summary>
    ''' The state code is neither length-checked nor upper-cased, so "ab" and "AB" are stored and
    ''' written as different values.
    ''' </summary>
    <DataField("state_code"),
        DataMember(Name:="StateCode", EmitDefaultValue:=False)>
    Protected m_StateCode As String

    ''' <summary>
    ''' Text keeps leading zeros: "01234" stays "01234", whereas as an Integer it would become 1234.
    ''' A value containing a hyphen is kept as well.
    ''' </summary>
    <DataField("zip"),
        DataMember(Name:="Zip", EmitDefaultValue:=False)>
    Protected m_Zip As String

    ''' <summary>
    ''' County name and FipsCountyCode are stored independently, and nothing checks that they agree.
    ''' </summary>
    <DataField("county_name"),
        DataMember(Name:="CountyName", EmitDefaultValue:=False)>
    Protected m_CountyName As String

    ''' <summary>
    ''' A code such as "001" keeps its zeros as text. Compare two codes as strings only when both
    ''' are padded the same way, or convert both to numbers first.
    ''' </summary>
    <DataField("fips_county_code"),
        DataMember(Name:="FipsCountyCode", EmitDefaultValue:=False)>
    Protected m_FipsCountyCode As String

    <DataField("dpv_status"),
        DataMember(Name:="DPVStatus", EmitDefaultValue:=False)>
    Protected m_DPVStatus As String

    <DataField("dpv_footnote"),
        DataMember(Name:="DPVFootnote", EmitDefaultValue:=False)>
    Protected m_DPVFootnote As String

    <DataField("record_type"),
        DataMember(Name:="RecordType", EmitDefaultValue:=False)>
    Protected m_RecordType As String

    ''' <summary>
    ''' A blank value and one never set are both omitted when written. After a round trip both read
    ''' String.Empty and cannot be told apart.
    ''' </summary>
    <DataField("hygiene_error"),
        DataMember(Name:="HygieneError", EmitDefaultValue:=False)>
    Protected m_HygieneError As String

    <DataField("dpv_vacant"),
        DataMember(Name:="DPVVacant", EmitDefaultValue:=False)>
    Protected m_DPVVacant As String

    ''' <summary>
    ''' MultiType is declared last, but the payload orders members by Name. A member declared after
    ''' it therefore does not necessarily land last in the payload.
    ''' </summary>
    <DataField("multi_type"),
        DataMember(Name:="MultiType", EmitDefaultValue:=False)>
    Protected m_MultiType As String

#End Region 'Class Properties

#Region "Constructors / Destructors"

    ''' <summary>
    ''' Initializes a new instance of the <see cref="AutoDiscoveryTransmissionUDIHouseholdInformation"/> class.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Sub New()
        ' Nothing in this class gives the string fields an initial value, so on a new instance
        ' every string property returns Nothing until it is set or a serialization callback runs.
        ' Callers must therefore allow for both Nothing and String.Empty meaning "no value".
        MyBase.New()
    End Sub 'New

#End Region 'Constructors / Destructors

#Region "Public Properties"

    Public Property PolicyId() As Integer
        Get
            ' The field is returned directly with no default substitution. A result of 0 can mean
            ' either never set or explicitly set to 0, because the two are stored identically.
            Return m_PolicyId
        End Get
        Set(ByVal value As Integer)
            ' The name handed to SetFieldValue is a string literal, so renaming this property does
            ' not update it. Every setter in this class passes its own property name this way, and
            ' each literal has to be kept in step with its property by hand.
            SetFieldValue(m_PolicyId, value, "PolicyId", True)
        End Set
    End Property

    Public Property PolicyImageNum() As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
        End Set
    End Property

    ''' <summary>
    ''' The getter tests the field with Is Nothing, so IdValue is a reference type. The caller
    ''' receives the object held in the field itself, and changes made through it reach this
    ''' instance without going through the setter or SetFieldValue.
    ''' </summary>
    Public Property AutoDiscoveryTransmissionId() As IdValue
        Get
            ' The field is created on first read, so this getter never returns Nothing. The read
            ' also means the field is no longer Nothing, so with EmitDefaultValue:=False it is
            ' then written to the payload. An instance whose property was never read or set would
            ' leave it out.
            If m_AutoDiscoveryTransmissionId Is Nothing Then m_AutoDiscoveryTransmissionId = New IdValue
            ' The lazily created IdValue is assigned straight to the field, bypassing
            ' SetFieldValue. Merely reading the property therefore changes the object's state
            ' without any of the setter's processing.
            Return m_AutoDiscoveryTransmissionId
        End Get
        Set(ByVal value As IdValue)
            ' Nothing may be assigned here; the next read of the property replaces it with a new
            ' IdValue.
            SetFieldValue(m_AutoDiscoveryTransmissionId, value, "AutoDiscoveryTransmissionId", True)
        End Set
    End Property

    Public Property AutoDiscoveryTransmissionUDIHouseholdInformationNum() As Integer
        Get
            ' The number is returned as stored. Nothing in this class assigns or sequences it, so
            ' its value is whatever the setter last received or the payload supplied.
            Return m_AutoDiscoveryTransmissionUDIHouseholdInformationNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_AutoDiscoveryTransmissionUDIHouseholdInformationNum, value, "AutoDiscoveryTransmissionUDIHouseholdInformationNum", True)
        End Set
    End Property

    ''' <summary>
    ''' The string setters store whatever they are given, including Nothing and whitespace. Blank
    ''' values are only normalized by the serialization callbacks, not on assignment.
    ''' </summary>
    Public Property NumberOfSourcesVerifyingHousehold() As String
        Get
            ' Reading never normalizes anything. Only serializing or deserializing changes a blank
            ' value, so two reads with no serializer call in between return the same thing.
            Return m_NumberOfSourcesVerifyingHousehold
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NumberOfSourcesVerifyingHousehold, value, "NumberOfSourcesVerifyingHousehold", True)
        End Set
    End Property

    Public Property VerificationDateOfHousehold() As String
        Get
            Return m_VerificationDateOfHousehold
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_VerificationDateOfHousehold, value, "VerificationDateOfHousehold", True)
        End Set
    End Property

    Public Property VerificationRangeOfHousehold() As String
        Get
            Return m_VerificationRangeOfHousehold
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_VerificationRangeOfHousehold, value, "VerificationRangeOfHousehold", True)
        End Set
    End Property

    Public Property Youths0to2() As String
        Get
            Return m_Youths0to2
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Youths0to2, value, "Youths0to2", True)
        End Set
    End Property

    Public Property Youths3to5() As String
        Get
            Return m_Youths3to5
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Youths3to5, value, "Youths3to5", True)
        End Set
    End Property

    Public Property Youths6to10() As String
        Get
            Return m_Youths6to10
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Youths6to10, value, "Youths6to10", True)
        End Set
    End Property

    Public Property Youths11to15() As String
        Get
            Return m_Youths11to15
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Youths11to15, value, "Youths11to15", True)
        End Set
    End Property

    Public Property Youths16to17() As String
        Get
            Return m_Youths16to17
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Youths16to17, value, "Youths16to17", True)
        End Set
    End Property

    Public Property DwellingType() As String
        Get
            Return m_DwellingType
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_DwellingType, value, "DwellingType", True)
        End Set
    End Property

    Public Property DwellingTypeIndicator() As String
        Get
            Return m_DwellingTypeIndicator
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_DwellingTypeIndicator, value, "DwellingTypeIndicator", True)
        End Set
    End Property

    Public Property Homeowner() As String
        Get
            Return m_Homeowner
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Homeowner, value, "Homeowner", True)
        End Set
    End Property

    Public Property HomeownerIndicator() As String
        Get
            Return m_HomeownerIndicator
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_HomeownerIndicator, value, "HomeownerIndicator", True)
        End Set
    End Property

    Public Property LengthOfResidence() As String
        Get
            Return m_LengthOfResidence
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_LengthOfResidence, value, "LengthOfResidence", True)
        End Set
    End Property

    Public Property LengthOfResidenceIndicator() As String
        Get
            Return m_LengthOfResidenceIndicator
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_LengthOfResidenceIndicator, value, "LengthOfResidenceIndicator", True)
        End Set
    End Property

    Public Property HouseholdEducation() As String
        Get
            Return m_HouseholdEducation
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_HouseholdEducation, value, "HouseholdEducation", True)
        End Set
    End Property

    Public Property HouseholdEducationIndicator() As String
        Get
            Return m_HouseholdEducationIndicator
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_HouseholdEducationIndicator, value, "HouseholdEducationIndicator", True)
        End Set
    End Property

    Public Property SohoIndicatorHousehold() As String
        Get
            Return m_SohoIndicatorHousehold
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_SohoIndicatorHousehold, value, "SohoIndicatorHousehold", True)
        End Set
    End Property

    Public Property HouseholdMaritalStatus() As String
        Get
            Return m_HouseholdMaritalStatus
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_HouseholdMaritalStatus, value, "HouseholdMaritalStatus", True)
        End Set
    End Property

    Public Property HouseholdMaritalStatusIndicator() As String
        Get
            Return m_HouseholdMaritalStatusIndicator
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_HouseholdMaritalStatusIndicator, value, "HouseholdMaritalStatusIndicator", True)
        End Set
    End Property

    Public Property HouseholdSize() As String
        Get
            Return m_HouseholdSize
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_HouseholdSize, value, "HouseholdSize", True)
        End Set
    End Property

    Public Property CollegeGraduateTrigger() As String
        Get
            Return m_CollegeGraduateTrigger
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_CollegeGraduateTrigger, value, "CollegeGraduateTrigger", True)
        End Set
    End Property

    Public Property CollegeGraduateChangeDate() As String
        Get
            Return m_CollegeGraduateChangeDate
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_CollegeGraduateChangeDate, value, "CollegeGraduateChangeDate", True)
        End Set
    End Property

    Public Property EmptyNesterTrigger() As String
        Get
            Return m_EmptyNesterTrigger
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_EmptyNesterTrigger, value, "EmptyNesterTrigger", True)
        End Set
    End Property

    Public Property EmptyNesterChangeDate() As String
        Get
            Return m_EmptyNesterChangeDate
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_EmptyNesterChangeDate, value, "EmptyNesterChangeDate", True)
        End Set
    End Property

    Public Property IncomeTrigger() As String
        Get
            Return m_IncomeTrigger
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_IncomeTrigger, value, "IncomeTrigger", True)
        End Set
    End Property

    Public Property IncomeChangeDate() As String
        Get
            Return m_IncomeChangeDate
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_IncomeChangeDate, value, "IncomeChangeDate", True)
        End Set
    End Property

    Public Property NewDriverTrigger() As String
        Get
            Return m_NewDriverTrigger
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NewDriverTrigger, value, "NewDriverTrigger", True)
        End Set
    End Property

    Public Property NewDriverChangeDate() As String
        Get
            Return m_NewDriverChangeDate
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NewDriverChangeDate, value, "NewDriverChangeDate", True)
        End Set
    End Property

    Public Property NewYoungAdultTrigger() As String
        Get
            Return m_NewYoungAdultTrigger
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NewYoungAdultTrigger, value, "NewYoungAdultTrigger", True)
        End Set
    End Property

    Public Property NewYoungAdultChangeDate() As String
        Get
            Return m_NewYoungAdultChangeDate
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NewYoungAdultChangeDate, value, "NewYoungAdultChangeDate", True)
        End Set
    End Property

    Public Property NewAdultTrigger() As String
        Get
            Return m_NewAdultTrigger
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NewAdultTrigger, value, "NewAdultTrigger", True)
        End Set
    End Property

    Public Property NewAdultChangeDate() As String
        Get
            Return m_NewAdultChangeDate
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NewAdultChangeDate, value, "NewAdultChangeDate", True)
        End Set
    End Property

    Public Property NewlyMarriedTrigger() As String
        Get
            Return m_NewlyMarriedTrigger
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NewlyMarriedTrigger, value, "NewlyMarriedTrigger", True)
        End Set
    End Property

    Public Property NewlyMarriedChangeDate() As String
        Get
            Return m_NewlyMarriedChangeDate
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NewlyMarriedChangeDate, value, "NewlyMarriedChangeDate", True)
        End Set
    End Property

    Public Property NewlySingleTrigger() As String
        Get
            Return m_NewlySingleTrigger
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NewlySingleTrigger, value, "NewlySingleTrigger", True)
        End Set
    End Property

    Public Property NewlySingleChangeDate() As String
        Get
            Return m_NewlySingleChangeDate
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NewlySingleChangeDate, value, "NewlySingleChangeDate", True)
        End Set
    End Property

    Public Property RetiredTrigger() As String
        Get
            Return m_RetiredTrigger
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_RetiredTrigger, value, "RetiredTrigger", True)
        End Set
    End Property

    Public Property RetiredChangeDate() As String
        Get
            Return m_RetiredChangeDate
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_RetiredChangeDate, value, "RetiredChangeDate", True)
        End Set
    End Property

    Public Property ValueIncomeTrigger() As String
        Get
            Return m_ValueIncomeTrigger
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ValueIncomeTrigger, value, "ValueIncomeTrigger", True)
        End Set
    End Property

    Public Property WealthResources() As String
        Get
            Return m_WealthResources
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_WealthResources, value, "WealthResources", True)
        End Set
    End Property

    Public Property NetWorth() As String
        Get
            Return m_NetWorth
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NetWorth, value, "NetWorth", True)
        End Set
    End Property

    Public Property PhoneNumber() As String
        Get
            Return m_PhoneNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_PhoneNumber, value, "PhoneNumber", True)
        End Set
    End Property

    Public Property HouseholdOccupation() As String
        Get
            Return m_HouseholdOccupation
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_HouseholdOccupation, value, "HouseholdOccupation", True)
        End Set
    End Property

    Public Property AddressType() As String
        Get
            Return m_AddressType
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_AddressType, value, "AddressType", True)
        End Set
    End Property

    Public Property Street1() As String
        Get
            Return m_Street1
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Street1, value, "Street1", True)
        End Set
    End Property

    Public Property Street2() As String
        Get
            Return m_Street2
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Street2, value, "Street2", True)
        End Set
    End Property

    Public Property City() As String
        Get
            Return m_City
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_City, value, "City", True)
        End Set
    End Property

    Public Property StateCode() As String
        Get
            Return m_StateCode
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_StateCode, value, "StateCode", True)
        End Set
    End Property

    Public Property Zip() As String
        Get
            Return m_Zip
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Zip, value, "Zip", True)
        End Set
    End Property

    Public Property CountyName() As String
        Get
            Return m_CountyName
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_CountyName, value, "CountyName", True)
        End Set
    End Property

    Public Property FipsCountyCode() As String
        Get
            Return m_FipsCountyCode
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_FipsCountyCode, value, "FipsCountyCode", True)
        End Set
    End Property

    Public Property DPVStatus() As String
        Get
            Return m_DPVStatus
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_DPVStatus, value, "DPVStatus", True)
        End Set
    End Property

    Public Property DPVFootnote() As String
        Get
            Return m_DPVFootnote
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_DPVFootnote, value, "DPVFootnote", True)
        End Set
    End Property

    Public Property RecordType() As String
        Get
            Return m_RecordType
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_RecordType, value, "RecordType", True)
        End Set
    End Property

    Public Property HygieneError() As String
        Get
            Return m_HygieneError
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_HygieneError, value, "HygieneError", True)
        End Set
    End Property

    Public Property DPVVacant() As String
        Get
            Return m_DPVVacant
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_DPVVacant, value, "DPVVacant", True)
        End Set
    End Property

    Public Property MultiType() As String
        Get
            Return m_MultiType
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_MultiType, value, "MultiType", True)
        End Set
    End Property

#End Region ' Class Public Properties

#Region "Methods"
    ' Serialization will call this method
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Runs just before the object is written. A Nothing string is the default value, so with
        ' EmitDefaultValue:=False it is left out of the payload. Turning blank text into Nothing
        ' here is what keeps empty and whitespace-only fields out of the written data.
        ' String.IsNullOrWhiteSpace treats a value such as "   " as blank, so that value is
        ' dropped and not sent. A value with real content and surrounding spaces, such as " 2 ",
        ' is not blank and is written exactly as it stands. No trimming happens anywhere in this
        ' class.
        If String.IsNullOrWhiteSpace(m_NumberOfSourcesVerifyingHousehold) Then m_NumberOfSourcesVerifyingHousehold = Nothing
        ' These assignments go straight to the fields, not through the property setters.
        ' SetFieldValue is not called for any change the callbacks make, so whatever it does for
        ' ordinary assignments does not happen here.
        If String.IsNullOrWhiteSpace(m_VerificationDateOfHousehold) Then m_VerificationDateOfHousehold = Nothing
        If String.IsNullOrWhiteSpace(m_VerificationRangeOfHousehold) Then m_VerificationRangeOfHousehold = Nothing
        ' Text "0" is not blank, so it is written. This differs from the Integer fields, where a
        ' value of 0 is omitted.
        If String.IsNullOrWhiteSpace(m_Youths0to2) Then m_Youths0to2 = Nothing
        ' A tab, a line break or a non-breaking space on its own also counts as white space to
        ' IsNullOrWhiteSpace. A Youths3to5 holding only such characters is dropped as well.
        If String.IsNullOrWhiteSpace(m_Youths3to5) Then m_Youths3to5 = Nothing
        If String.IsNullOrWhiteSpace(m_Youths6to10) Then m_Youths6to10 = Nothing
        If String.IsNullOrWhiteSpace(m_Youths11to15) Then m_Youths11to15 = Nothing
        If String.IsNullOrWhiteSpace(m_Youths16to17) Then m_Youths16to17 = Nothing
        ' An explicit "" set by a caller is omitted just like Nothing. A reader of the payload
        ' cannot tell a deliberately cleared DwellingType from one never set.
        If String.IsNullOrWhiteSpace(m_DwellingType) Then m_DwellingType = Nothing
        If String.IsNullOrWhiteSpace(m_DwellingTypeIndicator) Then m_DwellingTypeIndicator = Nothing
        If String.IsNullOrWhiteSpace(m_Homeowner) Then m_Homeowner = Nothing
        If String.IsNullOrWhiteSpace(m_HomeownerIndicator) Then m_HomeownerIndicator = Nothing
        If String.IsNullOrWhiteSpace(m_LengthOfResidence) Then m_LengthOfResidence = Nothing
        If String.IsNullOrWhiteSpace(m_LengthOfResidenceIndicator) Then m_LengthOfResidenceIndicator = Nothing
        If String.IsNullOrWhiteSpace(m_HouseholdEducation) Then m_HouseholdEducation = Nothing
        If String.IsNullOrWhiteSpace(m_HouseholdEducationIndicator) Then m_HouseholdEducationIndicator = Nothing
        If String.IsNullOrWhiteSpace(m_SohoIndicatorHousehold) Then m_SohoIndicatorHousehold = Nothing
        If String.IsNullOrWhiteSpace(m_HouseholdMaritalStatus) Then m_HouseholdMaritalStatus = Nothing
        If String.IsNullOrWhiteSpace(m_HouseholdMaritalStatusIndicator) Then m_HouseholdMaritalStatusIndicator = Nothing
        ' Each check looks at one field only. Blanking HouseholdSize has no effect on the youth
        ' counts or any other field, in this callback or the other two.
        If String.IsNullOrWhiteSpace(m_HouseholdSize) Then m_HouseholdSize = Nothing
        If String.IsNullOrWhiteSpace(m_CollegeGraduateTrigger) Then m_CollegeGraduateTrigger = Nothing
        If String.IsNullOrWhiteSpace(m_CollegeGraduateChangeDate) Then m_CollegeGraduateChangeDate = Nothing
        If String.IsNullOrWhiteSpace(m_EmptyNesterTrigger) Then m_EmptyNesterTrigger = Nothing
        If String.IsNullOrWhiteSpace(m_EmptyNesterChangeDate) Then m_EmptyNesterChangeDate = Nothing
        If String.IsNullOrWhiteSpace(m_IncomeTrigger) Then m_IncomeTrigger = Nothing
        If String.IsNullOrWhiteSpace(m_IncomeChangeDate) Then m_IncomeChangeDate = Nothing
        If String.IsNullOrWhiteSpace(m_NewDriverTrigger) Then m_NewDriverTrigger = Nothing
        If String.IsNullOrWhiteSpace(m_NewDriverChangeDate) Then m_NewDriverChangeDate = Nothing
        If String.IsNullOrWhiteSpace(m_NewYoungAdultTrigger) Then m_NewYoungAdultTrigger = Nothing
        If String.IsNullOrWhiteSpace(m_NewYoungAdultChangeDate) Then m_NewYoungAdultChangeDate = Nothing
        If String.IsNullOrWhiteSpace(m_NewAdultTrigger) Then m_NewAdultTrigger = Nothing
        If String.IsNullOrWhiteSpace(m_NewAdultChangeDate) Then m_NewAdultChangeDate = Nothing
        If String.IsNullOrWhiteSpace(m_NewlyMarriedTrigger) Then m_NewlyMarriedTrigger = Nothing
        If String.IsNullOrWhiteSpace(m_NewlyMarriedChangeDate) Then m_NewlyMarriedChangeDate = Nothing
        If String.IsNullOrWhiteSpace(m_NewlySingleTrigger) Then m_NewlySingleTrigger = Nothing
        If String.IsNullOrWhiteSpace(m_NewlySingleChangeDate) Then m_NewlySingleChangeDate = Nothing
        If String.IsNullOrWhiteSpace(m_RetiredTrigger) Then m_RetiredTrigger = Nothing
        If String.IsNullOrWhiteSpace(m_RetiredChangeDate) Then m_RetiredChangeDate = Nothing
        If String.IsNullOrWhiteSpace(m_ValueIncomeTrigger) Then m_ValueIncomeTrigger = Nothing
        If String.IsNullOrWhiteSpace(m_WealthResources) Then m_WealthResources = Nothing
        If String.IsNullOrWhiteSpace(m_NetWorth) Then m_NetWorth = Nothing
        ' A separator-only PhoneNumber such as "-" is not white space, so it is written as it
        ' stands.
        If String.IsNullOrWhiteSpace(m_PhoneNumber) Then m_PhoneNumber = Nothing
        If String.IsNullOrWhiteSpace(m_HouseholdOccupation) Then m_HouseholdOccupation = Nothing
        If String.IsNullOrWhiteSpace(m_AddressType) Then m_AddressType = Nothing
        If String.IsNullOrWhiteSpace(m_Street1) Then m_Street1 = Nothing
        If String.IsNullOrWhiteSpace(m_Street2) Then m_Street2 = Nothing
        If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
        If String.IsNullOrWhiteSpace(m_StateCode) Then m_StateCode = Nothing
        If String.IsNullOrWhiteSpace(m_Zip) Then m_Zip = Nothing
        If String.IsNullOrWhiteSpace(m_CountyName) Then m_CountyName = Nothing
        If String.IsNullOrWhiteSpace(m_FipsCountyCode) Then m_FipsCountyCode = Nothing
        If String.IsNullOrWhiteSpace(m_DPVStatus) Then m_DPVStatus = Nothing
        If String.IsNullOrWhiteSpace(m_DPVFootnote) Then m_DPVFootnote = Nothing
        If String.IsNullOrWhiteSpace(m_RecordType) Then m_RecordType = Nothing
        If String.IsNullOrWhiteSpace(m_HygieneError) Then m_HygieneError = Nothing
        ' The write callbacks touch strings only. The three Integer fields and the IdValue are
        ' left alone, because whether they are omitted depends on their own default values.
        If String.IsNullOrWhiteSpace(m_DPVVacant) Then m_DPVVacant = Nothing
        ' All three callbacks list the same 57 string fields in the same order. A new string field
        ' must be added to each of them. If it is missing from the serializing step, empty text is
        ' written. If it is missing from the deserialized step, the field comes back as Nothing
        ' when it was omitted.
        If String.IsNullOrWhiteSpace(m_MultiType) Then m_MultiType = Nothing
    End Sub

    ' Serialization, after have called back on OnSerialized method
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Runs after the object has been written and puts String.Empty back wherever the
        ' serializing step left Nothing, so code still holding this instance reads text rather
        ' than Nothing. The object is changed in place: a field that held "   " before serializing
        ' reads "" afterwards, and a field that was never set reads String.Empty afterwards.
        ' Serializing therefore alters what the properties return. If writing fails before this
        ' callback is reached, the blanked fields stay Nothing.
        If m_NumberOfSourcesVerifyingHousehold Is Nothing Then m_NumberOfSourcesVerifyingHousehold = String.Empty
        ' Both write callbacks run on the serializing thread and change the fields in place. Code
        ' on another thread that reads the properties while the object is being written can see
        ' Nothing in a field between the two callbacks.
        If m_VerificationDateOfHousehold Is Nothing Then m_VerificationDateOfHousehold = String.Empty
        If m_VerificationRangeOfHousehold Is Nothing Then m_VerificationRangeOfHousehold = String.Empty
        If m_Youths0to2 Is Nothing Then m_Youths0to2 = String.Empty
        If m_Youths3to5 Is Nothing Then m_Youths3to5 = String.Empty
        If m_Youths6to10 Is Nothing Then m_Youths6to10 = String.Empty
        If m_Youths11to15 Is Nothing Then m_Youths11to15 = String.Empty
        If m_Youths16to17 Is Nothing Then m_Youths16to17 = String.Empty
        If m_DwellingType Is Nothing Then m_DwellingType = String.Empty
        If m_DwellingTypeIndicator Is Nothing Then m_DwellingTypeIndicator = String.Empty
        If m_Homeowner Is Nothing Then m_Homeowner = String.Empty
        If m_HomeownerIndicator Is Nothing Then m_HomeownerIndicator = String.Empty
        If m_LengthOfResidence Is Nothing Then m_LengthOfResidence = String.Empty
        If m_LengthOfResidenceIndicator Is Nothing Then m_LengthOfResidenceIndicator = String.Empty
        If m_HouseholdEducation Is Nothing Then m_HouseholdEducation = String.Empty
        If m_HouseholdEducationIndicator Is Nothing Then m_HouseholdEducationIndicator = String.Empty
        ' Serializing the same object again gives the same payload: "" is blanked to Nothing and
        ' restored to "" each time. Repeated writes do not accumulate changes.
        If m_SohoIndicatorHousehold Is Nothing Then m_SohoIndicatorHousehold = String.Empty
        If m_HouseholdMaritalStatus Is Nothing Then m_HouseholdMaritalStatus = String.Empty
        If m_HouseholdMaritalStatusIndicator Is Nothing Then m_HouseholdMaritalStatusIndicator = String.Empty
        If m_HouseholdSize Is Nothing Then m_HouseholdSize = String.Empty
        If m_CollegeGraduateTrigger Is Nothing Then m_CollegeGraduateTrigger = String.Empty
        If m_CollegeGraduateChangeDate Is Nothing Then m_CollegeGraduateChangeDate = String.Empty
        If m_EmptyNesterTrigger Is Nothing Then m_EmptyNesterTrigger = String.Empty
        If m_EmptyNesterChangeDate Is Nothing Then m_EmptyNesterChangeDate = String.Empty
        If m_IncomeTrigger Is Nothing Then m_IncomeTrigger = String.Empty
        If m_IncomeChangeDate Is Nothing Then m_IncomeChangeDate = String.Empty
        If m_NewDriverTrigger Is Nothing Then m_NewDriverTrigger = String.Empty
        If m_NewDriverChangeDate Is Nothing Then m_NewDriverChangeDate = String.Empty
        If m_NewYoungAdultTrigger Is Nothing Then m_NewYoungAdultTrigger = String.Empty
        If m_NewYoungAdultChangeDate Is Nothing Then m_NewYoungAdultChangeDate = String.Empty
        If m_NewAdultTrigger Is Nothing Then m_NewAdultTrigger = String.Empty
        If m_NewAdultChangeDate Is Nothing Then m_NewAdultChangeDate = String.Empty
        If m_NewlyMarriedTrigger Is Nothing Then m_NewlyMarriedTrigger = String.Empty
        If m_NewlyMarriedChangeDate Is Nothing Then m_NewlyMarriedChangeDate = String.Empty
        If m_NewlySingleTrigger Is Nothing Then m_NewlySingleTrigger = String.Empty
        If m_NewlySingleChangeDate Is Nothing Then m_NewlySingleChangeDate = String.Empty
        If m_RetiredTrigger Is Nothing Then m_RetiredTrigger = String.Empty
        If m_RetiredChangeDate Is Nothing Then m_RetiredChangeDate = String.Empty
        If m_ValueIncomeTrigger Is Nothing Then m_ValueIncomeTrigger = String.Empty
        If m_WealthResources Is Nothing Then m_WealthResources = String.Empty
        If m_NetWorth Is Nothing Then m_NetWorth = String.Empty
        ' These callbacks run only when a serializer that honours the OnSerializing and
        ' OnSerialized attributes writes the object. Copying values out through the properties
        ' leaves whitespace-only fields exactly as set.
        If m_PhoneNumber Is Nothing Then m_PhoneNumber = String.Empty
        If m_HouseholdOccupation Is Nothing Then m_HouseholdOccupation = String.Empty
        If m_AddressType Is Nothing Then m_AddressType = String.Empty
        If m_Street1 Is Nothing Then m_Street1 = String.Empty
        If m_Street2 Is Nothing Then m_Street2 = String.Empty
        If m_City Is Nothing Then m_City = String.Empty
        If m_StateCode Is Nothing Then m_StateCode = String.Empty
        If m_Zip Is Nothing Then m_Zip = String.Empty
        If m_CountyName Is Nothing Then m_CountyName = String.Empty
        If m_FipsCountyCode Is Nothing Then m_FipsCountyCode = String.Empty
        If m_DPVStatus Is Nothing Then m_DPVStatus = String.Empty
        If m_DPVFootnote Is Nothing Then m_DPVFootnote = String.Empty
        If m_RecordType Is Nothing Then m_RecordType = String.Empty
        If m_HygieneError Is Nothing Then m_HygieneError = String.Empty
        If m_DPVVacant Is Nothing Then m_DPVVacant = String.Empty
        ' The last field restored; this list must match the serializing step field for field. A
        ' field blanked there but missing here stays Nothing after writing.
        If m_MultiType Is Nothing Then m_MultiType = String.Empty
    End Sub

    ' Deserialization Call Back start from here

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Members that were left out of the payload are not assigned during deserialization, so
        ' their fields stay Nothing. This step sets each of them to String.Empty, so a
        ' deserialized object never returns Nothing from its string properties. The Integer fields
        ' need no such step, because an omitted Integer reads back as 0, the same value that
        ' caused it to be omitted. AutoDiscoveryTransmissionId is not handled here; its getter
        ' creates an IdValue on first read instead.
        If m_NumberOfSourcesVerifyingHousehold Is Nothing Then m_NumberOfSourcesVerifyingHousehold = String.Empty
        ' The data contract serializer builds the instance without running Sub New, so no
        ' constructor code sets defaults during reading. This callback is where the string fields
        ' receive their empty value.
        If m_VerificationDateOfHousehold Is Nothing Then m_VerificationDateOfHousehold = String.Empty
        If m_VerificationRangeOfHousehold Is Nothing Then m_VerificationRangeOfHousehold = String.Empty
        If m_Youths0to2 Is Nothing Then m_Youths0to2 = String.Empty
        If m_Youths3to5 Is Nothing Then m_Youths3to5 = String.Empty
        If m_Youths6to10 Is Nothing Then m_Youths6to10 = String.Empty
        If m_Youths11to15 Is Nothing Then m_Youths11to15 = String.Empty
        If m_Youths16to17 Is Nothing Then m_Youths16to17 = String.Empty
        If m_DwellingType Is Nothing Then m_DwellingType = String.Empty
        If m_DwellingTypeIndicator Is Nothing Then m_DwellingTypeIndicator = String.Empty
        ' Only Nothing is replaced here. A Homeowner element that arrives holding "   " keeps
        ' those spaces after reading, and blank text is cleared only on the next write.
        If m_Homeowner Is Nothing Then m_Homeowner = String.Empty
        If m_HomeownerIndicator Is Nothing Then m_HomeownerIndicator = String.Empty
        If m_LengthOfResidence Is Nothing Then m_LengthOfResidence = String.Empty
        If m_LengthOfResidenceIndicator Is Nothing Then m_LengthOfResidenceIndicator = String.Empty
        If m_HouseholdEducation Is Nothing Then m_HouseholdEducation = String.Empty
        If m_HouseholdEducationIndicator Is Nothing Then m_HouseholdEducationIndicator = String.Empty
        If m_SohoIndicatorHousehold Is Nothing Then m_SohoIndicatorHousehold = String.Empty
        If m_HouseholdMaritalStatus Is Nothing Then m_HouseholdMaritalStatus = String.Empty
        If m_HouseholdMaritalStatusIndicator Is Nothing Then m_HouseholdMaritalStatusIndicator = String.Empty
        ' An element present with empty content already reads back as "" and is left alone. After
        ' reading, an omitted element and an empty one therefore look the same.
        If m_HouseholdSize Is Nothing Then m_HouseholdSize = String.Empty
        If m_CollegeGraduateTrigger Is Nothing Then m_CollegeGraduateTrigger = String.Empty
        If m_CollegeGraduateChangeDate Is Nothing Then m_CollegeGraduateChangeDate = String.Empty
        If m_EmptyNesterTrigger Is Nothing Then m_EmptyNesterTrigger = String.Empty
        If m_EmptyNesterChangeDate Is Nothing Then m_EmptyNesterChangeDate = String.Empty
        If m_IncomeTrigger Is Nothing Then m_IncomeTrigger = String.Empty
        If m_IncomeChangeDate Is Nothing Then m_IncomeChangeDate = String.Empty
        If m_NewDriverTrigger Is Nothing Then m_NewDriverTrigger = String.Empty
        If m_NewDriverChangeDate Is Nothing Then m_NewDriverChangeDate = String.Empty
        If m_NewYoungAdultTrigger Is Nothing Then m_NewYoungAdultTrigger = String.Empty
        If m_NewYoungAdultChangeDate Is Nothing Then m_NewYoungAdultChangeDate = String.Empty
        If m_NewAdultTrigger Is Nothing Then m_NewAdultTrigger = String.Empty
        If m_NewAdultChangeDate Is Nothing Then m_NewAdultChangeDate = String.Empty
        If m_NewlyMarriedTrigger Is Nothing Then m_NewlyMarriedTrigger = String.Empty
        If m_NewlyMarriedChangeDate Is Nothing Then m_NewlyMarriedChangeDate = String.Empty
        If m_NewlySingleTrigger Is Nothing Then m_NewlySingleTrigger = String.Empty
        If m_NewlySingleChangeDate Is Nothing Then m_NewlySingleChangeDate = String.Empty
        If m_RetiredTrigger Is Nothing Then m_RetiredTrigger = String.Empty
        If m_RetiredChangeDate Is Nothing Then m_RetiredChangeDate = String.Empty
        If m_ValueIncomeTrigger Is Nothing Then m_ValueIncomeTrigger = String.Empty
        If m_WealthResources Is Nothing Then m_WealthResources = String.Empty
        If m_NetWorth Is Nothing Then m_NetWorth = String.Empty
        ' Whatever text arrives for PhoneNumber is kept verbatim. Reading neither trims nor
        ' validates it, which matches the write side.
        If m_PhoneNumber Is Nothing Then m_PhoneNumber = String.Empty
        If m_HouseholdOccupation Is Nothing Then m_HouseholdOccupation = String.Empty
        If m_AddressType Is Nothing Then m_AddressType = String.Empty
        If m_Street1 Is Nothing Then m_Street1 = String.Empty
        If m_Street2 Is Nothing Then m_Street2 = String.Empty
        If m_City Is Nothing Then m_City = String.Empty
        If m_StateCode Is Nothing Then m_StateCode = String.Empty
        If m_Zip Is Nothing Then m_Zip = String.Empty
        If m_CountyName Is Nothing Then m_CountyName = String.Empty
        If m_FipsCountyCode Is Nothing Then m_FipsCountyCode = String.Empty
        If m_DPVStatus Is Nothing Then m_DPVStatus = String.Empty
        If m_DPVFootnote Is Nothing Then m_DPVFootnote = String.Empty
        If m_RecordType Is Nothing Then m_RecordType = String.Empty
        If m_HygieneError Is Nothing Then m_HygieneError = String.Empty
        ' If a deserialized object is written again, each "" left here goes through the blank test
        ' in OnSerializingMethod. A field that arrived omitted is therefore omitted again, so a
        ' read-then-write round trip keeps the same set of elements.
        If m_DPVVacant Is Nothing Then m_DPVVacant = String.Empty
        ' The last field restored. Together with the deserialized step above, this ensures no
        ' string field of a deserialized instance reads Nothing.
        If m_MultiType Is Nothing Then m_MultiType = String.Empty
    End Sub

#End Region ' Class methods

End Class
End Namespace
