' Declares RuleType, a Serializable data-contract set of integer codes running from Unassigned at
' -1 through InsMenu_Admin_TransportImport at 127. Only Unassigned has an explicit value, so every
' other member's number is the previous one plus one and depends only on its position in the list.
' Each EnumMember Value string repeats that position as text, and data contract serialization
' writes and reads that string rather than the member name. The integer and the string agree only
' while members keep their order and each new one is appended with the next number.
Namespace Enums.AccessRules
''' <summary> RuleType - these values aren't actually
''' access rules - they are interface controls to toggle things on and off.</summary>
<Serializable(), Runtime.Serialization.DataContract(Name:="RuleType")>
Public Enum RuleType
    ''' <summary>
    ''' Unassigned is -1, so the zero held by a new or uninitialized RuleType is None, not
    ''' Unassigned; a variable reads as Unassigned only after -1 is assigned to it.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="-1")> Unassigned = -1
    ''' <summary>
    ''' None takes 0 implicitly, one past Unassigned, and its string "0" matches that.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="0")> None
    ''' <summary>
    ''' Numbering by position starts here. This member is 1 and the next is 2; for example,
    ''' InsMenu_Claims_ClaimsInquiry, nine members on, is 10 and its string says "10". Inserting a
    ''' member above any entry shifts every integer below it by one but leaves their strings
    ''' unchanged, so stored integers and serialized strings would then name different members.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="1")> InsMenu_Billing_AgencyActivity
    <Runtime.Serialization.EnumMember(Value:="2")> InsMenu_Billing_AgencyBillActivity
    <Runtime.Serialization.EnumMember(Value:="3")> InsMenu_Billing_AgencyPayments
    <Runtime.Serialization.EnumMember(Value:="4")> InsMenu_Billing_BatchWaive
    <Runtime.Serialization.EnumMember(Value:="5")> InsMenu_Billing_BillingMenu
    <Runtime.Serialization.EnumMember(Value:="6")> InsMenu_Billing_LoadBilling
    <Runtime.Serialization.EnumMember(Value:="7")> InsMenu_Billing_PolicyPayments
    <Runtime.Serialization.EnumMember(Value:="8")> InsMenu_Billing_SuspenseAccount
    <Runtime.Serialization.EnumMember(Value:="9")> InsMenu_Billing_ViewAgencyReceipts
    <Runtime.Serialization.EnumMember(Value:="10")> InsMenu_Claims_ClaimsInquiry
    <Runtime.Serialization.EnumMember(Value:="11")> InsMenu_Claims_ClaimsLaunchClaimDetail
    <Runtime.Serialization.EnumMember(Value:="12")> InsMenu_Claims_ClaimsMenu
    <Runtime.Serialization.EnumMember(Value:="13")> InsMenu_Claims_ClaimsOccurranceUpdate
    <Runtime.Serialization.EnumMember(Value:="14")> InsMenu_Claims_GenerateDCPolicyXML
    <Runtime.Serialization.EnumMember(Value:="15")> InsMenu_Claims_LoadPendingClaim
    <Runtime.Serialization.EnumMember(Value:="16")> InsMenu_Claims_NewClaim
    <Runtime.Serialization.EnumMember(Value:="17")> InsMenu_Policy_AdvancedLookup
    <Runtime.Serialization.EnumMember(Value:="18")> InsMenu_Policy_ClientSearch
    <Runtime.Serialization.EnumMember(Value:="19")> InsMenu_Policy_FullQuote
    <Runtime.Serialization.EnumMember(Value:="20")> InsMenu_Policy_GeneratePolicyXML
    <Runtime.Serialization.EnumMember(Value:="21")> InsMenu_Policy_HelpFile
    <Runtime.Serialization.EnumMember(Value:="22")> InsMenu_Policy_MakeModelLookup
    <Runtime.Serialization.EnumMember(Value:="23")> InsMenu_Policy_ModifyCoverageDefaultPlans
    <Runtime.Serialization.EnumMember(Value:="24")> InsMenu_Policy_NewClient
    <Runtime.Serialization.EnumMember(Value:="25")> InsMenu_Policy_NewPolicy
    <Runtime.Serialization.EnumMember(Value:="26")> InsMenu_Policy_PolicyMenu
    <Runtime.Serialization.EnumMember(Value:="27")> InsMenu_Policy_PolicySearch
    <Runtime.Serialization.EnumMember(Value:="28")> InsMenu_Policy_QueuePolicyForExport
    <Runtime.Serialization.EnumMember(Value:="29")> InsMenu_Policy_QuickQuote
    <Runtime.Serialization.EnumMember(Value:="30")> InsMenu_Policy_QuoteSearch
    <Runtime.Serialization.EnumMember(Value:="31")> InsMenu_Policy_RecordsOnlyPolicy
    <Runtime.Serialization.EnumMember(Value:="32")> InsMenu_Policy_SubmitTransaction
    <Runtime.Serialization.EnumMember(Value:="33")> InsMenu_User_AddDiaryItem
    <Runtime.Serialization.EnumMember(Value:="34")> InsMenu_User_Admin
    <Runtime.Serialization.EnumMember(Value:="35")> InsMenu_User_ChangeSystemDate
    <Runtime.Serialization.EnumMember(Value:="36")> InsMenu_User_ClearWorkflowCache
    <Runtime.Serialization.EnumMember(Value:="37")> InsMenu_User_Configuration
    <Runtime.Serialization.EnumMember(Value:="38")> InsMenu_User_LoadPolicy
    <Runtime.Serialization.EnumMember(Value:="39")> InsMenu_User_MenuConfiguration
    <Runtime.Serialization.EnumMember(Value:="40")> InsMenu_User_OpenTasks
    <Runtime.Serialization.EnumMember(Value:="41")> InsMenu_User_PortalSetup
    <Runtime.Serialization.EnumMember(Value:="42")> InsMenu_User_Reports
    <Runtime.Serialization.EnumMember(Value:="43")> InsMenu_User_SalesCenter
    <Runtime.Serialization.EnumMember(Value:="44")> InsMenu_User_TaskList
    <Runtime.Serialization.EnumMember(Value:="45")> InsMenu_User_WorkflowConfiguration
    <Runtime.Serialization.EnumMember(Value:="46")> InsMenu_User_AgencyDocumentLibraryManagement
    <Runtime.Serialization.EnumMember(Value:="47")> InsMenu_User_IsAgencyAdminUser
    <Runtime.Serialization.EnumMember(Value:="48")> InsMenu_User_CompanyConfiguration
    <Runtime.Serialization.EnumMember(Value:="49")> InsMenu_AgencyPortalConfigAuth_ManageAgencyUsers
    <Runtime.Serialization.EnumMember(Value:="50")> InsMenu_AgencyPortalConfigAuth_AgencyPortalReports
    <Runtime.Serialization.EnumMember(Value:="51")> InsMenu_AgencyPortalConfigAuth_AgencyPortalFinancialReports
    ''' <summary>
    ''' Names switch to the QuickLinks_ prefix here at 52, but the numbering just continues from the
    ''' previous member; a prefix has no effect on any value.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="52")> QuickLinks_Policy_ViewAttachements
    <Runtime.Serialization.EnumMember(Value:="53")> QuickLinks_Policy_ViewAudit
    <Runtime.Serialization.EnumMember(Value:="54")> QuickLinks_Policy_ViewBilling
    <Runtime.Serialization.EnumMember(Value:="55")> QuickLinks_Policy_ViewBillingPreview
    <Runtime.Serialization.EnumMember(Value:="56")> QuickLinks_Policy_ViewClaims
    <Runtime.Serialization.EnumMember(Value:="57")> QuickLinks_Policy_ViewForms
    <Runtime.Serialization.EnumMember(Value:="58")> QuickLinks_Policy_ViewFutureEvents
    <Runtime.Serialization.EnumMember(Value:="59")> QuickLinks_Policy_ViewInspections
    <Runtime.Serialization.EnumMember(Value:="60")> QuickLinks_Policy_ViewNotes
    <Runtime.Serialization.EnumMember(Value:="61")> QuickLinks_Policy_ViewPolicySummaryOfChanges
    <Runtime.Serialization.EnumMember(Value:="62")> QuickLinks_Policy_ViewPrintHistory
    <Runtime.Serialization.EnumMember(Value:="63")> QuickLinks_Policy_ViewRenewalUnderwriting
    <Runtime.Serialization.EnumMember(Value:="64")> QuickLinks_Policy_ViewSummaryOfChanges
    <Runtime.Serialization.EnumMember(Value:="65")> QuickLinks_Policy_ViewTasks
    <Runtime.Serialization.EnumMember(Value:="66")> QuickLinks_Policy_ViewRuleExceptions
    <Runtime.Serialization.EnumMember(Value:="67")> QuickLinks_Policy_ViewESignature
    ''' <summary>
    ''' QuickLookup_ members take 68 to 70, again only by position.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="68")> QuickLookup_Billing_QuickBillingLookup
    <Runtime.Serialization.EnumMember(Value:="69")> QuickLookup_Claims_QuickClaimsLookup
    <Runtime.Serialization.EnumMember(Value:="70")> QuickLookup_Policy_QuickPolicyLookup
    ''' <summary>
    ''' InsMenu_ names resume at 71 after the QuickLookup_ block, so members sharing a prefix are
    ''' not contiguous. Code that picks members by value range instead of by name would get mixed
    ''' prefixes.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="71")> InsMenu_User_CheckForComposerUpdates
    <Runtime.Serialization.EnumMember(Value:="72")> InsMenu_User_RuleManagement
    <Runtime.Serialization.EnumMember(Value:="73")> InsMenu_User_EndOfPeriod
    <Runtime.Serialization.EnumMember(Value:="74")> InsMenu_User_Renewals
    <Runtime.Serialization.EnumMember(Value:="75")> InsMenu_User_DiamondAdministration
    <Runtime.Serialization.EnumMember(Value:="76")> InsMenu_User_AgencySetup
    <Runtime.Serialization.EnumMember(Value:="77")> InsMenu_User_ViewAIList
    <Runtime.Serialization.EnumMember(Value:="78")> InsMenu_User_UserSetup
    <Runtime.Serialization.EnumMember(Value:="79")> InsMenu_User_EmployeeSetup
    <Runtime.Serialization.EnumMember(Value:="80")> InsMenu_User_ProcessGL
    <Runtime.Serialization.EnumMember(Value:="81")> InsMenu_FileManager_Access
    <Runtime.Serialization.EnumMember(Value:="82")> InsMenu_User_CancellationExtension
    <Runtime.Serialization.EnumMember(Value:="83")> QuickLinks_Policy_ViewESignOnIssuedPolicy
    <Runtime.Serialization.EnumMember(Value:="84")> InsMenu_Claims_BulkClaimReassignment

    ''' <summary>
    ''' The blank line above has no effect on numbering; this member follows 84 and is 85.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="85")> InsMenu_User_AccessSystemSettingsEditor
    <Runtime.Serialization.EnumMember(Value:="86")> InsMenu_User_ProductExtensions
    <Runtime.Serialization.EnumMember(Value:="87")> InsMenu_User_EditAgencyEFTInformation
    <Runtime.Serialization.EnumMember(Value:="88")> Detail_Policy_ViewGaragingAddress
    <Runtime.Serialization.EnumMember(Value:="89")> InsMenu_Claims_CloseClaimTaskTypes
    <Runtime.Serialization.EnumMember(Value:="90")> Detail_Policy_NewVehicle
    <Runtime.Serialization.EnumMember(Value:="91")> Detail_Policy_NewDriver
    <Runtime.Serialization.EnumMember(Value:="92")> InsMenu_User_AgencyInformationImport
    <Runtime.Serialization.EnumMember(Value:="93")> InsMenu_Admin_ProcessChecks
    <Runtime.Serialization.EnumMember(Value:="94")> InsMenu_Admin_EditWorkflowTypes
    <Runtime.Serialization.EnumMember(Value:="95")> InsMenu_Admin_ViewAgencyForms
    <Runtime.Serialization.EnumMember(Value:="96")> InsMenu_Admin_EditEmailTemplates
    <Runtime.Serialization.EnumMember(Value:="97")> InsMenu_User_Reports_Exago
    ''' <summary>
    ''' The three members whose names extend InsMenu_User_Reports sit at 97 to 99, while
    ''' InsMenu_User_Reports itself is 42; their values are not derived from it.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="98")> InsMenu_User_Reports_Exago_HomePage
    <Runtime.Serialization.EnumMember(Value:="99")> InsMenu_User_Reports_Exago_AdminPage
    <Runtime.Serialization.EnumMember(Value:="100")> InsMenu_Admin_PolicyFirstWrittenDate
    <Runtime.Serialization.EnumMember(Value:="101")> InsMenu_ImplementationCriteria
    <Runtime.Serialization.EnumMember(Value:="102")> InsMenu_Admin_SecurityGroupSetup
    <Runtime.Serialization.EnumMember(Value:="103")> InsMenu_User_Statistics
    <Runtime.Serialization.EnumMember(Value:="104")> InsMenu_User_StatisticsGenerate
    <Runtime.Serialization.EnumMember(Value:="105")> InsMenu_Claims_ImportTransactions
    <Runtime.Serialization.EnumMember(Value:="106")> InsMenu_Admin_ShowFraudPreventionEntityList
    <Runtime.Serialization.EnumMember(Value:="107")> InsMenu_Claims_ClaimContributionFile
    <Runtime.Serialization.EnumMember(Value:="108")> InsMenu_Admin_ViewSambaSafetyPassword
    <Runtime.Serialization.EnumMember(Value:="109")> InsMenu_Admin_VoidChecks
    <Runtime.Serialization.EnumMember(Value:="110")> InsMenu_Admin_SystemAuditLogs
    ''' <summary>
    ''' SystemSettingBoolOrAuthority and InterfaceTypeEnabled have no InsMenu_, QuickLinks_ or
    ''' Detail_ prefix, yet they are numbered in the same sequence, at 111 and 121.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="111")> SystemSettingBoolOrAuthority
    <Runtime.Serialization.EnumMember(Value:="112")> InsMenu_Admin_ClearChecks
    <Runtime.Serialization.EnumMember(Value:="113")> InsMenu_Admin_ClearedCheckImport
    <Runtime.Serialization.EnumMember(Value:="114")> InsMenu_Admin_PositivePayException
    ''' <summary>
    ''' Detail_ members are spread out at 88, 90, 91, 115 and 122 rather than grouped.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="115")> Detail_Policy_HideForAgencyGroup
    <Runtime.Serialization.EnumMember(Value:="116")> InsMenu_User_HolidaySetup
    <Runtime.Serialization.EnumMember(Value:="117")> InsMenu_User_DashboardAdmin
    ''' <summary>
    ''' InsMenu_Claim_ClaimSearch at 118 uses the singular Claim, unlike the InsMenu_Claims_
    ''' members, so code that matches members by the InsMenu_Claims_ name prefix would not include
    ''' it.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="118")> InsMenu_Claim_ClaimSearch
    <Runtime.Serialization.EnumMember(Value:="119")> QuickLinks_Policy_EsignComplete
    <Runtime.Serialization.EnumMember(Value:="120")> QuickLinks_Policy_EsignPending
    <Runtime.Serialization.EnumMember(Value:="121")> InterfaceTypeEnabled
    <Runtime.Serialization.EnumMember(Value:="122")> Detail_Policy_GenericViewTab
    ''' <summary>
    ''' Claims_LossNotice_ members sit at 123 and 124, between Detail_ and InsMenu_ entries.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="123")> Claims_LossNotice_View_Umbrella_Auto
    <Runtime.Serialization.EnumMember(Value:="124")> Claims_LossNotice_View_Umbrella_Property
    <Runtime.Serialization.EnumMember(Value:="125")> InsMenu_Billing_Agency_EFT_Resweep
    ''' <summary> Access to Agency Commission modifications </summary>
    <Runtime.Serialization.EnumMember(Value:="126")> InsMenu_Agency_Access_Commission
    ''' <summary>
    ''' This last member is 127. A member added after it automatically takes 128, and its EnumMember
    ''' string has to be written as "128" by hand to match, because the string is not derived from
    ''' the position.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="127")> InsMenu_Admin_TransportImport
End Enum

End Namespace
