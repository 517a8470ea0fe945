' Defines serializable data-transfer classes for a claim record and for name, address, phone and
' e-mail details; they only store values and have no behavior. Each class keeps its state in
' protected fields marked as data members. Public properties read and write those fields directly.
' The serializer works on the fields, so wire names come from each attribute's Name, not from the
' field or property name. LegacyClaimControl is the only class here that holds other objects: a
' LegacyAddress for the loss location and two LegacyActivity instances, each created on first read
' of its property. No call order is required.
Namespace Objects.Claims
#Region "Legacy Objects"

    ''' <summary>
    ''' Holds name fields plus the DL fields, birth date, marital, sex and tax details as one flat
    ''' record. No member here sets EmitDefaultValue to False, so every member is written even at
    ''' its default. A zero enum, a zero integer or Date.MinValue therefore appears in the output as
    ''' an explicit value.
    ''' </summary>
    <Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute(Name:="LegacyName", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LegacyName
        ''' <summary>
        ''' DataMember sits on the protected fields, so the data contract serializer reads and
        ''' writes the fields and bypasses the property accessors. Renaming a field is harmless, but
        ''' changing a Name breaks exchange with existing data. With no Order given, members are
        ''' written sorted by name, so BirthDate comes first and TypeId follows TaxTypeId. Incoming
        ''' elements are expected in that same order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="BirthDate")> _
        Protected m_BirthDate As Date

        <System.Runtime.Serialization.DataMemberAttribute(Name:="CommercialName1")> _
        Protected m_CommercialName1 As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="CommercialName2")> _
        Protected m_CommercialName2 As String = String.Empty

        ''' <summary>
        ''' An unset DLDate holds Date.MinValue, as does BirthDate. Nothing distinguishes a date
        ''' that was never set from one explicitly set to that value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="DLDate")> _
        Protected m_DLDate As Date

        <System.Runtime.Serialization.DataMemberAttribute(Name:="DLN")> _
        Protected m_DLN As String = String.Empty

        ''' <summary>
        ''' This and the other enum-typed fields start at the enum's zero value until assigned. The
        ''' setters store whatever value they receive, without range checks.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="TypeId")> _
        Protected m_TypeId As Enums.NameType

        <System.Runtime.Serialization.DataMemberAttribute(Name:="DLStateId")> _
        Protected m_DLStateId As Enums.State

        <System.Runtime.Serialization.DataMemberAttribute(Name:="FirstName")> _
        Protected m_FirstName As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="LastName")> _
        Protected m_LastName As String = String.Empty

        ''' <summary>
        ''' MaritalStatusId is a plain Integer, unlike the enum-typed ids around it. Any integer can
        ''' be stored and serialized, and no mapping to named values happens in this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="MaritalStatusId")> _
        Protected m_MaritalStatusId As Integer

        <System.Runtime.Serialization.DataMemberAttribute(Name:="MiddleName")> _
        Protected m_MiddleName As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="PrefixName")> _
        Protected m_PrefixName As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="SexId")> _
        Protected m_SexId As Enums.ASSexType

        <System.Runtime.Serialization.DataMemberAttribute(Name:="SuffixName")> _
        Protected m_SuffixName As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="TaxNumber")> _
        Protected m_TaxNumber As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="TaxTypeId")> _
        Protected m_TaxTypeId As Enums.TaxType


        ''' <summary>
        ''' Every property in these classes passes straight through to its field, with no
        ''' validation, trimming or change notification. Assigning Nothing to a string property
        ''' stores Nothing and replaces the String.Empty start value.
        ''' </summary>
        Public Property BirthDate() As Date
            Get
                Return m_BirthDate
            End Get
            Set(ByVal value As Date)
                m_BirthDate = value
            End Set
        End Property
        Public Property CommercialName1() As String
            Get
                Return m_CommercialName1
            End Get
            Set(ByVal value As String)
                m_CommercialName1 = value
            End Set
        End Property
        Public Property CommercialName2() As String
            Get
                Return m_CommercialName2
            End Get
            Set(ByVal value As String)
                m_CommercialName2 = value
            End Set
        End Property
        Public Property DLDate() As Date
            Get
                Return m_DLDate
            End Get
            Set(ByVal value As Date)
                m_DLDate = value
            End Set
        End Property
        Public Property DLN() As String
            Get
                Return m_DLN
            End Get
            Set(ByVal value As String)
                m_DLN = value
            End Set
        End Property
        Public Property TypeId() As Enums.NameType
            Get
                Return m_TypeId
            End Get
            Set(ByVal value As Enums.NameType)
                m_TypeId = value
            End Set
        End Property
        Public Property DLStateId() As Enums.State
            Get
                Return m_DLStateId
            End Get
            Set(ByVal value As Enums.State)
                m_DLStateId = value
            End Set
        End Property
        Public Property FirstName() As String
            Get
                Return m_FirstName
            End Get
            Set(ByVal value As String)
                m_FirstName = value
            End Set
        End Property
        Public Property LastName() As String
            Get
                Return m_LastName
            End Get
            Set(ByVal value As String)
                m_LastName = value
            End Set
        End Property
        Public Property MaritalStatusId() As Integer
            Get
                Return m_MaritalStatusId
            End Get
            Set(ByVal value As Integer)
                m_MaritalStatusId = value
            End Set
        End Property
        Public Property MiddleName() As String
            Get
                Return m_MiddleName
            End Get
            Set(ByVal value As String)
                m_MiddleName = value
            End Set
        End Property
        Public Property PrefixName() As String
            Get
                Return m_PrefixName
            End Get
            Set(ByVal value As String)
                m_PrefixName = value
            End Set
        End Property
        Public Property SexId() As Enums.ASSexType
            Get
                Return m_SexId
            End Get
            Set(ByVal value As Enums.ASSexType)
                m_SexId = value
            End Set
        End Property
        Public Property SuffixName() As String
            Get
                Return m_SuffixName
            End Get
            Set(ByVal value As String)
                m_SuffixName = value
            End Set
        End Property
        ''' <summary>
        ''' TaxNumber and TaxTypeId are stored independently, and nothing checks that the number
        ''' fits the type. Because TaxNumber is text, leading zeros and separators are kept exactly
        ''' as assigned.
        ''' </summary>
        Public Property TaxNumber() As String
            Get
                Return m_TaxNumber
            End Get
            Set(ByVal value As String)
                m_TaxNumber = value
            End Set
        End Property
        Public Property TaxTypeId() As Enums.TaxType
            Get
                Return m_TaxTypeId
            End Get
            Set(ByVal value As Enums.TaxType)
                m_TaxTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds the parts of an address as separate text fields, plus enum state and country ids. Like
    ''' LegacyName, it writes every member even at its default. Its strings start as String.Empty
    ''' only when the instance is built with New. LegacyClaimControl uses one of these as its loss
    ''' location address.
    ''' </summary>
    <Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute(Name:="LegacyAddress", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LegacyAddress
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ApartmentNumber")> _
        Protected m_ApartmentNumber As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="City")> _
        Protected m_City As String = String.Empty

        ''' <summary>
        ''' Nothing ties CountryId to StateId, so any pairing of the two can be stored and
        ''' serialized.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CountryId")> _
        Protected m_CountryId As Enums.Country

        <System.Runtime.Serialization.DataMemberAttribute(Name:="County")> _
        Protected m_County As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="HouseNumber")> _
        Protected m_HouseNumber As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="Other")> _
        Protected m_Other As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="POBox")> _
        Protected m_POBox As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="StateId")> _
        Protected m_StateId As Enums.State

        <System.Runtime.Serialization.DataMemberAttribute(Name:="StreetName")> _
        Protected m_StreetName As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="Township")> _
        Protected m_Township As String = String.Empty

        ''' <summary>
        ''' Zip is text, so a code with a leading zero round-trips unchanged; an integer field would
        ''' drop that zero.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Zip")> _
        Protected m_Zip As String = String.Empty


        ''' <summary>
        ''' As in LegacyName, assignments are stored exactly as given. An address with every string
        ''' empty is still a valid instance here.
        ''' </summary>
        Public Property ApartmentNumber() As String
            Get
                Return m_ApartmentNumber
            End Get
            Set(ByVal value As String)
                m_ApartmentNumber = value
            End Set
        End Property
        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                m_City = value
            End Set
        End Property
        Public Property CountryId() As Enums.Country
            Get
                Return m_CountryId
            End Get
            Set(ByVal value As Enums.Country)
                m_CountryId = value
            End Set
        End Property
        Public Property County() As String
            Get
                Return m_County
            End Get
            Set(ByVal value As String)
                m_County = value
            End Set
        End Property
        Public Property HouseNumber() As String
            Get
                Return m_HouseNumber
            End Get
            Set(ByVal value As String)
                m_HouseNumber = value
            End Set
        End Property
        Public Property Other() As String
            Get
                Return m_Other
            End Get
            Set(ByVal value As String)
                m_Other = value
            End Set
        End Property
        Public Property POBox() As String
            Get
                Return m_POBox
            End Get
            Set(ByVal value As String)
                m_POBox = value
            End Set
        End Property
        Public Property StateId() As Enums.State
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Enums.State)
                m_StateId = value
            End Set
        End Property
        Public Property StreetName() As String
            Get
                Return m_StreetName
            End Get
            Set(ByVal value As String)
                m_StreetName = value
            End Set
        End Property
        Public Property Township() As String
            Get
                Return m_Township
            End Get
            Set(ByVal value As String)
                m_Township = value
            End Set
        End Property
        Public Property Zip() As String
            Get
                Return m_Zip
            End Get
            Set(ByVal value As String)
                m_Zip = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Stores one phone entry: the number as text, an integer extension and an enum type id. All
    ''' three members are written on serialization even at their defaults.
    ''' </summary>
    <Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute(Name:="LegacyPhone", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LegacyPhone
        ''' <summary>
        ''' Extension is an Integer, so its default 0 cannot be told apart from an explicit 0.
        ''' Leading zeros are also lost: storing 012 yields the value 12.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Extension")> _
        Protected m_Extension As Integer

        ''' <summary>
        ''' Number is kept as text, so punctuation and spacing in the assigned value are preserved;
        ''' no format check is made.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Number")> _
        Protected m_Number As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="TypeId")> _
        Protected m_TypeId As Enums.PhoneType


        Public Property Extension() As Integer
            Get
                Return m_Extension
            End Get
            Set(ByVal value As Integer)
                m_Extension = value
            End Set
        End Property
        Public Property Number() As String
            Get
                Return m_Number
            End Get
            Set(ByVal value As String)
                m_Number = value
            End Set
        End Property
        Public Property TypeId() As Enums.PhoneType
            Get
                Return m_TypeId
            End Get
            Set(ByVal value As Enums.PhoneType)
                m_TypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Pairs an e-mail address string with an enum type id. The address is stored without any
    ''' format check, and both members are always written.
    ''' </summary>
    <Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute(Name:="LegacyEmail", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LegacyEmail
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Address")> _
        Protected m_Address As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="TypeId")> _
        Protected m_TypeId As Enums.EMailType


        Public Property Address() As String
            Get
                Return m_Address
            End Get
            Set(ByVal value As String)
                m_Address = value
            End Set
        End Property
        Public Property TypeId() As Enums.EMailType
            Get
                Return m_TypeId
            End Get
            Set(ByVal value As Enums.EMailType)
                m_TypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The contract Name is ClaimControl, not the class name, so serialized data uses ClaimControl
    ''' as its element name. Renaming the class leaves the wire format alone, but changing this Name
    ''' would not.
    ''' </summary>
    <Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute(Name:="ClaimControl", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LegacyClaimControl
        ''' <summary>
        ''' Every member of this class sets EmitDefaultValue to False. A member holding its type's
        ''' default (Nothing, 0, False or Date.MinValue) is left out of the output, and on reading
        ''' an absent member simply stays at that default. For example, PoliceNotified False
        ''' together with ClaimSeverityId 0 produces no element for either.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="OpenActivity", EmitDefaultValue:=False)> _
        Protected m_OpenActivity As LegacyActivity

        ''' <summary>
        ''' OpenActivity and CloseActivity are emitted only when their fields are not Nothing. That
        ''' happens once a value is assigned, or once either property getter has been read, because
        ''' each getter creates an empty LegacyActivity on demand.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CloseActivity", EmitDefaultValue:=False)> _
        Protected m_CloseActivity As LegacyActivity

        ''' <summary>
        ''' Integer members such as PackagePartNum and ClaimFinancialsNum are dropped when 0. A
        ''' reader therefore sees the same result for 0 as for a missing element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' Strings start as String.Empty, which is not the string default, so an untouched
        ''' ReinsuranceClaimNumber is still written as an empty element. Only a string set to
        ''' Nothing, or one left Nothing by deserialization, is omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ReinsuranceClaimNumber", EmitDefaultValue:=False)> _
        Protected m_ReinsuranceClaimNumber As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimCatastropheId", EmitDefaultValue:=False)> _
        Protected m_ClaimCatastropheId As Integer

        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimTypeId", EmitDefaultValue:=False)> _
        Protected m_ClaimTypeId As Integer

        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimSeverityId", EmitDefaultValue:=False)> _
        Protected m_ClaimSeverityId As Integer

        ''' <summary>
        ''' A status holding the enum's zero value is omitted from output and comes back as that
        ''' same zero value when read.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimControlStatusId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlStatusId As Enums.Claims.ClaimControlStatus

        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimLossTypeId", EmitDefaultValue:=False)> _
        Protected m_ClaimLossTypeId As Integer

        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimFaultId", EmitDefaultValue:=False)> _
        Protected m_ClaimFaultId As Integer

        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimContactId", EmitDefaultValue:=False)> _
        Protected m_ClaimContactId As Integer

        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimCLUEDispId", EmitDefaultValue:=False)> _
        Protected m_ClaimCLUEDispId As Integer

        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimCloseReasonId", EmitDefaultValue:=False)> _
        Protected m_ClaimCloseReasonId As Integer

        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimNumber", EmitDefaultValue:=False)> _
        Protected m_ClaimNumber As String = String.Empty

        ''' <summary>
        ''' Dates equal to Date.MinValue are omitted and read back as Date.MinValue, so an unset
        ''' LossDate survives a round trip unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="LossDate", EmitDefaultValue:=False)> _
        Protected m_LossDate As Date

        <System.Runtime.Serialization.DataMemberAttribute(Name:="LossLocation", EmitDefaultValue:=False)> _
        Protected m_LossLocation As String = String.Empty

        ''' <summary>
        ''' Omitted while Nothing. After the property getter has run, the field holds a
        ''' LegacyAddress, and that address is written with all its own members, because
        ''' LegacyAddress emits its defaults.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="LossLocationAddress", EmitDefaultValue:=False)> _
        Protected m_LossLocationAddress As LegacyAddress

        <System.Runtime.Serialization.DataMemberAttribute(Name:="ReportedDate", EmitDefaultValue:=False)> _
        Protected m_ReportedDate As Date

        <System.Runtime.Serialization.DataMemberAttribute(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="Added", EmitDefaultValue:=False)> _
        Protected m_Added As Date

        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimFinancialsNum", EmitDefaultValue:=False)> _
        Protected m_ClaimFinancialsNum As Integer

        ''' <summary>
        ''' Boolean members are written only when True. False is the default and is dropped, so a
        ''' reader treats a missing element as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="LossTimeGiven", EmitDefaultValue:=False)> _
        Protected m_LossTimeGiven As Boolean

        <System.Runtime.Serialization.DataMemberAttribute(Name:="OfficerBadgeNumber", EmitDefaultValue:=False)> _
        Protected m_OfficerBadgeNumber As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="PoliceCaseNumber", EmitDefaultValue:=False)> _
        Protected m_PoliceCaseNumber As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="PoliceNotified", EmitDefaultValue:=False)> _
        Protected m_PoliceNotified As Boolean

        <System.Runtime.Serialization.DataMemberAttribute(Name:="ViolationText", EmitDefaultValue:=False)> _
        Protected m_ViolationText As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="XReferenceClaimNumber", EmitDefaultValue:=False)> _
        Protected m_XReferenceClaimNumber As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="XReferenceClaimAdjuster", EmitDefaultValue:=False)> _
        Protected m_XReferenceClaimAdjuster As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(Name:="WaiveLossHistoryReporting", EmitDefaultValue:=False)> _
        Protected m_WaiveLossHistoryReporting As Boolean

        ''' <summary>
        ''' ReportedToISO, ReportedToISODate and SubmitToISO are stored independently, and setting
        ''' one never changes the others. Any combination can be stored and serialized, such as
        ''' ReportedToISO True while ReportedToISODate is still Date.MinValue.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ReportedToISO", EmitDefaultValue:=False)> _
        Protected m_ReportedToISO As Boolean

        <System.Runtime.Serialization.DataMemberAttribute(Name:="ReportedToISODate", EmitDefaultValue:=False)> _
        Protected m_ReportedToISODate As Date

        <System.Runtime.Serialization.DataMemberAttribute(Name:="SubmitToISO", EmitDefaultValue:=False)> _
        Protected m_SubmitToISO As Boolean

        <System.Runtime.Serialization.DataMemberAttribute(Name:="PreviouslyReported", EmitDefaultValue:=False)> _
        Protected m_PreviouslyReported As Boolean

        <System.Runtime.Serialization.DataMemberAttribute(Name:="DestructionDate", EmitDefaultValue:=False)> _
        Protected m_DestructionDate As Date

        <System.Runtime.Serialization.DataMemberAttribute(Name:="SIU", EmitDefaultValue:=False)> _
        Protected m_SIU As Boolean

        <System.Runtime.Serialization.DataMemberAttribute(Name:="PreviousLossIndicator", EmitDefaultValue:=False)> _
        Protected m_PreviousLossIndicator As Boolean

        <System.Runtime.Serialization.DataMemberAttribute(Name:="ProcessMedicalBill", EmitDefaultValue:=False)> _
        Protected m_ProcessMedicalBill As Boolean


        ''' <summary>
        ''' The getter creates an empty LegacyActivity when the field is Nothing, so callers never
        ''' receive Nothing and can set members on the result directly. The read itself changes
        ''' state, though: the field is then non-Nothing and will be serialized even if nothing in
        ''' it was set.
        ''' </summary>
        Public Property OpenActivity() As LegacyActivity
            Get
                If m_OpenActivity Is Nothing Then m_OpenActivity = New LegacyActivity
                Return m_OpenActivity
            End Get
            Set(ByVal value As LegacyActivity)
                ' Assigning Nothing clears the field, which drops the member from serialized
                ' output. The next read of the property then recreates an empty instance.
                m_OpenActivity = value
            End Set
        End Property
        ''' <summary>
        ''' Works like OpenActivity: it is created on first read, with the same effect on what gets
        ''' serialized.
        ''' </summary>
        Public Property CloseActivity() As LegacyActivity
            Get
                If m_CloseActivity Is Nothing Then m_CloseActivity = New LegacyActivity
                Return m_CloseActivity
            End Get
            Set(ByVal value As LegacyActivity)
                m_CloseActivity = value
            End Set
        End Property
        Public Property PackagePartNum() As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                m_PackagePartNum = value
            End Set
        End Property
        Public Property ReinsuranceClaimNumber() As String
            Get
                Return m_ReinsuranceClaimNumber
            End Get
            Set(ByVal value As String)
                m_ReinsuranceClaimNumber = value
            End Set
        End Property
        Public Property ClaimCatastropheId() As Integer
            Get
                Return m_ClaimCatastropheId
            End Get
            Set(ByVal value As Integer)
                m_ClaimCatastropheId = value
            End Set
        End Property
        Public Property ClaimTypeId() As Integer
            Get
                Return m_ClaimTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimTypeId = value
            End Set
        End Property
        Public Property ClaimSeverityId() As Integer
            Get
                Return m_ClaimSeverityId
            End Get
            Set(ByVal value As Integer)
                m_ClaimSeverityId = value
            End Set
        End Property
        Public Property ClaimControlStatusId() As Enums.Claims.ClaimControlStatus
            Get
                Return m_ClaimControlStatusId
            End Get
            Set(ByVal value As Enums.Claims.ClaimControlStatus)
                m_ClaimControlStatusId = value
            End Set
        End Property
        Public Property ClaimLossTypeId() As Integer
            Get
                Return m_ClaimLossTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimLossTypeId = value
            End Set
        End Property
        Public Property ClaimFaultId() As Integer
            Get
                Return m_ClaimFaultId
            End Get
            Set(ByVal value As Integer)
                m_ClaimFaultId = value
            End Set
        End Property
        Public Property ClaimContactId() As Integer
            Get
                Return m_ClaimContactId
            End Get
            Set(ByVal value As Integer)
                m_ClaimContactId = value
            End Set
        End Property
        Public Property ClaimCLUEDispId() As Integer
            Get
                Return m_ClaimCLUEDispId
            End Get
            Set(ByVal value As Integer)
                m_ClaimCLUEDispId = value
            End Set
        End Property
        Public Property ClaimCloseReasonId() As Integer
            Get
                Return m_ClaimCloseReasonId
            End Get
            Set(ByVal value As Integer)
                m_ClaimCloseReasonId = value
            End Set
        End Property
        ''' <summary>
        ''' ClaimNumber is neither required nor validated here. A new instance holds String.Empty,
        ''' which is still emitted because it differs from Nothing.
        ''' </summary>
        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                m_ClaimNumber = value
            End Set
        End Property
        Public Property LossDate() As Date
            Get
                Return m_LossDate
            End Get
            Set(ByVal value As Date)
                m_LossDate = value
            End Set
        End Property
        ''' <summary>
        ''' LossLocation is free text kept separately from LossLocationAddress. Neither property
        ''' updates the other, so the two can disagree.
        ''' </summary>
        Public Property LossLocation() As String
            Get
                Return m_LossLocation
            End Get
            Set(ByVal value As String)
                m_LossLocation = value
            End Set
        End Property
        ''' <summary>
        ''' Uses the same lazy creation as the activity properties. Reading this on a fresh instance
        ''' returns a new LegacyAddress whose strings are String.Empty, and from then on the address
        ''' is part of the serialized output.
        ''' </summary>
        Public Property LossLocationAddress() As LegacyAddress
            Get
                If m_LossLocationAddress Is Nothing Then m_LossLocationAddress = New LegacyAddress
                Return m_LossLocationAddress
            End Get
            Set(ByVal value As LegacyAddress)
                m_LossLocationAddress = value
            End Set
        End Property
        Public Property ReportedDate() As Date
            Get
                Return m_ReportedDate
            End Get
            Set(ByVal value As Date)
                m_ReportedDate = value
            End Set
        End Property
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property
        ''' <summary>
        ''' Added is only a stored value; nothing in this class sets it automatically when an
        ''' instance is created.
        ''' </summary>
        Public Property Added() As Date
            Get
                Return m_Added
            End Get
            Set(ByVal value As Date)
                m_Added = value
            End Set
        End Property
        Public Property ClaimFinancialsNum() As Integer
            Get
                Return m_ClaimFinancialsNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimFinancialsNum = value
            End Set
        End Property
        Public Property LossTimeGiven() As Boolean
            Get
                Return m_LossTimeGiven
            End Get
            Set(ByVal value As Boolean)
                m_LossTimeGiven = value
            End Set
        End Property
        Public Property OfficerBadgeNumber() As String
            Get
                Return m_OfficerBadgeNumber
            End Get
            Set(ByVal value As String)
                m_OfficerBadgeNumber = value
            End Set
        End Property
        Public Property PoliceCaseNumber() As String
            Get
                Return m_PoliceCaseNumber
            End Get
            Set(ByVal value As String)
                m_PoliceCaseNumber = value
            End Set
        End Property
        Public Property PoliceNotified() As Boolean
            Get
                Return m_PoliceNotified
            End Get
            Set(ByVal value As Boolean)
                m_PoliceNotified = value
            End Set
        End Property
        Public Property ViolationText() As String
            Get
                Return m_ViolationText
            End Get
            Set(ByVal value As String)
                m_ViolationText = value
            End Set
        End Property
        Public Property XReferenceClaimNumber() As String
            Get
                Return m_XReferenceClaimNumber
            End Get
            Set(ByVal value As String)
                m_XReferenceClaimNumber = value
            End Set
        End Property
        Public Property XReferenceClaimAdjuster() As String
            Get
                Return m_XReferenceClaimAdjuster
            End Get
            Set(ByVal value As String)
                m_XReferenceClaimAdjuster = value
            End Set
        End Property
        Public Property WaiveLossHistoryReporting() As Boolean
            Get
                Return m_WaiveLossHistoryReporting
            End Get
            Set(ByVal value As Boolean)
                m_WaiveLossHistoryReporting = value
            End Set
        End Property
        Public Property ReportedToISO() As Boolean
            Get
                Return m_ReportedToISO
            End Get
            Set(ByVal value As Boolean)
                m_ReportedToISO = value
            End Set
        End Property
        Public Property ReportedToISODate() As Date
            Get
                Return m_ReportedToISODate
            End Get
            Set(ByVal value As Date)
                m_ReportedToISODate = value
            End Set
        End Property
        Public Property SubmitToISO() As Boolean
            Get
                Return m_SubmitToISO
            End Get
            Set(ByVal value As Boolean)
                m_SubmitToISO = value
            End Set
        End Property
        Public Property PreviouslyReported() As Boolean
            Get
                Return m_PreviouslyReported
            End Get
            Set(ByVal value As Boolean)
                m_PreviouslyReported = value
            End Set
        End Property
        ''' <summary>
        ''' DestructionDate is stored as given; nothing in this class compares it with the other
        ''' dates or acts on it.
        ''' </summary>
        Public Property DestructionDate() As Date
            Get
                Return m_DestructionDate
            End Get
            Set(ByVal value As Date)
                m_DestructionDate = value
            End Set
        End Property
        Public Property SIU() As Boolean
            Get
                Return m_SIU
            End Get
            Set(ByVal value As Boolean)
                m_SIU = value
            End Set
        End Property
        Public Property PreviousLossIndicator() As Boolean
            Get
                Return m_PreviousLossIndicator
            End Get
            Set(ByVal value As Boolean)
                m_PreviousLossIndicator = value
            End Set
        End Property
        ''' <summary>
        ''' Like the other Boolean flags in this class, ProcessMedicalBill is omitted from output
        ''' while False and reads back as False when absent.
        ''' </summary>
        Public Property ProcessMedicalBill() As Boolean
            Get
                Return m_ProcessMedicalBill
            End Get
            Set(ByVal value As Boolean)
                m_ProcessMedicalBill = value
            End Set
        End Property
    End Class

#End Region

End Namespace
