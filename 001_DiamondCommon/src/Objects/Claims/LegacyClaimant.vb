' Holds one claimant's data as a serializable transfer object: a flat set of protected fields,
' each exposed through a public property that does no validation, plus nested person, employer,
' preparer, activity, injury and feature objects. Every field carries a data member attribute with
' an explicit wire name and EmitDefaultValue False, so the data contract serializer leaves out any
' member still at its type default. The reference-typed properties create an empty object the
' first time they are read, which means a read can change what is serialized afterwards. Strings
' start as String.Empty, numbers at zero, flags at False and dates at DateTime.MinValue, and the
' class enforces no rule linking one field to another.
Imports Diamond.Common.Enums
Imports System.Runtime.Serialization

Namespace Objects.Claims

    ''' <summary>
    ''' Serializable makes the object usable with the runtime formatters as well as the data
    ''' contract serializer; those formatters walk every field, so the nested object types and the
    ''' enum types must be serializable too for that path to work.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="LegacyClaimant")>
    Public Class LegacyClaimant

#Region "Declarations"

        ''' <summary>
        ''' EmitDefaultValue False means a claimant number of 0 is not written at all, and a reader
        ''' that finds the member missing also ends up with 0. So 0 cannot be told apart from "never
        ''' sent"; the same holds for every numeric, Boolean, enum and date field below.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimantNum")>
        Protected m_ClaimantNum As Integer

        ''' <summary>
        ''' Stays Nothing until the PersonData getter runs or a value is assigned, and while it is
        ''' Nothing it is left out of the serialized form.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PersonData")>
        Protected m_PersonData As LegacyEntity

        ''' <summary>
        ''' Nothing until first read or assignment; once the getter has created an empty list, an
        ''' empty list is written rather than omitted, because only Nothing counts as the default
        ''' here.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Features")>
        Protected m_Features As List(Of LegacyFeature)

        ''' <summary>
        ''' Open and close activities are kept in separate fields; each getter creates its own
        ''' instance, so the two share one object only if a caller assigns the same object to both.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="OpenActivity")>
        Protected m_OpenActivity As LegacyActivity

        <DataMember(EmitDefaultValue:=False, Name:="CloseActivity")>
        Protected m_CloseActivity As LegacyActivity

        ''' <summary>
        ''' Kept independently of m_HasInjury; nothing in this class requires an injury object when
        ''' the flag is True, or forbids one when it is False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Injury")>
        Protected m_Injury As LegacyClaimantInjury

        ''' <summary>
        ''' The enum value whose underlying number is 0 is the default, so a claimant in that status
        ''' is omitted on the wire and read back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimantStatusId")>
        Protected m_ClaimantStatusId As Diamond.Common.Enums.Claims.ClaimantStatus

        <DataMember(EmitDefaultValue:=False, Name:="ClaimantTypeId")>
        Protected m_ClaimantTypeId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="RelationshipId")>
        Protected m_RelationshipId As Common.Enums.RelationshipType

        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlVehicleNum")>
        Protected m_ClaimControlVehicleNum As Integer

        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlPropertyNum")>
        Protected m_ClaimControlPropertyNum As Integer

        <DataMember(EmitDefaultValue:=False, Name:="ApplicantNum")>
        Protected m_ApplicantNum As Integer

        <DataMember(EmitDefaultValue:=False, Name:="DriverNum")>
        Protected m_DriverNum As Integer

        <DataMember(EmitDefaultValue:=False, Name:="PropertyDescription")>
        <Attributes.DataField("property_dscr")>
        Protected m_PropertyDescription As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="CarrierPolicyNumber")>
        Protected m_CarrierPolicyNumber As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="CarrierClaimNumber")>
        Protected m_CarrierClaimNumber As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="CarrierRemark")>
        Protected m_CarrierRemark As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="ClaimClueOperatorId")>
        Protected m_ClaimClueOperatorId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="DriverExcludeTypeId")>
        Protected m_DriverExcludeTypeId As Integer

        ''' <summary>
        ''' A plain DateTime, not nullable: "no date" is represented by DateTime.MinValue, which is
        ''' also the default and is therefore omitted. Callers testing for an unset date must
        ''' compare against MinValue.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="StatuteOfLimitations")>
        Protected m_StatuteOfLimitations As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="Dependents")>
        Protected m_Dependents As Integer

        <DataMember(EmitDefaultValue:=False, Name:="Occupation")>
        Protected m_Occupation As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="OccupationTypeId")>
        Protected m_OccupationTypeId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="NCCIClassCode")>
        Protected m_NCCIClassCode As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="DateHired")>
        Protected m_DateHired As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="StateOfHire")>
        Protected m_StateOfHire As Integer

        <DataMember(EmitDefaultValue:=False, Name:="HoursPerDay")>
        Protected m_HoursPerDay As Integer

        <DataMember(EmitDefaultValue:=False, Name:="DaysPerWeek")>
        Protected m_DaysPerWeek As Integer

        <DataMember(EmitDefaultValue:=False, Name:="PaidDayOfInjury")>
        Protected m_PaidDayOfInjury As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="SalaryContinued")>
        Protected m_SalaryContinued As Boolean

        <DataMember(EmitDefaultValue:=False, Name:="EmployerNotifiedDate")>
        Protected m_EmployerNotifiedDate As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="LastWorkDate")>
        Protected m_LastWorkDate As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="TimeWorkBegin")>
        Protected m_TimeWorkBegin As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="DateOfDisability")>
        Protected m_DateOfDisability As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="DateOfReturn")>
        Protected m_DateOfReturn As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="EstimatedDateOfReturn")>
        Protected m_EstimatedDateOfReturn As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="OccurredOnPremises")>
        Protected m_OccurredOnPremises As Boolean

        <DataMember(EmitDefaultValue:=False, Name:="DepartmentOfLocation")>
        Protected m_DepartmentOfLocation As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="EquipmentInvolved")>
        Protected m_EquipmentInvolved As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="ActivityInvolved")>
        Protected m_ActivityInvolved As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="ProcessInvolved")>
        Protected m_ProcessInvolved As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="AdministratorNotifiedDate")>
        Protected m_AdministratorNotifiedDate As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="PreparedDate")>
        Protected m_PreparedDate As DateTime

        ''' <summary>
        ''' Wage is held as text while AverageWeeklyWage is a Decimal; this class does no parsing or
        ''' conversion between the two, so they can disagree.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Wage")>
        Protected m_Wage As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="AverageWeeklyWage")>
        Protected m_AverageWeeklyWage As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="Employer")>
        Protected m_Employer As LegacyEntity

        <DataMember(EmitDefaultValue:=False, Name:="Preparer")>
        Protected m_Preparer As LegacyEntity

        ''' <summary>
        ''' False is the Boolean default, so a False flag is never written; a reader sees False both
        ''' when it was set to False and when it was absent. The same applies to every Boolean field
        ''' in this class.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="WorkComp")>
        Protected m_WorkComp As Boolean

        <DataMember(EmitDefaultValue:=False, Name:="MedicareRecipient")>
        Protected m_MedicareRecipient As Boolean

        <DataMember(EmitDefaultValue:=False, Name:="MedicareWaiverReceived")>
        Protected m_MedicareWaiverReceived As Boolean

        <DataMember(EmitDefaultValue:=False, Name:="ContactedDate")>
        Protected m_ContactedDate As DateTime

        ''' <summary>
        ''' Contacted and m_ContactedDate are stored independently; setting one does not change or
        ''' check the other.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Contacted")>
        Protected m_Contacted As Boolean

        ''' <summary>
        ''' A Byte, so only 0 through 255 can be held; a caller converting a larger Integer fails at
        ''' the conversion, before the setter runs.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="EmploymentStatusTypeId")>
        Protected m_EmploymentStatusTypeId As Byte

        <DataMember(EmitDefaultValue:=False, Name:="Supervisor")>
        Protected m_Supervisor As String = String.Empty

        ''' <summary>
        ''' No ordering between the from and to dates is checked here; a "to" date earlier than the
        ''' "from" date is stored as given.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Prior3QtrFromDate")>
        Protected m_Prior3QtrFromDate As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="Prior3QtrToDate")>
        Protected m_Prior3QtrToDate As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="GrossIncome")>
        Protected m_GrossIncome As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="BenefitPaymentToTypeId")>
        Protected m_BenefitPaymentToTypeId As Byte

        <DataMember(EmitDefaultValue:=False, Name:="HasInjury")>
        Protected m_HasInjury As Boolean

        ''' <summary>
        ''' Weeks is a Byte while the matching hours field is an Integer, so weeks are capped at 255
        ''' and hours are not.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Prior3QtrWeeks")>
        Protected m_Prior3QtrWeeks As Byte

        <DataMember(EmitDefaultValue:=False, Name:="Prior3QtrHours")>
        Protected m_Prior3QtrHours As Integer

        <DataMember(EmitDefaultValue:=False, Name:="CPTCode")>
        Protected m_CPTCode As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="ClaimBenefitTypeCodeId")>
        Protected m_ClaimBenefitTypeCodeId As Byte

        ''' <summary>
        ''' The wire name repeats the field's spelling. Because Name is given explicitly, renaming
        ''' the field or property leaves the serialized name unchanged; changing the Name text would
        ''' break readers that expect the current one.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="RetirmentDate")>
        Protected m_RetirmentDate As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="StrikeDate")>
        Protected m_StrikeDate As DateTime

        ''' <summary>
        ''' Same case as m_RetirmentDate: the misspelled wire name is fixed by the Name argument, so
        ''' data written earlier still maps to this field only while that argument stays as it is.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="EmployeedAtTimeOfLoss")>
        Protected m_EmployeedAtTimeOfLoss As Boolean

        <DataMember(EmitDefaultValue:=False, Name:="TerminationDate")>
        Protected m_TerminationDate As DateTime
