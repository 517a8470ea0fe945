' Defines the numeric codes that the program shares for security, statistics, third-party data
' exchange, system email and scheduled-service control, grouped into nested namespaces under
' Enums. Each member's EnumMember value is its own number as text, so data-contract serialization
' writes "2" rather than the member name. The enums that also carry XmlType, XmlRoot and SoapType
' are written by XmlSerializer, which uses member names instead. Description and Browsable
' attributes give labels and visibility to code that reads them through reflection. Only RunFlags
' and RunValue use single-bit values that can be combined; the other enums are plain lists of
' codes.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Web.Services
Imports System.Xml.Serialization

Namespace Enums
#Region "Security Namespace"
    Namespace Security
        ''' <summary>
        ''' XmlSerializer writes this enum by member name, for example Invalid_Password, while
        ''' DataContractSerializer writes "2". Renaming a member therefore changes only the XML
        ''' form. No member is 0, so a field left at its default holds no named member, and
        ''' Enum.IsDefined returns False for it.
        ''' </summary>
        <Serializable, XmlType(Namespace:="http://www.ralrolor.com/common/enums/security"), XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/security"), SoapType(Namespace:="http://www.ralrolor.com/common/enums/security"), DataContract(Name:="LoginErrors")> Public Enum LoginErrors
            <EnumMember(Value:="1")> Invalid_UserID = 1
            <EnumMember(Value:="2")> Invalid_Password = 2
            <EnumMember(Value:="3")> Invalid_Authority = 3
            <EnumMember(Value:="4")> Invalid_Domain = 4
        End Enum
        <Serializable, DataContract(Name:="PasswordHashType")> Public Enum PasswordHashType
            ''' <summary>
            ''' Default is -1 and kept apart from NotAssigned because a new field or array element
            ''' of this type starts at 0, which is NotAssigned. Default is reached only when it is
            ''' assigned explicitly.
            ''' </summary>
            <EnumMember(Value:="-1")> [Default] = -1
            <EnumMember(Value:="0")> NotAssigned = 0
            <EnumMember(Value:="1")> MD5 = 1
            <EnumMember(Value:="2")> SHA256 = 2
            <EnumMember(Value:="3")> SHA512 = 3
        End Enum
        ''' <summary>
        ''' None is 0, so it is the value any unset field of this type holds.
        ''' </summary>
        <Serializable, DataContract(Name:="EncryptionKeyType")> Public Enum EncryptionKeyType
            <EnumMember(Value:="0")> None = 0
            <EnumMember(Value:="1")> Client = 1
            <EnumMember(Value:="2")> Policy = 2
            <EnumMember(Value:="3")> Agency = 3
            <EnumMember(Value:="4")> AdditionalInterest = 4
            <EnumMember(Value:="5")> Employee = 5
            <EnumMember(Value:="6")> BankAccount = 6
            <EnumMember(Value:="7")> InterfaceConfig = 7
        End Enum
        ''' <summary>
        ''' The explicit As Integer matches the implicit underlying type of every other enum here,
        ''' so conversions to Integer behave the same for all of them.
        ''' </summary>
        <Serializable, XmlType(Namespace:="http://www.ralrolor.com/common/enums/security"), XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/security"), SoapType(Namespace:="http://www.ralrolor.com/common/enums/security"), DataContract(Name:="UserCategory")> Public Enum UserCategory As Integer
            <EnumMember(Value:="1")> Employee = 1
            <EnumMember(Value:="2")> Client = 2
            <EnumMember(Value:="3")> Agency = 3
            <EnumMember(Value:="4")> Guest = 4
        End Enum
        <Serializable, DataContract(Name:="DataElementType")> Public Enum DataElementType
            <EnumMember(Value:="0")> NotAssigned = 0
            <EnumMember(Value:="1")> BankAccountNumber = 1
            <EnumMember(Value:="2")> CreditCardNumber = 2
            <EnumMember(Value:="3")> EftAccountNumber = 3
            <EnumMember(Value:="4")> LicenseNumber = 4
            <EnumMember(Value:="5")> TaxNumber = 5
        End Enum
        ''' <summary>
        ''' This enum sets a contract Namespace but no Name, so its contract name is the type name.
        ''' The enums that set only Name take a namespace derived from their VB namespace instead,
        ''' so moving them to another namespace changes their contract.
        ''' </summary>
        <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Enum ServerRegistrationType
            <EnumMember(Value:="0"), Description("N/A")> NA = 0
            <EnumMember(Value:="1"), Description("Schedule Runner Service")> ScheduleRunnerService = 1
        End Enum
        ''' <summary>
        ''' Member names overlap with UserMFASecretType, but the numbers do not: Text is 2 here and
        ''' 3 there, and AuthenticatorApp is 3 here and 2 there.
        ''' CType(UserMFASecurityCodeDeliveryType.Text, UserMFASecretType) therefore yields
        ''' AuthenticatorApp, so converting between the two has to go by name.
        ''' </summary>
        <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Enum UserMFASecurityCodeDeliveryType
            <EnumMember(Value:="0"), Description("N/A")> NA = 0
            <EnumMember(Value:="1")> Email = 1
            <EnumMember(Value:="2")> Text = 2
            <EnumMember(Value:="3"), Description("Authenticator App")> AuthenticatorApp = 3
        End Enum
        ''' <summary>
        ''' Values 2 and 3 are swapped relative to the delivery-type enum above. Its Description
        ''' labels also differ, so "Text (SMS)" appears only here.
        ''' </summary>
        <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Enum UserMFASecretType
            <EnumMember(Value:="0"), Description("N/A")> NA = 0
            <EnumMember(Value:="1")> Email = 1
            <EnumMember(Value:="2"), Description("Authenticator App")> AuthenticatorApp = 2
            <EnumMember(Value:="3"), Description("Text (SMS)")> Text = 3
        End Enum
    End Namespace
#End Region

#Region "Statistics Namespace"
    Namespace Statistics
        ''' <summary>
        ''' NA is 0, so an unset master type reads as NA rather than as Premium or Claims.
        ''' </summary>
        <Serializable> <DataContract(Name:="StatisticsMasterType")> Public Enum StatisticsMasterType
            <EnumMember(Value:="0")> NA = 0
            <EnumMember(Value:="1")> Premium = 1
            <EnumMember(Value:="2")> Claims = 2
        End Enum
    End Namespace
