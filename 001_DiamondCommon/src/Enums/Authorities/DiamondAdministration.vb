Namespace Enums.Authorities
    ''' <summary>
    ''' Permission names under the Diamond Administration group, covering setup screens and batch
    ''' jobs. These constants are compiled into callers, so a changed value takes effect there only
    ''' after rebuilding.
    ''' </summary>
    Public NotInheritable Class DiamondAdministration
        ''' <summary>
        ''' Each value is the literal permission text, with its spacing and capitals. Member names
        ''' mostly just drop the spaces, but where a name differs from its value in other ways, the
        ''' value is the text that counts.
        ''' </summary>
        Public Const ChangeSystemDate As String = "Change System Date"
        Public Const UserSetup As String = "User Setup"
        Public Const ClaimTableSetup As String = "Claim Table Setup"
        ''' <summary>
        ''' Viewing and editing the agency book transfer are two separate names, with no link
        ''' between them in this class.
        ''' </summary>
        Public Const ViewAgencyBookTransfer As String = "View Agency Book Transfer"
        Public Const EditAgencyBookTransfer As String = "Edit Agency Book Transfer"
        Public Const HurricaneBlackout As String = "Hurricane Blackout"
        Public Const FormSetup As String = "Form Setup"
        Public Const WorkflowQueues As String = "Workflow Queues"
        Public Const ViewGlobalAIList As String = "View Global AI List"
        Public Const EmployeeSetup As String = "Employee Setup"
        Public Const PayrollDeductionSetup As String = "Payroll Deduction Setup"
        ''' <summary>
        ''' The reverse batch name is a string of its own and is not built from the forward batch
        ''' name further down, so changing one leaves the other as it is.
        ''' </summary>
        Public Const ReverseChoicePointBatchProcessing As String = "Reverse ChoicePoint Batch Processing"
        Public Const PortalSetup As String = "Portal Setup"
        ''' <summary>
        ''' The member name keeps "and" in lower case, just as the value "Purge Policies and Quotes"
        ''' does.
        ''' </summary>
        Public Const PurgePoliciesandQuotes As String = "Purge Policies and Quotes"
        Public Const ProcessSpecificDateABTs As String = "Process Specific Date ABTs"
        ''' <summary>
        ''' The value keeps the short form "Recalc" rather than a spelled-out word.
        ''' </summary>
        Public Const RecalcWrittenPremium As String = "Recalc Written Premium"
        Public Const SystemAuditLogs As String = "System Audit Logs"
        ''' <summary>
        ''' The value is the bare text "XSL", identical to the member name.
        ''' </summary>
        Public Const XSL As String = "XSL"
        Public Const VINData As String = "VIN Data"
        Public Const ChangePolicyFirstWrittenDate As String = "Change Policy First Written Date"
        Public Const CreateCLUEReport As String = "Create CLUE Report"
        Public Const RetailLockbox As String = "Retail Lockbox"
        Public Const GenerateEFTFile As String = "Generate EFT File"
        Public Const ProcessEFTReturns As String = "Process EFT Returns"
        Public Const EFTRoutingNumbers As String = "EFT Routing Numbers"
        ''' <summary>
        ''' The value contains a hyphen, "Non-Renewals", which the member name cannot carry.
        ''' </summary>
        Public Const CreateNonRenewals As String = "Create Non-Renewals"
        Public Const EFTSetup As String = "EFT Setup"
        Public Const ProcessUnprocessedPrinting As String = "Process Unprocessed Printing"
        ''' <summary>
        ''' Download and Upload are one-word values, and nothing in their text ties them to a
        ''' particular screen or file.
        ''' </summary>
        Public Const Download As String = "Download"
        Public Const CreatePayrollDeductionFiles As String = "Create Payroll Deduction Files"
        Public Const ProcessGeneralLedger As String = "Process General Ledger"
        Public Const Upload As String = "Upload"
        Public Const UndenyPolicy As String = "Undeny Policy"
        ''' <summary>
        ''' The outside auditor names are split into Add, Delete and Edit, unlike the Medicare RRE
        ''' numbers below, which use one combined name.
        ''' </summary>
        Public Const AddOutsideAuditor As String = "Add Outside Auditor"
        Public Const ApplyExperienceModification As String = "Apply Experience Modification"
        Public Const BatchEndorsements As String = "Batch Endorsements"
        Public Const ChoicePointBatchProcessing As String = "ChoicePoint Batch Processing"
        ''' <summary>
        ''' The four Medicare names pair Create with Process Response for the claim and query files.
        ''' The claim response value includes the word "File" and the query response value does not,
        ''' so the two are not parallel strings.
        ''' </summary>
        Public Const ClaimsCreateMedicareClaimFile As String = "Claims Create Medicare Claim File"
        Public Const ClaimsCreateMedicareQueryFile As String = "Claims Create Medicare Query File"
        Public Const ClaimsProcessMedicareClaimFileResponse As String = "Claims Process Medicare Claim File Response"
        Public Const ClaimsProcessMedicareQueryResponse As String = "Claims Process Medicare Query Response"
        Public Const DeleteOutsideAuditor As String = "Delete Outside Auditor"
        Public Const EditOutsideAuditor As String = "Edit Outside Auditor"
        Public Const ImportExperienceModification As String = "Import Experience Modification"
        Public Const NCFBatch As String = "NCF Batch"
        Public Const ProcessISOClaimSearchErrorLog As String = "Process ISO Claim Search Error Log"
        Public Const ResubmitToDMV As String = "Resubmit To DMV"
        ''' <summary>
        ''' The " - " and the trailing period are part of the stored text. Without them the name no
        ''' longer matches.
        ''' </summary>
        Public Const CreditCardPurgeOneTimePaymentInformation As String = "Credit Card - Purge One Time Payment Information."
        Public Const ModifyAgencyDocumentLibrary As String = "Modify Agency Document Library"
        ''' <summary>
        ''' Access to the restricted entity list and management of it are two independent names.
        ''' </summary>
        Public Const FraudPreventionRestrictedEntityListAccess As String = "Fraud Prevention Restricted Entity List Access"
        Public Const FraudPreventionRestrictedEntityListManagement As String = "Fraud Prevention Restricted Entity List Management"
        Public Const ImportClaimTransactions As String = "Import Claim Transactions"
        ''' <summary>
        ''' Import File is a generic import name, separate from the more specific import names such
        ''' as claim transactions and agency information.
        ''' </summary>
        Public Const ImportFile As String = "Import File"
        Public Const CancellationExtension As String = "Cancellation Extension"
        Public Const AgencyInformationImport As String = "Agency Information Import"
        ''' <summary>
        ''' The slashes belong to the text. This is a single permission name.
        ''' </summary>
        Public Const AddEditDeleteMedicareRRENumbers As String = "Add/Edit/Delete Medicare RRE Numbers"
        Public Const EditWorkflowTypes As String = "Edit Workflow Types"
        ''' <summary>
        ''' The value is singular, "Edit Email Template", although the member name is plural.
        ''' </summary>
        Public Const EditEmailTemplates As String = "Edit Email Template"
        Public Const AddProducer As String = "Add Producer"
        Public Const CreateLossHistoryReportFile As String = "Create Loss History Report File"
        ''' <summary>
        ''' The value is the phrase "Update User Is Locked", word for word as in the member name.
        ''' </summary>
        Public Const UpdateUserIsLocked As String = "Update User Is Locked"
        Public Const CreateWorkersCompClaimFile As String = "Create Workers Comp Claim File"
        ''' <summary>
        ''' The doubled "e" in the member name comes from joining "Manage" and "eSign". The value
        ''' keeps the space and the lower-case "e".
        ''' </summary>
        Public Const ManageeSignTabs As String = "Manage eSign Tabs"
        ''' <summary>
        ''' Unlike the other values in this class, this one begins with "Can View".
        ''' </summary>
        Public Const CanViewInterfaceSettingPasswords As String = "Can View Interface Setting Passwords"
        ''' <summary>
        ''' Aircraft make model has Add, View and Edit names but no Delete name in this class.
        ''' </summary>
        Public Const AddAircraftMakeModel As String = "Add Aircraft Make Model"
        Public Const ViewAircraftMakeModel As String = "View Aircraft Make Model"
        Public Const EditAircraftMakeModel As String = "Edit Aircraft Make Model"
        Public Const NegotiationTool As String = "Negotiation Tool"

    End Class
End Namespace