#End Region

#Region "Properties"
        ''' <summary>
        ''' Properties are not data members; serialization reads and writes the fields directly.
        ''' Logic added to a getter or setter does not affect what is serialized, and values
        ''' arriving by deserialization bypass the setters.
        ''' </summary>
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal Value As Integer)
                m_ClaimantNum = Value
            End Set
        End Property

        ''' <summary>
        ''' Lazy getter: it does not return Nothing. Example: a new claimant serialized at once has
        ''' no PersonData element; after one read such as claimant.PersonData, m_PersonData holds an
        ''' empty object and the next serialization writes it. Assigning Nothing and reading again
        ''' yields a fresh empty object, not the one assigned before.
        ''' </summary>
        Public Property PersonData() As LegacyEntity
            Get
                If m_PersonData Is Nothing Then
                    m_PersonData = New LegacyEntity
                End If
                Return m_PersonData
            End Get
            Set(ByVal Value As LegacyEntity)
                m_PersonData = Value
            End Set
        End Property

        ''' <summary>
        ''' The getter hands out the stored list itself, so Add or Remove on the result changes this
        ''' claimant. The setter keeps the caller's list reference without copying, so later changes
        ''' the caller makes to that list show up here too.
        ''' </summary>
        Public Property Features() As List(Of LegacyFeature)
            Get
                If m_Features Is Nothing Then
                    m_Features = New List(Of LegacyFeature)
                End If
                Return m_Features
            End Get
            Set(ByVal Value As List(Of LegacyFeature))
                m_Features = Value
            End Set
        End Property

        ''' <summary>
        ''' Same lazy pattern as PersonData; merely inspecting OpenActivity leaves a non-null
        ''' activity behind that will then be serialized.
        ''' </summary>
        Public Property OpenActivity() As LegacyActivity
            Get
                If m_OpenActivity Is Nothing Then
                    m_OpenActivity = New LegacyActivity
                End If
                Return m_OpenActivity
            End Get
            Set(ByVal Value As LegacyActivity)
                m_OpenActivity = Value
            End Set
        End Property

        ''' <summary>
        ''' Creates its own empty activity, separate from OpenActivity's, on first read.
        ''' </summary>
        Public Property CloseActivity() As LegacyActivity
            Get
                If m_CloseActivity Is Nothing Then
                    m_CloseActivity = New LegacyActivity
                End If
                Return m_CloseActivity
            End Get
            Set(ByVal Value As LegacyActivity)
                m_CloseActivity = Value
            End Set
        End Property

        ''' <summary>
        ''' Creates an injury object even when HasInjury is False, so a read of Injury alone can put
        ''' an empty injury into the serialized output of an uninjured claimant.
        ''' </summary>
        Public Property Injury() As LegacyClaimantInjury
            Get
                If m_Injury Is Nothing Then
                    m_Injury = New LegacyClaimantInjury
                End If
                Return m_Injury
            End Get
            Set(ByVal Value As LegacyClaimantInjury)
                m_Injury = Value
            End Set
        End Property

        ''' <summary>
        ''' No check that the value is a defined member of the enum; any integer cast to
        ''' ClaimantStatus is stored and serialized as given.
        ''' </summary>
        Public Property ClaimantStatusId() As Common.Enums.Claims.ClaimantStatus
            Get
                Return m_ClaimantStatusId
            End Get
            Set(ByVal Value As Common.Enums.Claims.ClaimantStatus)
                m_ClaimantStatusId = Value
            End Set
        End Property

        ''' <summary>
        ''' Plain pass-through; any Integer, including zero and negatives, is accepted.
        ''' </summary>
        Public Property ClaimantTypeId() As Integer
            Get
                Return m_ClaimantTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimantTypeId = Value
            End Set
        End Property

        Public Property RelationshipId() As Common.Enums.RelationshipType
            Get
                Return m_RelationshipId
            End Get
            Set(ByVal Value As Common.Enums.RelationshipType)
                m_RelationshipId = Value
            End Set
        End Property

        Public Property ClaimControlVehicleNum() As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlVehicleNum = Value
            End Set
        End Property

        Public Property ClaimControlPropertyNum() As Integer
            Get
                Return m_ClaimControlPropertyNum
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlPropertyNum = Value
            End Set
        End Property

        Public Property ApplicantNum() As Integer
            Get
                Return m_ApplicantNum
            End Get
            Set(ByVal Value As Integer)
                m_ApplicantNum = Value
            End Set
        End Property

        Public Property DriverNum() As Integer
            Get
                Return m_DriverNum
            End Get
            Set(ByVal Value As Integer)
                m_DriverNum = Value
            End Set
        End Property

        Public Property PropertyDescription() As String
            Get
                Return m_PropertyDescription
            End Get
            Set(ByVal Value As String)
                m_PropertyDescription = Value
            End Set
        End Property

        Public Property CarrierPolicyNumber() As String
            Get
                Return m_CarrierPolicyNumber
            End Get
            Set(ByVal Value As String)
                m_CarrierPolicyNumber = Value
            End Set
        End Property

        Public Property CarrierClaimNumber() As String
            Get
                Return m_CarrierClaimNumber
            End Get
            Set(ByVal Value As String)
                m_CarrierClaimNumber = Value
            End Set
        End Property

        Public Property CarrierRemark() As String
            Get
                Return m_CarrierRemark
            End Get
            Set(ByVal Value As String)
                m_CarrierRemark = Value
            End Set
        End Property

        Public Property ClaimClueOperatorId() As Integer
            Get
                Return m_ClaimClueOperatorId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimClueOperatorId = Value
            End Set
        End Property

        Public Property DriverExcludeTypeId() As Integer
            Get
                Return m_DriverExcludeTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DriverExcludeTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' No range check: dates in the past, or MinValue itself, are stored unchanged.
        ''' </summary>
        Public Property StatuteOfLimitations() As DateTime
            Get
                Return m_StatuteOfLimitations
            End Get
            Set(ByVal Value As DateTime)
                m_StatuteOfLimitations = Value
            End Set
        End Property

        Public Property Dependents() As Integer
            Get
                Return m_Dependents
            End Get
            Set(ByVal Value As Integer)
                m_Dependents = Value
            End Set
        End Property

        Public Property Occupation() As String
            Get
                Return m_Occupation
            End Get
            Set(ByVal Value As String)
                m_Occupation = Value
            End Set
        End Property

        Public Property OccupationTypeId() As Integer
            Get
                Return m_OccupationTypeId
            End Get
            Set(ByVal Value As Integer)
                m_OccupationTypeId = Value
            End Set
        End Property

        Public Property NCCIClassCode() As String
            Get
                Return m_NCCIClassCode
            End Get
            Set(ByVal Value As String)
                m_NCCIClassCode = Value
            End Set
        End Property

        Public Property DateHired() As DateTime
            Get
                Return m_DateHired
            End Get
            Set(ByVal Value As DateTime)
                m_DateHired = Value
            End Set
        End Property

        Public Property StateOfHire() As Integer
            Get
                Return m_StateOfHire
            End Get
            Set(ByVal Value As Integer)
                m_StateOfHire = Value
            End Set
        End Property

        ''' <summary>
        ''' HoursPerDay and DaysPerWeek are stored as given with no range checks; for example 8 and
        ''' 5 are kept as two separate numbers, and nothing here multiplies them into weekly hours.
        ''' </summary>
        Public Property HoursPerDay() As Integer
            Get
                Return m_HoursPerDay
            End Get
            Set(ByVal Value As Integer)
                m_HoursPerDay = Value
            End Set
        End Property

        Public Property DaysPerWeek() As Integer
            Get
                Return m_DaysPerWeek
            End Get
            Set(ByVal Value As Integer)
                m_DaysPerWeek = Value
            End Set
        End Property

        Public Property PaidDayOfInjury() As DateTime
            Get
                Return m_PaidDayOfInjury
            End Get
            Set(ByVal Value As DateTime)
                m_PaidDayOfInjury = Value
            End Set
        End Property

        Public Property SalaryContinued() As Boolean
            Get
                Return m_SalaryContinued
            End Get
            Set(ByVal Value As Boolean)
                m_SalaryContinued = Value
            End Set
        End Property

        Public Property EmployerNotifiedDate() As DateTime
            Get
                Return m_EmployerNotifiedDate
            End Get
            Set(ByVal Value As DateTime)
                m_EmployerNotifiedDate = Value
            End Set
        End Property

        Public Property LastWorkDate() As DateTime
            Get
                Return m_LastWorkDate
            End Get
            Set(ByVal Value As DateTime)
                m_LastWorkDate = Value
            End Set
        End Property

        Public Property TimeWorkBegin() As DateTime
            Get
                Return m_TimeWorkBegin
            End Get
            Set(ByVal Value As DateTime)
                m_TimeWorkBegin = Value
            End Set
        End Property

        Public Property DateOfDisability() As DateTime
            Get
                Return m_DateOfDisability
            End Get
            Set(ByVal Value As DateTime)
                m_DateOfDisability = Value
            End Set
        End Property

        Public Property DateOfReturn() As DateTime
            Get
                Return m_DateOfReturn
            End Get
            Set(ByVal Value As DateTime)
                m_DateOfReturn = Value
            End Set
        End Property

        Public Property EstimatedDateOfReturn() As DateTime
            Get
                Return m_EstimatedDateOfReturn
            End Get
            Set(ByVal Value As DateTime)
                m_EstimatedDateOfReturn = Value
            End Set
        End Property

        Public Property OccurredOnPremises() As Boolean
            Get
                Return m_OccurredOnPremises
            End Get
            Set(ByVal Value As Boolean)
                m_OccurredOnPremises = Value
            End Set
        End Property

        Public Property DepartmentOfLocation() As String
            Get
                Return m_DepartmentOfLocation
            End Get
            Set(ByVal Value As String)
                m_DepartmentOfLocation = Value
            End Set
        End Property

        Public Property EquipmentInvolved() As String
            Get
                Return m_EquipmentInvolved
            End Get
            Set(ByVal Value As String)
                m_EquipmentInvolved = Value
            End Set
        End Property

        Public Property ActivityInvolved() As String
            Get
                Return m_ActivityInvolved
            End Get
            Set(ByVal Value As String)
                m_ActivityInvolved = Value
            End Set
        End Property

        Public Property ProcessInvolved() As String
            Get
                Return m_ProcessInvolved
            End Get
            Set(ByVal Value As String)
                m_ProcessInvolved = Value
            End Set
        End Property

        Public Property AdministratorNotifiedDate() As DateTime
            Get
                Return m_AdministratorNotifiedDate
            End Get
            Set(ByVal Value As DateTime)
                m_AdministratorNotifiedDate = Value
            End Set
        End Property

        Public Property PreparedDate() As DateTime
            Get
                Return m_PreparedDate
            End Get
            Set(ByVal Value As DateTime)
                m_PreparedDate = Value
            End Set
        End Property

        Public Property Wage() As String
            Get
                Return m_Wage
            End Get
            Set(ByVal Value As String)
                m_Wage = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored as given; the class does not derive it from Wage, GrossIncome or the hours and
        ''' days fields.
        ''' </summary>
        Public Property AverageWeeklyWage() As Decimal
            Get
                Return m_AverageWeeklyWage
            End Get
            Set(ByVal Value As Decimal)
                m_AverageWeeklyWage = Value
            End Set
        End Property

        ''' <summary>
        ''' Same lazy creation as PersonData, but its own field, so the employer, the preparer and
        ''' the claimant's person data are three distinct objects unless a caller assigns one object
        ''' to more than one of them.
        ''' </summary>
        Public Property Employer() As LegacyEntity
            Get
                If m_Employer Is Nothing Then
                    m_Employer = New LegacyEntity
                End If
                Return m_Employer
            End Get
            Set(ByVal Value As LegacyEntity)
                m_Employer = Value
            End Set
        End Property

        ''' <summary>
        ''' Lazy like Employer; reading it before serialization makes an empty preparer appear in
        ''' the output.
        ''' </summary>
        Public Property Preparer() As LegacyEntity
            Get
                If m_Preparer Is Nothing Then
                    m_Preparer = New LegacyEntity
                End If
                Return m_Preparer
            End Get
            Set(ByVal Value As LegacyEntity)
                m_Preparer = Value
            End Set
        End Property

        Public Property WorkComp() As Boolean
            Get
                Return m_WorkComp
            End Get
            Set(ByVal Value As Boolean)
                m_WorkComp = Value
            End Set
        End Property

        Public Property MedicareRecipient() As Boolean
            Get
                Return m_MedicareRecipient
            End Get
            Set(ByVal Value As Boolean)
                m_MedicareRecipient = Value
            End Set
        End Property

        Public Property MedicareWaiverReceived() As Boolean
            Get
                Return m_MedicareWaiverReceived
            End Get
            Set(ByVal Value As Boolean)
                m_MedicareWaiverReceived = Value
            End Set
        End Property

        Public Property ContactedDate() As DateTime
            Get
                Return m_ContactedDate
            End Get
            Set(ByVal Value As DateTime)
                m_ContactedDate = Value
            End Set
        End Property

        ''' <summary>
        ''' Independent of ContactedDate: setting Contacted to True does not set a date, and setting
        ''' a date does not set the flag.
        ''' </summary>
        Public Property Contacted() As Boolean
            Get
                Return m_Contacted
            End Get
            Set(ByVal Value As Boolean)
                m_Contacted = Value
            End Set
        End Property

        ''' <summary>
        ''' The setter takes a Byte, so out-of-range values are stopped at the caller's conversion
        ''' rather than checked here.
        ''' </summary>
        Public Property EmploymentStatusTypeId() As Byte
            Get
                Return m_EmploymentStatusTypeId
            End Get
            Set(ByVal Value As Byte)
                m_EmploymentStatusTypeId = Value
            End Set
        End Property

        Public Property Supervisor() As String
            Get
                Return m_Supervisor
            End Get
            Set(ByVal Value As String)
                m_Supervisor = Value
            End Set
        End Property

        Public Property Prior3QtrFromDate() As DateTime
            Get
                Return m_Prior3QtrFromDate
            End Get
            Set(ByVal Value As DateTime)
                m_Prior3QtrFromDate = Value
            End Set
        End Property

        Public Property Prior3QtrToDate() As DateTime
            Get
                Return m_Prior3QtrToDate
            End Get
            Set(ByVal Value As DateTime)
                m_Prior3QtrToDate = Value
            End Set
        End Property

        Public Property GrossIncome() As Decimal
            Get
                Return m_GrossIncome
            End Get
            Set(ByVal Value As Decimal)
                m_GrossIncome = Value
            End Set
        End Property

        Public Property BenefitPaymentToTypeId() As Byte
            Get
                Return m_BenefitPaymentToTypeId
            End Get
            Set(ByVal Value As Byte)
                m_BenefitPaymentToTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Setting this flag does not create, clear or inspect the Injury object; the two are kept
        ''' in step only by callers.
        ''' </summary>
        Public Property HasInjury() As Boolean
            Get
                Return m_HasInjury
            End Get
            Set(ByVal Value As Boolean)
                m_HasInjury = Value
            End Set
        End Property

        ''' <summary>
        ''' Capped at 255 by the Byte type; no relation to Prior3QtrHours is checked.
        ''' </summary>
        Public Property Prior3QtrWeeks() As Byte
            Get
                Return m_Prior3QtrWeeks
            End Get
            Set(ByVal Value As Byte)
                m_Prior3QtrWeeks = Value
            End Set
        End Property

        Public Property Prior3QtrHours() As Integer
            Get
                Return m_Prior3QtrHours
            End Get
            Set(ByVal Value As Integer)
                m_Prior3QtrHours = Value
            End Set
        End Property

        Public Property CPTCode() As String
            Get
                Return m_CPTCode
            End Get
            Set(ByVal Value As String)
                m_CPTCode = Value
            End Set
        End Property

        Public Property ClaimBenefitTypeCodeId() As Byte
            Get
                Return m_ClaimBenefitTypeCodeId
            End Get
            Set(ByVal Value As Byte)
                m_ClaimBenefitTypeCodeId = Value
            End Set
        End Property

        ''' <summary>
        ''' The property keeps the same spelling as its field and wire name; renaming the property
        ''' alone is safe for serialization because the contract is tied to the field and its Name
        ''' argument.
        ''' </summary>
        Public Property RetirmentDate() As DateTime
            Get
                Return m_RetirmentDate
            End Get
            Set(ByVal Value As DateTime)
                m_RetirmentDate = Value
            End Set
        End Property

        Public Property StrikeDate() As DateTime
            Get
                Return m_StrikeDate
            End Get
            Set(ByVal Value As DateTime)
                m_StrikeDate = Value
            End Set
        End Property

        Public Property EmployeedAtTimeOfLoss() As Boolean
            Get
                Return m_EmployeedAtTimeOfLoss
            End Get
            Set(ByVal Value As Boolean)
                m_EmployeedAtTimeOfLoss = Value
            End Set
        End Property

        ''' <summary>
        ''' No ordering is checked against DateHired, RetirmentDate or StrikeDate; any DateTime is
        ''' stored, and MinValue means unset and is omitted on the wire.
        ''' </summary>
        Public Property TerminationDate() As DateTime
            Get
                Return m_TerminationDate
            End Get
            Set(ByVal Value As DateTime)
                m_TerminationDate = Value
            End Set
        End Property



#End Region

    End Class

End Namespace