#End Region

#Region "ThirdParty Namespace"
    Namespace ThirdParty
        ''' <summary>
        ''' The DataContract Name, not the VB type name, is what serialized data carries. The type
        ''' can be renamed without effect, but changing the Name string stops existing data from
        ''' matching.
        ''' </summary>
        <Serializable> <DataContract(Name:="ThidPartyEnvironmentType")> Public Enum EnvironmentType
            ''' <summary>
            ''' Browsable(False) marks the placeholder for code that honours BrowsableAttribute, so
            ''' that code can leave it out of choice lists.
            ''' </summary>
            <EnumMember(Value:="0"), Browsable(False)> NA = 0
            <EnumMember(Value:="1")> Test = 1
            <EnumMember(Value:="2")> Production = 2
            <EnumMember(Value:="3")> Support = 3
        End Enum
        ''' <summary>
        ''' Numbers run from 1 to 30 and then jump to 36, 38, 39, 42 and 45. A loop over the
        ''' integers 1 to 45 therefore meets undefined values, whereas Enum.GetValues returns only
        ''' the 36 defined members, NotAssigned included.
        ''' </summary>
        <Serializable> <DataContract(Name:="ThirdPartySource")> Public Enum ThirdPartySource
            <EnumMember(Value:="0"), Browsable(False)> NotAssigned = 0
            <EnumMember(Value:="1")> ChoicePoint = 1
            <EnumMember(Value:="2")> EARS = 2
            <EnumMember(Value:="3")> IIX = 3
            <EnumMember(Value:="4")> DHI = 4
            <EnumMember(Value:="5")> Metropolitan = 5
            <EnumMember(Value:="6")> CCC = 6
            <EnumMember(Value:="7")> Explore = 7
            <EnumMember(Value:="8")> TransUnion = 8
            <EnumMember(Value:="9")> ISO = 9
            <EnumMember(Value:="10")> Copart = 10
            <EnumMember(Value:="11")> PitneyBowes = 11
            <EnumMember(Value:="12")> Mitchell = 12
            <EnumMember(Value:="13")> Netsuite = 13
            <EnumMember(Value:="14")> EagleEye = 14
            <EnumMember(Value:="15")> CoreLogic = 15
            <EnumMember(Value:="16")> Experian = 16
            <EnumMember(Value:="17")> LexisNexis = 17
            <EnumMember(Value:="18")> ACD = 18
            <EnumMember(Value:="19")> INBMV = 19
            <EnumMember(Value:="20")> BinTech = 20
            <EnumMember(Value:="21")> SambaSafety = 21
            <EnumMember(Value:="22")> InsuranceRiskServices = 22
            <EnumMember(Value:="23")> MunichRE = 23
            <EnumMember(Value:="24")> IAA = 24
            <EnumMember(Value:="25")> NationalRiskServices = 25
            <EnumMember(Value:="26")> TigerRisk = 26
            <EnumMember(Value:="27")> CarfaxTBC = 27
            <EnumMember(Value:="28")> Xactware = 28
            <EnumMember(Value:="29")> RedMountain = 29
            <EnumMember(Value:="30")> MelissaData = 30
            <EnumMember(Value:="36")> VINtelligence = 36
            <EnumMember(Value:="38")> ClaimsPayV3 = 38
            <EnumMember(Value:="39")> DreamPayments = 39
            <EnumMember(Value:="42")> FiservDDP = 42
            <EnumMember(Value:="45")> IVANS = 45
        End Enum
        ''' <summary>
        ''' Only two members exist, so 18 is the sole non-zero code; any other number converts to an
        ''' unnamed value.
        ''' </summary>
        <Serializable> <DataContract(Name:="ThirdPartySourceType")> Public Enum ThirdPartySourceType
            <EnumMember(Value:="0")> NA = 0
            <EnumMember(Value:="18")> ALI = 18
        End Enum
        ''' <summary>
        ''' Codes 0 to 13 are contiguous, then jump to 29, 35, 36 and 75. Because the serialized
        ''' form is the number, renumbering a member changes the meaning of data already written, so
        ''' a new member needs an unused number.
        ''' </summary>
        <Serializable> <DataContract(Name:="ThirdPartyStatus")> Public Enum ThirdPartyStatus
            <EnumMember(Value:="0")> None = 0
            <EnumMember(Value:="1")> Queued = 1
            <EnumMember(Value:="2")> Sent = 2
            <EnumMember(Value:="3")> Completed = 3
            <EnumMember(Value:="4")> Deleted = 4
            <EnumMember(Value:="5")> Manual = 5
            <EnumMember(Value:="6")> Inactive = 6
            <EnumMember(Value:="7")> CopyForward = 7
            <EnumMember(Value:="8")> NCFBatchError = 8
            <EnumMember(Value:="9")> NCFBatchQueued = 9
            <EnumMember(Value:="10")> Failed = 10
            <EnumMember(Value:="11")> ALISent = 11
            <EnumMember(Value:="12")> ALIComplete = 12
            <EnumMember(Value:="13")> ALIError = 13
            <EnumMember(Value:="29")> EligibleForAACS = 29
            <EnumMember(Value:="35")> Completed_CoreLogic = 35
            <EnumMember(Value:="36")> Error_CoreLogic = 36
            <EnumMember(Value:="75")> CarfaxCompleted = 75
        End Enum
        ''' <summary>
        ''' Each Description repeats the member name except NA, whose label is "N/A". The label text
        ''' is what reflection-based display code sees.
        ''' </summary>
        <Serializable> <DataContract(Name:="InsightCoverageCodeType")> Public Enum InsightCoverageCodeType
            <EnumMember(Value:="0"), Description("N/A")> NA = 0
            <EnumMember(Value:="1"), Description("BI")> BI = 1
            <EnumMember(Value:="2"), Description("COLL")> COLL = 2
            <EnumMember(Value:="3"), Description("COMP")> COMP = 3
            <EnumMember(Value:="4"), Description("MED")> MED = 4
            <EnumMember(Value:="5"), Description("PD")> PD = 5
            <EnumMember(Value:="6"), Description("PIP")> PIP = 6
            <EnumMember(Value:="7"), Description("CSL")> CSL = 7
        End Enum
        ''' <summary>
        ''' None is 0, so a status that was never set reads as None rather than Reported.
        ''' </summary>
        <Serializable> <DataContract(Name:="SAQStatusType")> Public Enum SAQStatusType
            <EnumMember(Value:="0")> None = 0
            <EnumMember(Value:="1")> Reported = 1
            <EnumMember(Value:="2")> Imported = 2
            <EnumMember(Value:="3")> Rejected = 3
        End Enum
        ''' <summary>
        ''' No member is 0, so the default value of a field of this type is unnamed.
        ''' </summary>
        <Serializable> <DataContract(Name:="ThirdPartyInterfaceType")> Public Enum ThirdPartyInterfaceType
            <EnumMember(Value:="1")> Text = 1
            <EnumMember(Value:="2")> Email = 2
        End Enum
        ''' <summary>
        ''' This enum has a single member numbered 1. The default 0 is again unnamed.
        ''' </summary>
        <Serializable> <DataContract(Name:="ThirdPartyInterfaceTypeConfig")> Public Enum ThirdPartyInterfaceTypeConfig
            <EnumMember(Value:="1")> CallFireTexting = 1
        End Enum
        ''' <summary>
        ''' Numbering starts at 1, so a default 0 is not a trigger in this list. The numbers follow
        ''' declaration order and carry no ranking.
        ''' </summary>
        <Serializable> <DataContract(Name:="ThirdPartyTriggerOrderType")> Public Enum ThirdPartyTriggerOrderType
            <EnumMember(Value:="1")> Renewal = 1
            <EnumMember(Value:="2")> WebNavigation = 2
            <EnumMember(Value:="3")> ApplyEndorsement = 3
            <EnumMember(Value:="4")> ComparativeRating = 4
            <EnumMember(Value:="5")> EndOfPeriod = 5
            <EnumMember(Value:="6")> Rating = 6
        End Enum
        Namespace ACD
            ''' <summary>
            ''' Claim types start at 1 with no zero member, so Enum.IsDefined rejects a default
            ''' value.
            ''' </summary>
            <Serializable> <DataContract(Name:="ACDClaimType")> Public Enum ACDClaimType
                <EnumMember(Value:="1")> StandardAppraisal = 1
                <EnumMember(Value:="2")> PhotosOnly = 2
                <EnumMember(Value:="3")> DeskReview = 3
                <EnumMember(Value:="4")> DiminishedValue = 4
                <EnumMember(Value:="5")> SceneInvestigation = 5
                <EnumMember(Value:="6")> ColdCall = 6
                <EnumMember(Value:="7")> ACDSelfie = 7
                <EnumMember(Value:="8")> ClientSelfie = 8
            End Enum
        End Namespace
    End Namespace
#End Region

#Region "Stats Engine Namespace"
    Namespace Stats
        ''' <summary>
        ''' Standard is 0, so an unset field reads as Standard rather than as a separate
        ''' not-assigned value. The contract Name begins in lower case, and contract names are
        ''' matched case-sensitively.
        ''' </summary>
        <Serializable> <DataContract(Name:="statsBusinessType")> Public Enum StatsBusinessType
            <EnumMember(Value:="0")> Standard = 0
            <EnumMember(Value:="1")> NonStandard = 1
            <EnumMember(Value:="2")> ExcessofManual = 2
            <EnumMember(Value:="3")> ResidualMarket = 3
            <EnumMember(Value:="4")> [Preferred] = 4
            <EnumMember(Value:="5")> StandardRiskNotWrittenInPool = 5
            <EnumMember(Value:="6")> StandardRiskWrittenInPool = 6
            <EnumMember(Value:="7")> SubStandardRiskNotWrittenInPool = 7
            <EnumMember(Value:="8")> SubStandardRiskWrittenInPool = 8
            <EnumMember(Value:="9")> ServicingCarrier = 9
        End Enum
        ''' <summary>
        ''' UNASSIGNED is 0 and is the default, so code that needs a real line of business has to
        ''' test against it.
        ''' </summary>
        <Serializable> <DataContract(Name:="statsLobCategory")> Public Enum StatsLobCategory
            <EnumMember(Value:="0")> UNASSIGNED = 0
            <EnumMember(Value:="1")> PersonalAuto = 1
            <EnumMember(Value:="2")> OtherThanAutoPersonalLines = 2
            <EnumMember(Value:="3")> AssignedRiskAuto = 3
            <EnumMember(Value:="4")> CommercialBOP = 4
            <EnumMember(Value:="5")> CommercialGeneralLiability = 5
            <EnumMember(Value:="6")> CommercialInlandMarine = 6
            <EnumMember(Value:="7")> CommercialAutoTruck = 7
            <EnumMember(Value:="8")> CommercialPackage = 8
        End Enum
        ''' <summary>
        ''' NA is 0 and is the default, so an unset bureau is NA.
        ''' </summary>
        <Serializable> <DataContract(Name:="StatsBureau")> Public Enum StatsBureau
            <EnumMember(Value:="0")> NA = 0
            <EnumMember(Value:="1")> ISO = 1
            <EnumMember(Value:="2")> AAIS = 2
            <EnumMember(Value:="3")> NISS = 3
            <EnumMember(Value:="4")> NAIC = 4
        End Enum
        ''' <summary>
        ''' Plan codes are 0, 1, 5, 8 and 9, with gaps, so a plan cannot be derived by counting
        ''' members.
        ''' </summary>
        <Serializable> <DataContract(Name:="StatPlan")> Public Enum StatPlan
            <EnumMember(Value:="0")> NA = 0
            <EnumMember(Value:="1")> PersonalAutoMandatory = 1
            <EnumMember(Value:="5")> OtherThanAutoMandatory = 5
            <EnumMember(Value:="8")> PersonalAutoMinimum = 8
            <EnumMember(Value:="9")> PersonalAutoExpanded = 9
        End Enum
        ''' <summary>
        ''' LOB is the only member and is 0, so every field of this type, set or not, holds LOB.
        ''' </summary>
        <Serializable> <DataContract(Name:="StatsLoadComboLoadOrder")> Public Enum StatsLoadComboLoadOrder
            <EnumMember(Value:="0")> LOB = 0
        End Enum
    End Namespace
#End Region

#Region "SystemEmail Namespace"
    Namespace SystemEmail
        ''' <summary>
        ''' The contract Name is SystemEmailAddressType, while the VB name is AddressType.
        ''' Serialized data uses the former.
        ''' </summary>
        <Serializable> <DataContract(Name:="SystemEmailAddressType")> Public Enum AddressType
            <EnumMember(Value:="0"), Browsable(False)> NA = 0
            <EnumMember(Value:="1")> From = 1
            ''' <summary>
            ''' The brackets escape the VB keyword To; the member name itself is To.
            ''' </summary>
            <EnumMember(Value:="2")> [To] = 2
            <EnumMember(Value:="3")> CC = 3
            <EnumMember(Value:="4")> BCC = 4
            <EnumMember(Value:="5")> [Reply] = 5
        End Enum
        ''' <summary>
        ''' Normal is 0 so that it is the default, which puts it below Low. Sorting or comparing by
        ''' number therefore gives Normal, Low, High, which is not the order of urgency.
        ''' </summary>
        <Serializable> <DataContract(Name:="PriorityType")> Public Enum PriorityType
            <EnumMember(Value:="0")> Normal = 0
            <EnumMember(Value:="1")> Low = 1
            <EnumMember(Value:="2")> High = 2
        End Enum
        <Serializable> <DataContract(Name:="ServerType")> Public Enum ServerType
            ''' <summary>
            ''' The NA placeholder carries a "N/A" label and is hidden from code that honours
            ''' Browsable.
            ''' </summary>
            <EnumMember(Value:="0"), Description("N/A"), Browsable(False)> NA = 0
            <EnumMember(Value:="1"), Description("Exchange")> Exchange = 1
            <EnumMember(Value:="2"), Description("Microsoft Graph")> MicrosoftGraph = 2
        End Enum
        ''' <summary>
        ''' The values are sequential, not bits. 1 Or 2 gives 3, which is
        ''' IncludeSystemCaptionInSubject, so one value holds exactly one option.
        ''' </summary>
        <Serializable> <DataContract(Name:="OptionType")> Public Enum OptionType
            <EnumMember(Value:="0"), Description("N/A"), Browsable(False)> NA = 0
            <EnumMember(Value:="1"), Description("Send Email Per Process")> SendEmailPerProcess = 1
            <EnumMember(Value:="2"), Description("Only Notify on Failure")> OnlyNotifyOnFailure = 2
            <EnumMember(Value:="3"), Description("Include system caption in the subject")> IncludeSystemCaptionInSubject = 3
            <EnumMember(Value:="4"), Description("Exclude Diary Items")> ExcludeDiaryItems = 4
            <EnumMember(Value:="5"), Description("CC Agency Business Email for Agency User Emails")> CCAgencyBusinessEmailForAgencyUserEmails = 5
        End Enum
        ''' <summary>
        ''' Reflection-based display shows the Description text, and for 12 and 14 it reads "System
        ''' Email ..." although the member names begin with Automatic. Members 20 to 24 carry no
        ''' Description.
        ''' </summary>
        <Serializable> <DataContract(Name:="SystemEmailType")> Public Enum SystemEmailType
            <EnumMember(Value:="0"), Browsable(False)> NA = 0
            <EnumMember(Value:="1"), Description("End of Period")> EndOfPeriod = 1
            <EnumMember(Value:="2")> Claims = 2
            <EnumMember(Value:="3")> Policy = 3
            <EnumMember(Value:="4"), Description("Queued Policy Export")> QueuedPolicyExport = 4
            <EnumMember(Value:="5"), Description("Error Log Upload")> ErrorLogUpload = 5
            <EnumMember(Value:="6"), Description("Schedule Runner Job")> ScheduleRunnerJob = 6
            <EnumMember(Value:="7"), Description("DHI Alert")> DHIAlert = 7
            <EnumMember(Value:="8"), Description("Policy Task Transfer")> PolicyTaskTransfer = 8
            <EnumMember(Value:="9"), Description("Forgot Login or Password")> ForgotLoginOrPassword = 9
            <EnumMember(Value:="10"), Description("Portal Merchandise Order")> PortalMerchandiseOrder = 10
            <EnumMember(Value:="11"), Description("Portal Supply Order")> PortalSupplyOrder = 11
            <EnumMember(Value:="12"), Description("System Email Attachment")> AutomaticEmailAttachment = 12
            <EnumMember(Value:="13"), Description("Agency Producer License")> AgencyProducerLicense = 13
            <EnumMember(Value:="14"), Description("System Email without Attachment")> AutomaticEmailNoAttachment = 14
            <EnumMember(Value:="15"), Description("Check Reconciliation")> CheckReconciliation = 15
            <EnumMember(Value:="16"), Description("SambaSafety Alert")> SambaSafetyAlert = 16
            <EnumMember(Value:="17"), Description("Agent Transaction Email")> AgentTransactionEmail = 17
            <EnumMember(Value:="18"), Description("Agent Change Password Confirmation")> AgentChangePasswordConfirmation = 18
            <EnumMember(Value:="19"), Description("Multi-factor Authentication")> MultifactorAuthentication = 19
            <EnumMember(Value:="20")> ChangeSponsor = 20
            <EnumMember(Value:="21")> ChangeVendorAccount = 21
            <EnumMember(Value:="22")> ChangeVendorConnection = 22
            <EnumMember(Value:="23")> ThirdPartyDownloadBatchFailureAlert = 23
            <EnumMember(Value:="24")> ThirdPartyDownloadConnectorNeedsPassword = 24
        End Enum
    End Namespace
#End Region

#Region "ServiceController Namespace"
    Namespace ServiceController
        ''' <summary>
        ''' Each member is a distinct bit from 1 to 128, so states combine with Or and are tested
        ''' with And. For example, Running Or Linked is 33, and 33 And Linked is 32, which is
        ''' non-zero. No Flags attribute is present, so ToString on 33 returns "33" rather than
        ''' member names, and no member stands for an empty set.
        ''' </summary>
        <Serializable, XmlType(Namespace:="http://www.ralrolor.com/common/enums/serviceController"), XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/serviceController"), SoapType(Namespace:="http://www.ralrolor.com/common/enums/serviceController"), DataContract(Name:="RunFlags")> Public Enum RunFlags
            <EnumMember(Value:="1")> Running = 1
            <EnumMember(Value:="2")> Scheduled = 2
            <EnumMember(Value:="4")> Paused = 4
            <EnumMember(Value:="8")> Failed = 8
            <EnumMember(Value:="16")> Finished = 16
            <EnumMember(Value:="32")> Linked = 32
            <EnumMember(Value:="64")> PauseLink = 64
            <EnumMember(Value:="128")> NotRun = 128
        End Enum
        ''' <summary>
        ''' Icons are numbered 1 to 9 in sequence rather than by bit, and the list adds Unknown and
        ''' LinkBroken, which RunFlags lacks. Casting a RunFlags value across goes wrong: Failed is
        ''' 8 in RunFlags, but 8 here is LinkBroken, and only Paused happens to share 4.
        ''' </summary>
        <Serializable, XmlType(Namespace:="http://www.ralrolor.com/common/enums/serviceController"), XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/serviceController"), SoapType(Namespace:="http://www.ralrolor.com/common/enums/serviceController"), DataContract(Name:="RunIcon")> Public Enum RunIcon
            <EnumMember(Value:="1")> Unknown = 1
            <EnumMember(Value:="2")> Running = 2
            <EnumMember(Value:="3")> Scheduled = 3
            <EnumMember(Value:="4")> Paused = 4
            <EnumMember(Value:="5")> Failed = 5
            <EnumMember(Value:="6")> Finished = 6
            <EnumMember(Value:="7")> Linked = 7
            <EnumMember(Value:="8")> LinkBroken = 8
            <EnumMember(Value:="9")> NotRun = 9
        End Enum
        ''' <summary>
        ''' Every non-zero member is a single bit, and 1 is unused. A day's value is 2 raised to one
        ''' more than its System.DayOfWeek number: Wednesday is day 3, and 2^4 is 16. Monday Or
        ''' Friday gives 68, and 68 And Friday gives 64.
        ''' </summary>
        <Serializable, XmlType(Namespace:="http://www.ralrolor.com/common/enums/serviceController"), XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/serviceController"), SoapType(Namespace:="http://www.ralrolor.com/common/enums/serviceController"), DataContract(Name:="RunValue")> Public Enum RunValue
            <EnumMember(Value:="0")> NA = 0
            <EnumMember(Value:="2")> Sunday = 2
            <EnumMember(Value:="4")> Monday = 4
            <EnumMember(Value:="8")> Tuesday = 8
            <EnumMember(Value:="16")> Wednesday = 16
            <EnumMember(Value:="32")> Thursday = 32
            <EnumMember(Value:="64")> Friday = 64
            <EnumMember(Value:="128")> Saturday = 128
            ''' <summary>
            ''' The frequency and mode bits from 256 upward do not overlap the day bits, so a
            ''' frequency and a set of days fit together in one Integer.
            ''' </summary>
            <EnumMember(Value:="256")> Once = 256
            <EnumMember(Value:="512")> Weekly = 512
            <EnumMember(Value:="1024")> Monthly = 1024
            <EnumMember(Value:="2048")> Linked = 2048
            <EnumMember(Value:="4096")> PerMinute = 4096
            <EnumMember(Value:="8192")> AdvancedSchedule = 8192
            <EnumMember(Value:="16384")> EOM = 16384
            ''' <summary>
            ''' 32768 is the highest bit. Every member Or'ed together gives 65534, which is still
            ''' within Integer range.
            ''' </summary>
            <EnumMember(Value:="32768")> EOY = 32768
        End Enum
    End Namespace
#End Region
End Namespace
