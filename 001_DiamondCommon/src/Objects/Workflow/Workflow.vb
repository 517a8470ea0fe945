Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Binding

Namespace Objects.Workflow

    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    <DataLoader("Connection_Company", "Workflow")>
    <DataTable("Connection_Company", "Workflow", "workflow_id", New String() {"workflow_id"})>
    Partial Public Class Workflow
        Inherits InsTableObject

        ''' <summary>
        ''' One row of the Workflow table, keyed on workflow_id as named in the DataTable attribute.
        ''' Fields with a DataField attribute name a column. Fields with only a DataMember are
        ''' carried in the serialized payload but have no column. The serialized name here is
        ''' spelled WorkkflowId. Contract names must match exactly on both ends, so changing it
        ''' changes the contract for every reader.
        ''' </summary>
        <DataField("workflow_id")>
        <DataMember(Name:="WorkkflowId", EmitDefaultValue:=False)>
        Protected m_WorkflowId As IdValue

        ''' <summary>
        ''' With EmitDefaultValue:=False, a zero, False or Nothing value is left out of the payload
        ''' and read back as the same default. For these value-type fields the omission loses
        ''' nothing.
        ''' </summary>
        <DataField("workflowtype_id")> <DataMember(Name:="WorkflowTypeId", EmitDefaultValue:=False)> Protected m_WorkflowTypeId As Integer
        ''' <summary>
        ''' The sub type has its own column next to the type id. Nothing in this class ties the two
        ''' together. A zero for either one is left out of the payload and read back as zero, so
        ''' zero and missing look the same to a reader.
        ''' </summary>
        <DataField("workflowsubtype_id")> <DataMember(Name:="WorkflowSubTypeId", EmitDefaultValue:=False)> Protected m_WorkflowSubTypeId As Integer
        ''' <summary>
        ''' SendEmail and SendText have no DataField, so they travel only in the payload and have no
        ''' column.
        ''' </summary>
        <DataMember(Name:="SendEmail", EmitDefaultValue:=False)> Protected m_SendEmail As Boolean
        ''' <summary>
        ''' SendText works like SendEmail. It has no column, it is left out of the payload when
        ''' False, and a reader that finds no member gets False.
        ''' </summary>
        <DataMember(Name:="SendText", EmitDefaultValue:=False)> Protected m_SendText As Boolean
        ''' <summary>
        ''' The contract name TransType differs from both the column transtype and the property
        ''' TransactionType. Renaming the property or the field leaves the wire name alone. Changing
        ''' the Name argument changes the contract for every reader.
        ''' </summary>
        <DataField("transtype", True)> <DataMember(Name:="TransType", EmitDefaultValue:=False)> Protected m_TransactionType As String
        <DataField("orig_login_name", True)> <DataMember(Name:="OrigLoginName", EmitDefaultValue:=False)> Protected m_OrigUserLoginName As String
        ''' <summary>
        ''' The policy and claim constructors set PolicyId. Apart from them, only a loaded row or an
        ''' incoming payload can fill it, because the property has no setter.
        ''' </summary>
        <DataField("policy_id", True)> <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        ''' <summary>
        ''' The column is policystatuscode_id, but the contract name leaves off the Id suffix and is
        ''' just PolicyStatusCode. Payloads must use that exact name.
        ''' </summary>
        <DataField("policystatuscode_id", True)> <DataMember(Name:="PolicyStatusCode", EmitDefaultValue:=False)> Protected m_PolicyStatusCode As Integer
        <DataField("diary")> <DataMember(Name:="Diary", EmitDefaultValue:=False)> Protected m_Diary As Boolean
        <DataField("status", True)> <DataMember(Name:="Status", EmitDefaultValue:=False)> Protected m_Status As String
        ''' <summary>
        ''' DeletedDate is one of seven dates that the serialization callbacks switch between empty
        ''' and Nothing. The seven are LossDate, DeletedDate, AddDate, ReviewDate, ExpirationDate,
        ''' EffectiveDate and DueDate. ClaimReportedDate is not among them.
        ''' </summary>
        <DataField("deleted_date")> <DataMember(Name:="DeletedDate", EmitDefaultValue:=False)> Protected m_DeletedDate As InsDateTime
        ''' <summary>
        ''' Only the constructors give this field a value, and it stores the integer behind the
        ''' WorkflowGroup enum. A group whose value is zero is left out of the payload.
        ''' </summary>
        <DataField("workflowgroup_id", True)> <DataMember(Name:="WorkflowGroupId", EmitDefaultValue:=False)> Protected m_WorkflowGroupId As Integer
        <DataField("name_id", True)> <DataMember(Name:="NameId", EmitDefaultValue:=False)> Protected m_NameId As Integer
        ''' <summary>
        ''' The queue id is settable, but the queue description further down is read-only. Setting a
        ''' new queue id does not change the WorkflowQueueDscr held in this object.
        ''' </summary>
        <DataField("workflowqueue_id")> <DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)> Protected m_WorkflowQueueId As Integer
        <DataField("add_date")> <DataMember(Name:="AddDate", EmitDefaultValue:=False)> Protected m_AddDate As InsDateTime
        <DataField("review_date")> <DataMember(Name:="ReviewDate", EmitDefaultValue:=False)> Protected m_ReviewDate As InsDateTime
        ''' <summary>
        ''' The column is named code, not agency_code. The contract name and the property are both
        ''' AgencyCode, so only the loader sees the short column name.
        ''' </summary>
        <DataField("code", True)> <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> Protected m_AgencyCode As String
        <DataField("agency_id", True)> <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As Integer
        <DataField("agency_name", True)> <DataMember(Name:="AgencyName", EmitDefaultValue:=False)> Protected m_AgencyName As String
        ''' <summary>
        ''' Field, contract and column all use different names here: m_ExpirationDate, ExpDate and
        ''' exp_date. Keep the contract name when renaming the field.
        ''' </summary>
        <DataField("exp_date", True)> <DataMember(Name:="ExpDate", EmitDefaultValue:=False)> Protected m_ExpirationDate As InsDateTime
        <DataField("policyimage_num", True)> <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer
        ''' <summary>
        ''' ReviewDays and ReviewDate are stored separately. No code in this class works out one
        ''' from the other, so a caller that changes one has to keep the other in step.
        ''' </summary>
        <DataField("review_days")> <DataMember(Name:="ReviewDays", EmitDefaultValue:=False)> Protected m_ReviewDays As Integer
        <DataField("remarks")> <DataMember(Name:="Remarks", EmitDefaultValue:=False)> Protected m_Remarks As String
        <DataField("na_reason")> <DataMember(Name:="NAReason", EmitDefaultValue:=False)> Protected m_NAReason As String
        <DataField("trans_remark", True)> <DataMember(Name:="TransactionRemarks", EmitDefaultValue:=False)> Protected m_TransactionRemarks As String
        <DataField("workflow_queue_dscr", True)> <DataMember(Name:="WorkflowQueueDscr", EmitDefaultValue:=False)> Protected m_WorkflowQueueDscr As String
        <DataField("from_login_name", True)> <DataMember(Name:="FromLoginName", EmitDefaultValue:=False)> Protected m_FromUserLoginName As String
        ''' <summary>
        ''' This stored status code is separate from the computed WorkflowCompletionStatusId.
        ''' SetWorkflowCompletionStatusId neither reads nor writes it.
        ''' </summary>
        <DataField("workflowstatuscode_id")> <DataMember(Name:="WorkflowStatusCodeId", EmitDefaultValue:=False)> Protected m_WorkflowStatusCodeId As Integer
        <DataField("eff_date", True)> <DataMember(Name:="EffDate", EmitDefaultValue:=False)> Protected m_EffectiveDate As InsDateTime
        ''' <summary>
        ''' DueDate is one of the two dates that SetWorkflowCompletionStatusId compares with the
        ''' system date. It is also in the empty-to-Nothing pairing in the serialization callbacks.
        ''' </summary>
        <DataField("due_date")> <DataMember(Name:="DueDate", EmitDefaultValue:=False)> Protected m_DueDate As InsDateTime
        ''' <summary>
        ''' SetWorkflowCompletionStatusId reads EscalationDate, but the callbacks do not switch it
        ''' to Nothing before writing as they do for DueDate. It goes into the payload as it is
        ''' held.
        ''' </summary>
        <DataField("escalation_date")> <DataMember(Name:="EscalationDate", EmitDefaultValue:=False)> Protected m_EscalationDate As InsDateTime
        <DataField("users_id")> <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Protected m_UsersId As Integer
        ''' <summary>
        ''' Urgent, IsPriority and the payload-only Priority string are three separate members.
        ''' Nothing in this class keeps them consistent with one another.
        ''' </summary>
        <DataField("urgent")> <DataMember(Name:="Urgent", EmitDefaultValue:=False)> Protected m_Urgent As Boolean
        <DataField("status_color")> <DataMember(Name:="StatusColor", EmitDefaultValue:=False)> Protected m_StatusColor As Integer
        <DataField("is_priority", True)> <DataMember(Name:="IsPriority", EmitDefaultValue:=False)> Protected m_IsPriority As Boolean
        <DataField("milestonetype_id")> <DataMember(Name:="MilestoneTypeId", EmitDefaultValue:=False)> Protected m_MilestoneTypeId As Integer
        <DataField("milestonetype_dscr", True)> <DataMember(Name:="MilestoneTypeDscr", EmitDefaultValue:=False)> Protected m_MilestoneTypeDscr As String
        ''' <summary>
        ''' DaysPast is a read-only number taken from its column. It is not computed from DueDate or
        ''' any other date in this class.
        ''' </summary>
        <DataField("days_past", True)> <DataMember(Name:="DaysPast", EmitDefaultValue:=False)> Protected m_DaysPast As Integer
        <DataField("insured", True)> <DataMember(Name:="Insured", EmitDefaultValue:=False)> Protected m_Insured As String
        <DataField("from_users_id")> <DataMember(Name:="FromUsersId", EmitDefaultValue:=False)> Protected m_FromUsersId As Integer
        <DataField("user_login_name", True)> <DataMember(Name:="UserLoginName", EmitDefaultValue:=False)> Protected m_UserLoginName As String
        <DataField("user_login_domain", True)> <DataMember(Name:="UserLoginDomain", EmitDefaultValue:=False)> Protected m_UserLoginDomain As String
        ''' <summary>
        ''' The three Orig ids are settable and independent of UsersId and WorkflowQueueId. Changing
        ''' the current user or queue does not copy the old values into them.
        ''' </summary>
        <DataField("orig_users_id")> <DataMember(Name:="OrigUsersId", EmitDefaultValue:=False)> Protected m_OrigUsersId As Integer
        <DataField("orig_assigned_to_users_id")> <DataMember(Name:="OrigAssignedToUsersId", EmitDefaultValue:=False)> Protected m_OrigAssignedToUsersId As Integer
        <DataField("orig_workflowqueue_id")> <DataMember(Name:="OrigWorkflowQueueId", EmitDefaultValue:=False)> Protected m_OrigWorkflowQueueId As Integer
        <DataField("deletion_users_id")> <DataMember(Name:="DeletionUsersId", EmitDefaultValue:=False)> Protected m_DeletionUsersId As Integer
        ''' <summary>
        ''' The stored name sits behind CompletedByUsersId. The property returns it only while that
        ''' id is above zero.
        ''' </summary>
        <DataField("completed_by_user_login_name", True)> <DataMember(Name:="CompletedByUserLoginName", EmitDefaultValue:=False)> Protected m_CompletedByUserLoginName As String
        <DataField("completed_by_users_id")> <DataMember(Name:="CompletedByUsersId", EmitDefaultValue:=False)> Protected m_CompletedByUsersId As Integer
        <DataField("workflowcompletiontype_id")> <DataMember(Name:="WorkflowCompletionTypeId", EmitDefaultValue:=False)> Protected m_WorkflowCompletionTypeId As Integer
        <DataField("workflowcompletiontype_dscr", True)> <DataMember(Name:="WorkflowCompletionTypeDscr", EmitDefaultValue:=False)> Protected m_WorkflowCompletionTypeDscr As String
        ''' <summary>
        ''' CompletionDate is not in the callbacks' date pairing, and neither IsCompleted nor
        ''' SetWorkflowCompletionStatusId reads it.
        ''' </summary>
        <DataField("completion_date")> <DataMember(Name:="CompletionDate", EmitDefaultValue:=False)> Protected m_CompletionDate As InsDateTime
        ''' <summary>
        ''' There is no DataField, so this status is not read from a column.
        ''' SetWorkflowCompletionStatusId computes it, and the DataMember carries the result.
        ''' </summary>
        <DataMember(Name:="WorkflowCompletionStatusId", EmitDefaultValue:=False)> Protected m_WorkflowCompletionStatusId As Common.Enums.Workflow.WorkflowCompletionStatus
        ''' <summary>
        ''' Mandatory is a settable flag with its own column. Like every Boolean here except
        ''' CreateNote, a False value is left out of the payload.
        ''' </summary>
        <DataField("mandatory")> <DataMember(Name:="Mandatory", EmitDefaultValue:=False)> Protected m_Mandatory As Boolean
        ''' <summary>
        ''' Decimal amounts with EmitDefaultValue:=False behave like the integers: a zero amount is
        ''' not written and is read back as zero.
        ''' </summary>
        <DataField("premium_chg_written", True)> <DataMember(Name:="ChangeInWrittenPremium", EmitDefaultValue:=False)> Protected m_ChangeInWrittenPremium As Decimal
        ''' <summary>
        ''' PolicyNumber is one of the two values DisplayNumber and CombinedDisplayNumber choose
        ''' between. No initializer is set, so on a new object it is Nothing until loaded.
        ''' </summary>
        <DataField("policy_number", True)> <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Protected m_PolicyNumber As String
        <DataField("transtype_id", True)> <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)> Protected m_TransactionTypeId As Integer
        <DataField("quotetype_id", True)> <DataMember(Name:="QuoteTypeId", EmitDefaultValue:=False)> Protected m_QuoteTypeId As Integer
        <DataField("workflowtype_dscr", True)> <DataMember(Name:="WorkflowTypeDscr", EmitDefaultValue:=False)> Protected m_WorkflowTypeDscr As String
        <DataField("lob_id", True)> <DataMember(Name:="LobId", EmitDefaultValue:=False)> Protected m_LobId As Integer
        <DataField("statename", True)> <DataMember(Name:="StateName", EmitDefaultValue:=False)> Protected m_StateName As String
        <DataField("version_id", True)> <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As Integer
        <DataField("restrictedpolicytype_id", True)> <DataMember(Name:="RestrictedPolicyTypeId", EmitDefaultValue:=False)> Protected m_RestrictedPolicyTypeId As Integer
        ''' <summary>
        ''' DisplayNumber and CombinedDisplayNumber ignore QuoteNumber. Only ClaimNumber and
        ''' PolicyNumber take part in those displays.
        ''' </summary>
        <DataField("quote_number", True)> <DataMember(Name:="QuoteNumber", EmitDefaultValue:=False)> Protected m_QuoteNumber As String
        <DataField("interval", True)> <DataMember(Name:="Interval", EmitDefaultValue:=False)> Protected m_Interval As Boolean
        <DataField("transferred", True)> <DataMember(Name:="Transferred", EmitDefaultValue:=False)> Protected m_Transferred As Boolean
        <DataField("system_generated")> <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> Protected m_SystemGenerated As Boolean
        <DataField("premium_diff_chg_written", True)> <DataMember(Name:="DiffChangeInWrittenPremium", EmitDefaultValue:=False)> Protected m_DiffChangeInWrittenPremium As Decimal
        <DataField("premium_fullterm", True)> <DataMember(Name:="FullTermPremium", EmitDefaultValue:=False)> Protected m_FullTermPremium As Decimal
        <DataField("premium_written", True)> <DataMember(Name:="WrittenPremium", EmitDefaultValue:=False)> Protected m_WrittenPremium As Decimal
        <DataField("current_owner_name", True)> <DataMember(Name:="CurrentOwnerName", EmitDefaultValue:=False)> Protected m_CurrentOwnerName As String
        <DataField("note_id")> <DataMember(Name:="NoteId", EmitDefaultValue:=False)> Protected m_NoteId As Integer
        <DataField("note_text", True)> <DataMember(Name:="NoteText", EmitDefaultValue:=False)> Protected m_NoteText As String
        ''' <summary>
        ''' ASR and underwriter are in the string lists of all three serialization callbacks. After
        ''' a round trip they read as String.Empty when absent.
        ''' </summary>
        <DataField("asr", True)> <DataMember(Name:="ASR", EmitDefaultValue:=False)> Protected m_ASR As String
        ''' <summary>
        ''' This DataMember name is the lowercase "underwriter". Data contract names are
        ''' case-sensitive, so the spelling must stay as is for payloads to keep matching.
        ''' </summary>
        <DataField("underwriter", True)> <DataMember(Name:="underwriter", EmitDefaultValue:=False)> Protected m_Underwriter As String
        ''' <summary>
        ''' AssignedAdjuster is not in the callbacks' string lists. Like NAReason, it can read as
        ''' Nothing after deserialization when the payload leaves it out.
        ''' </summary>
        <DataField("assigned_adjuster", True)> <DataMember(Name:="AssignedAdjuster", EmitDefaultValue:=False)> Protected m_AssignedAdjuster As String
        ''' <summary>
        ''' Payload-only, like SendEmail: there is no column mapping.
        ''' </summary>
        <DataMember(Name:="GenerateRecurringTask", EmitDefaultValue:=False)> Protected m_GenerateRecurringTask As Boolean
        ''' <summary>
        ''' Here DataMember comes before DataField, the reverse of the fields above. Attribute order
        ''' makes no difference, so FormId maps to form_id like the others.
        ''' </summary>
        <DataMember(Name:="FormId", EmitDefaultValue:=False)> <DataField("form_id")> Protected m_FormId As Integer
        ''' <summary>
        ''' The bypassing user's id is settable through SetFieldValue. A zero id is left out of the
        ''' payload like the other user ids.
        ''' </summary>
        <DataMember(Name:="BypassedByUsersId", EmitDefaultValue:=False)> <DataField("bypassed_by_users_id")> Protected m_BypassedByUsersId As Integer
        ''' <summary>
        ''' Written even when False, so the flag is always present on the wire. The True initializer
        ''' applies only to objects built with New. A deserialized object whose payload lacks this
        ''' member gets False.
        ''' </summary>
        <DataMember(Name:="CreateNote", EmitDefaultValue:=True)> Protected m_CreateNote As Boolean = True
        ''' <summary>
        ''' The policyholder phone and zip setters go through SetFieldValue2 with True as a fourth
        ''' argument, not through SetFieldValue. Keep that argument when editing them.
        ''' </summary>
        <DataField("policyholder_phone_num", True)> <DataMember(Name:="PolicyHolderPhoneNumber", EmitDefaultValue:=False)> Protected m_PolicyHolderPhoneNumber As String
        <DataField("policyholder_zip", True)> <DataMember(Name:="PolicyHolderZipCode", EmitDefaultValue:=False)> Protected m_PolicyHolderZipCode As String
        'Fields for ClaimControlPage
        <DataField("claimcontrol_id", True)> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("claimant_num", True)> <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Protected m_ClaimantNum As Integer
        <DataField("claimfeature_num", True)> <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> Protected m_ClaimFeatureNum As Integer
        <DataField("claimtransaction_num", True)> <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> Protected m_ClaimTransactionNum As Integer
        ''' <summary>
        ''' The String.Empty initializer covers only objects built with New. After deserialization,
        ''' OnDeserializedMethod supplies the same value when the member is absent.
        ''' </summary>
        <DataField("claim_number", True)> <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> Protected m_ClaimNumber As String = String.Empty
        ''' <summary>
        ''' Enum fields hold the enum's underlying integer. The member whose value is zero counts as
        ''' the default, so it is left out of the payload like a zero integer.
        ''' </summary>
        <DataField("claimpersonneltype_id")> <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)> Protected m_ClaimPersonnelTypeId As Common.Enums.Claims.ClaimsPersonnelType
        <DataField("claimadjustertype_id")> <DataMember(Name:="ClaimAdjusterTypeId", EmitDefaultValue:=False)> Protected m_ClaimAdjusterTypeId As Common.Enums.Claims.ClaimsAdjusterType
        ''' <summary>
        ''' LossDate is the first date handled in every callback. A value whose IsEmpty is true is
        ''' sent as Nothing and restored to empty afterwards.
        ''' </summary>
        <DataField("loss_date", True)> <DataMember(Name:="LossDate", EmitDefaultValue:=False)> Protected m_LossDate As InsDateTime
        ''' <summary>
        ''' The column is claimsupervisor_dscr, but the contract name and property are just
        ''' ClaimSupervisor.
        ''' </summary>
        <DataField("claimsupervisor_dscr", True)> <DataMember(Name:="ClaimSupervisor", EmitDefaultValue:=False)> Protected m_ClaimSupervisor As String
        <DataField("lossstate_id", True)> <DataMember(Name:="LossStateId", EmitDefaultValue:=False)> Protected m_LossStateId As Integer
        <DataField("claimcontrolstatus_id", True)> <DataMember(Name:="ClaimControlStatusId", EmitDefaultValue:=False)> Protected m_ClaimControlStatusId As Integer
        <DataField("claimreported_date", True)> <DataMember(Name:="ClaimReportedDate", EmitDefaultValue:=False)> Protected m_ClaimReportedDate As InsDateTime
        ''' <summary>
        ''' The column is claimant_display_name, while the contract and property are just Claimant.
        ''' Unlike Feature below, Claimant is in the callbacks' string lists.
        ''' </summary>
        <DataField("claimant_display_name", True)> <DataMember(Name:="Claimant", EmitDefaultValue:=False)> Protected m_Claimant As String
        ''' <summary>
        ''' Feature is not in the callbacks' string lists. A Feature left out of the payload reads
        ''' as Nothing after deserialization.
        ''' </summary>
        <DataField("feature_display_name", True)> <DataMember(Name:="Feature", EmitDefaultValue:=False)> Protected m_Feature As String
        <DataField("ccc_amount", True)> <DataMember(Name:="CCCAmount", EmitDefaultValue:=False)> Protected m_CCCAmount As Decimal
        <DataField("claimtransactionstatus_id", True)> <DataMember(Name:="ClaimTransactionStatusId", EmitDefaultValue:=False)> Protected m_ClaimTransactionStatusId As Integer
        ''' <summary>
        ''' The stop payment columns use the short form claimstoppmt, but the contract names spell
        ''' out ClaimStopPayment.
        ''' </summary>
        <DataField("claimstoppmt_id", True)> <DataMember(Name:="ClaimStopPaymentId", EmitDefaultValue:=False)> Protected m_ClaimStopPaymentId As Integer
        <DataField("claimstoppmtstatus_id", True)> <DataMember(Name:="ClaimStopPaymentStatusId", EmitDefaultValue:=False)> Protected m_ClaimStopPaymentStatusId As Integer
        ''' <summary>
        ''' The loss description and loss type are cleared and restored by single-line statements at
        ''' the end of each callback, apart from the main string lists.
        ''' </summary>
        <DataField("claimlossdscr", True)> <DataMember(Name:="ClaimLossDescription", EmitDefaultValue:=False)> Protected m_ClaimLossDescription As String
        <DataField("claimlosstype", True)> <DataMember(Name:="ClaimLossType", EmitDefaultValue:=False)> Protected m_ClaimLossType As String
        <DataField("catastrophe_dscr", True)> <DataMember(Name:="ClaimCatastropheDescription", EmitDefaultValue:=False)> Protected m_ClaimCatastropheDescription As String
        <DataField("claimtransaction_category", True)> <DataMember(Name:="ClaimTransactionCategory", EmitDefaultValue:=False)> Protected m_ClaimTransactionCategory As String
        <DataField("claimtransaction_amount", True)> <DataMember(Name:="ClaimTransactionAmount", EmitDefaultValue:=False)> Protected m_ClaimTransactionAmount As Decimal
        <DataField("claimtransaction_coverage", True)> <DataMember(Name:="ClaimTransactionCoverage", EmitDefaultValue:=False)> Protected m_ClaimTransactionCoverage As String
        <DataField("claimtransaction_subcoverage", True)> <DataMember(Name:="ClaimTransactionSubcoverage", EmitDefaultValue:=False)> Protected m_ClaimTransactionSubcoverage As String
        <DataField("claim_amount_requested", True)> <DataMember(Name:="ClaimAmountRequested", EmitDefaultValue:=False)> Protected m_ClaimAmountRequested As Decimal
        ''' <summary>
        ''' SubjectLine is settable and is not in any callback list. It is written as held, and an
        ''' empty string is sent, not omitted.
        ''' </summary>
        <DataField("subject_line")> <DataMember(Name:="SubjectLine", EmitDefaultValue:=False)> Protected m_SubjectLine As String
        ''' <summary>
        ''' County has a column and a contract name, but its setter skips SetFieldValue.
        ''' </summary>
        <DataField("county", True)> <DataMember(Name:="County", EmitDefaultValue:=False)> Protected m_County As String
        ''' <summary>
        ''' Priority, AircraftType and AircraftUse have no DataField, so their values exist only in
        ''' the payload or where code sets them.
        ''' </summary>
        <DataMember(Name:="Priority", EmitDefaultValue:=False)> Protected m_Priority As String
        ''' <summary>
        ''' AircraftType and AircraftUse set through SetFieldValue2, but with no column they survive
        ''' only in this object and its payload.
        ''' </summary>
        <DataMember(Name:="AircraftType", EmitDefaultValue:=False)> Protected m_AircraftType As String
        <DataMember(Name:="AircraftUse", EmitDefaultValue:=False)> Protected m_AircraftUse As String
        ''' <summary>
        ''' The collection field is Private, unlike the Protected fields above, so derived classes
        ''' reach it only through the property. A Nothing collection is left out of the payload.
        ''' Once the getter has been read, an empty collection exists and is written.
        ''' </summary>
        <DataMember(Name:="WorkflowAttachmentLinks", EmitDefaultValue:=False)>
        Private m_WorkflowAttachmentLinks As InsCollection(Of WorkflowAttachmentLink)

        ''' <summary>
        ''' The other constructors all chain here, directly or through each other. The field
        ''' initializers for CreateNote and ClaimNumber therefore run once for each object built
        ''' with New.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the enum's underlying integer. WorkflowGroupId has no setter, and in this class
        ''' only the constructors assign it.
        ''' </summary>
        Public Sub New(workflowGroupId As Common.Enums.Workflow.WorkflowGroup)
            ' Calling Me.New first applies the field initializers before the group is stored.
            Me.New()
            ' The enum converts to its integer value, and only that number is kept.
            ' WorkflowGroupId later returns an Integer, not the enum.
            m_WorkflowGroupId = workflowGroupId
        End Sub

        ''' <summary>
        ''' For policy tasks. Sets the group, policy id and image number. Their properties are
        ''' read-only, so these constructors are the only way in this class to set them.
        ''' </summary>
        Public Sub New(workflowGroupId As Common.Enums.Workflow.WorkflowGroup,
                       policyId As Integer,
                       imageNumber As Integer)
            Me.New(workflowGroupId)
            m_WorkflowGroupId = workflowGroupId
            ' The ids are stored as given, with no range check. A zero policy id or image number
            ' is simply left out of the payload.
            m_PolicyId = policyId
            m_PolicyImageNum = imageNumber
        End Sub

        ''' <summary>
        ''' For claim tasks. Chains through the policy constructor, then sets the claim control,
        ''' claimant, feature and transaction numbers. These are all read-only afterwards.
        ''' </summary>
        Public Sub New(workflowGroupId As Common.Enums.Workflow.WorkflowGroup,
                       policyId As Integer,
                       imageNumber As Integer,
                       claimControlId As Integer,
                       claimantNumber As Integer,
                       claimFeatureNumber As Integer,
                       claimTransactionNumber As Integer)
            ' Chaining through the policy constructor sets the group, policy id and image number
            ' before the claim keys below are stored.
            Me.New(workflowGroupId, policyId, imageNumber)
            ' The claim keys are stored without checks. A zero key, like any zero integer here, is
            ' left out of the payload.
            m_ClaimControlId = claimControlId
            m_ClaimantNum = claimantNumber
            m_ClaimFeatureNum = claimFeatureNumber
            m_ClaimTransactionNum = claimTransactionNumber
        End Sub

        ''' <summary>
        ''' Creates an IdValue on first read, so the getter never returns Nothing. Assigning Nothing
        ''' is allowed, and a new IdValue replaces it on the next read.
        ''' </summary>
        Public Overridable Property WorkflowId() As IdValue
            Get
                ' Because reading assigns the field, an object whose WorkflowId has been read
                ' writes an IdValue member. An untouched object leaves the member out.
                If m_WorkflowId Is Nothing Then
                    m_WorkflowId = New IdValue()
                End If
                Return m_WorkflowId
            End Get
            Set(ByVal value As IdValue)
                ' Assigns the field directly, unlike most setters here, which go through
                ' SetFieldValue.
                m_WorkflowId = value
            End Set
        End Property

        ''' <summary>
        ''' Settable properties pass the backing field, the new value and the property name to
        ''' SetFieldValue. The read-only properties further down simply return their field.
        ''' </summary>
        Public Property WorkflowTypeId As Integer
            Get
                Return m_WorkflowTypeId
            End Get
            Set(value As Integer)
                ' Each SetFieldValue call passes the property's own name as text. Keep that text
                ' in step if a property is renamed.
                SetFieldValue(m_WorkflowTypeId, value, "WorkflowTypeId")
            End Set
        End Property

        Public Property WorkflowSubTypeId As Integer
            Get
                Return m_WorkflowSubTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_WorkflowSubTypeId, value, "WorkflowSubTypeId")
            End Set
        End Property

        Public Property SendEmail As Boolean
            Get
                Return m_SendEmail
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SendEmail, value, "SendEmail")
            End Set
        End Property

        Public Property SendText As Boolean
            Get
                Return m_SendText
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SendText, value, "SendText")
            End Set
        End Property

        ''' <summary>
        ''' No setter: the value comes only through the field. After deserialization an absent value
        ''' reads as String.Empty, not Nothing.
        ''' </summary>
        Public ReadOnly Property TransactionType As String
            Get
                Return m_TransactionType
            End Get
        End Property

        ''' <summary>
        ''' Strings other than ClaimNumber have no initializer. On an object built with New this
        ''' returns Nothing until loaded, but after deserialization it is String.Empty.
        ''' </summary>
        Public ReadOnly Property OrigUserLoginName As String
            Get
                Return m_OrigUserLoginName
            End Get
        End Property

        ''' <summary>
        ''' Only the policy and claim constructors in this class assign the policy id. The property
        ''' offers no other way to change it.
        ''' </summary>
        Public ReadOnly Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
        End Property

        Public ReadOnly Property PolicyStatusCode As Integer
            Get
                Return m_PolicyStatusCode
            End Get
        End Property

        ''' <summary>
        ''' Diary goes through SetFieldValue like the other settable flags. A False value is left
        ''' out of the payload.
        ''' </summary>
        Public Property Diary() As Boolean
            Get
                Return m_Diary
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Diary, value, "Diary")
            End Set
        End Property

        ''' <summary>
        ''' The status text is read-only and separate from WorkflowStatusCodeId. Setting the code
        ''' does not change this text.
        ''' </summary>
        Public ReadOnly Property Status As String
            Get
                Return m_Status
            End Get
        End Property

        ''' <summary>
        ''' DeletedDate and DeletionUsersId are set independently. This class does not require one
        ''' when the other is present.
        ''' </summary>
        Public Property DeletedDate() As InsDateTime
            Get
                Return m_DeletedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_DeletedDate, value, "DeletedDate")
            End Set
        End Property

        ''' <summary>
        ''' This returns an Integer, not the WorkflowGroup enum, so callers comparing against the
        ''' enum must convert.
        ''' </summary>
        Public ReadOnly Property WorkflowGroupId As Integer
            Get
                Return m_WorkflowGroupId
            End Get
        End Property

        Public ReadOnly Property NameId As Integer
            Get
                Return m_NameId
            End Get
        End Property

        ''' <summary>
        ''' Setting the queue id leaves OrigWorkflowQueueId and WorkflowQueueDscr as they were.
        ''' </summary>
        Public Property WorkflowQueueId() As Integer
            Get
                Return m_WorkflowQueueId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_WorkflowQueueId, value, "WorkflowQueueId")
            End Set
        End Property

        Public Property AddDate() As InsDateTime
            Get
                Return m_AddDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_AddDate, value, "AddDate")
            End Set
        End Property

        Public Property ReviewDate() As InsDateTime
            Get
                Return m_ReviewDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ReviewDate, value, "ReviewDate")
            End Set
        End Property

        ''' <summary>
        ''' Read-only. The agency code, id and name below come only from a loaded row or a payload.
        ''' </summary>
        Public ReadOnly Property AgencyCode As String
            Get
                Return m_AgencyCode
            End Get
        End Property

        Public ReadOnly Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
        End Property

        Public ReadOnly Property AgencyName As String
            Get
                Return m_AgencyName
            End Get
        End Property

        Public ReadOnly Property ExpirationDate() As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
        End Property

        Public ReadOnly Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
        End Property

        ''' <summary>
        ''' Changing ReviewDays does not move ReviewDate. The two are stored and set separately.
        ''' </summary>
        Public Property ReviewDays() As Integer
            Get
                Return m_ReviewDays
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ReviewDays, value, "ReviewDays")
            End Set
        End Property

        ''' <summary>
        ''' Remarks is settable and is among the strings blanked to Nothing before serialization.
        ''' TransactionRemarks below is read-only.
        ''' </summary>
        Public Property Remarks As String
            Get
                Return m_Remarks
            End Get
            Set(value As String)
                SetFieldValue(m_Remarks, value, "Remarks")
            End Set
        End Property

        ''' <summary>
        ''' NAReason is settable, but no serialization callback touches it. An empty string is
        ''' written as empty, and a missing one reads back as Nothing.
        ''' </summary>
        Public Property NAReason As String
            Get
                Return m_NAReason
            End Get
            Set(value As String)
                SetFieldValue(m_NAReason, value, "NAReason")
            End Set
        End Property

        Public ReadOnly Property TransactionRemarks As String
            Get
                Return m_TransactionRemarks
            End Get
        End Property

        Public ReadOnly Property WorkflowQueueDscr As String
            Get
                Return m_WorkflowQueueDscr
            End Get
        End Property

        Public ReadOnly Property FromUserLoginName As String
            Get
                Return m_FromUserLoginName
            End Get
        End Property

        ''' <summary>
        ''' The stored status code is set here directly. It is unrelated to the status that
        ''' SetWorkflowCompletionStatusId works out.
        ''' </summary>
        Public Property WorkflowStatusCodeId As Integer
            Get
                Return m_WorkflowStatusCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_WorkflowStatusCodeId, value, "WorkflowStatusCodeId")
            End Set
        End Property

        Public ReadOnly Property EffectiveDate As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
        End Property

        ''' <summary>
        ''' Changing DueDate does not update WorkflowCompletionStatusId.
        ''' SetWorkflowCompletionStatusId must be called again for the status to reflect it.
        ''' </summary>
        Public Property DueDate As InsDateTime
            Get
                Return m_DueDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_DueDate, value, "DueDate")
            End Set
        End Property

        ''' <summary>
        ''' As with DueDate, a new EscalationDate takes effect on the computed status only when
        ''' SetWorkflowCompletionStatusId runs again.
        ''' </summary>
        Public Property EscalationDate As InsDateTime
            Get
                Return m_EscalationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_EscalationDate, value, "EscalationDate")
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId")
            End Set
        End Property

        Public Property Urgent As Boolean
            Get
                Return m_Urgent
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Urgent, value, "Urgent")
            End Set
        End Property

        Public Property StatusColor() As Integer
            Get
                Return m_StatusColor
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StatusColor, value, "StatusColor")
            End Set
        End Property

        ''' <summary>
        ''' IsPriority is read-only, unlike Urgent above, so its value comes only from a loaded row
        ''' or a payload.
        ''' </summary>
        Public ReadOnly Property IsPriority() As Boolean
            Get
                Return m_IsPriority
            End Get
        End Property

        Public Property MilestoneTypeId As Integer
            Get
                Return m_MilestoneTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_MilestoneTypeId, value, "MilestoneTypeId")
            End Set
        End Property

        Public ReadOnly Property MilestoneTypeDscr As String
            Get
                Return m_MilestoneTypeDscr
            End Get
        End Property

        Public ReadOnly Property DaysPast As Integer
            Get
                Return m_DaysPast
            End Get
        End Property

        Public ReadOnly Property Insured As String
            Get
                Return m_Insured
            End Get
        End Property

        ''' <summary>
        ''' The sender's id is settable, but FromUserLoginName is read-only. Changing this id leaves
        ''' the stored login name as it was.
        ''' </summary>
        Public Property FromUsersId() As Integer
            Get
                Return m_FromUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FromUsersId, value, "FromUsersId")
            End Set
        End Property

        Public ReadOnly Property UserLoginName As String
            Get
                Return m_UserLoginName
            End Get
        End Property

        Public ReadOnly Property UserLoginDomain As String
            Get
                Return m_UserLoginDomain
            End Get
        End Property

        Public Property OrigUsersId() As Integer
            Get
                Return m_OrigUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_OrigUsersId, value, "OrigUsersId")
            End Set
        End Property

        Public Property OrigAssignedToUsersId() As Integer
            Get
                Return m_OrigAssignedToUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_OrigAssignedToUsersId, value, "OrigAssignedToUsersId")
            End Set
        End Property

        Public Property OrigWorkflowQueueId() As Integer
            Get
                Return m_OrigWorkflowQueueId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_OrigWorkflowQueueId, value, "OrigWorkflowQueueId")
            End Set
        End Property

        ''' <summary>
        ''' The deleting user's id is a plain settable integer. Setting it does not set DeletedDate.
        ''' </summary>
        Public Property DeletionUsersId() As Integer
            Get
                Return m_DeletionUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DeletionUsersId, value, "DeletionUsersId")
            End Set
        End Property

        Public ReadOnly Property CompletedByUserLoginName As String
            Get
                ' Gives the login name only while a completer id is set. With CompletedByUsersId
                ' at zero or below it returns String.Empty, even if a name was stored.
                If CompletedByUsersId > 0 Then
                    Return m_CompletedByUserLoginName
                Else
                    Return String.Empty
                End If
            End Get
        End Property

        ''' <summary>
        ''' CompletedByUserLoginName and SetWorkflowCompletionStatusId both depend on this id being
        ''' above zero.
        ''' </summary>
        Public Property CompletedByUsersId() As Integer
            Get
                Return m_CompletedByUsersId
            End Get
            Set(ByVal value As Integer)
                ' Changing the completer here does not recompute WorkflowCompletionStatusId. Call
                ' SetWorkflowCompletionStatusId afterwards if the status must follow.
                SetFieldValue(m_CompletedByUsersId, value, "CompletedByUsersId")
            End Set
        End Property

        ''' <summary>
        ''' IsCompleted reads only this id. Setting it to Completed or ExpiredCompleted makes
        ''' IsCompleted true whatever the completer or dates hold.
        ''' </summary>
        Public Property WorkflowCompletionTypeId As Integer
            Get
                Return m_WorkflowCompletionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_WorkflowCompletionTypeId, value, "WorkflowCompletionTypeId")
            End Set
        End Property

        Public ReadOnly Property WorkflowCompletionTypeDscr As String
            Get
                Return m_WorkflowCompletionTypeDscr
            End Get
        End Property

        ''' <summary>
        ''' CompletionDate is stored but not read by IsCompleted or SetWorkflowCompletionStatusId.
        ''' </summary>
        Public Property CompletionDate() As InsDateTime
            Get
                Return m_CompletionDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_CompletionDate, value, "CompletionDate")
            End Set
        End Property

        ''' <summary>
        ''' The status has no column, so its value here comes from SetWorkflowCompletionStatusId, a
        ''' direct assignment, or a payload.
        ''' </summary>
        Public Property WorkflowCompletionStatusId As Common.Enums.Workflow.WorkflowCompletionStatus
            Get
                Return m_WorkflowCompletionStatusId
            End Get
            Set(ByVal value As Common.Enums.Workflow.WorkflowCompletionStatus)
                ' Assigns directly, not through SetFieldValue, like WorkflowId and County. This is
                ' the value SetWorkflowCompletionStatusId writes.
                m_WorkflowCompletionStatusId = value
            End Set
        End Property

        Public Property Mandatory As Boolean
            Get
                Return m_Mandatory
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Mandatory, value, "Mandatory")
            End Set
        End Property

        Public ReadOnly Property ChangeInWrittenPremium As Decimal
            Get
                Return m_ChangeInWrittenPremium
            End Get
        End Property

        ''' <summary>
        ''' PolicyNumber is read by both display properties below. A blank or whitespace value
        ''' counts as missing there.
        ''' </summary>
        Public ReadOnly Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
        End Property

        Public ReadOnly Property TransactionTypeId As Integer
            Get
                Return m_TransactionTypeId
            End Get
        End Property

        Public ReadOnly Property QuoteTypeId As Integer
            Get
                Return m_QuoteTypeId
            End Get
        End Property

        ''' <summary>
        ''' Shows both numbers only when both are non-blank, policy first. PolicyNumber "P100" and
        ''' ClaimNumber "C7" give "P100 / C7". If either one is blank it falls back to
        ''' DisplayNumber, which gives the single non-blank number or String.Empty.
        ''' </summary>
        Public ReadOnly Property CombinedDisplayNumber As String
            Get
                ' The method starts from DisplayNumber, so the fallback needs no second test. For
                ' example, PolicyNumber "P100" with ClaimNumber "  " gives DisplayNumber "P100",
                ' which is returned unchanged.
                Dim displayString = DisplayNumber
                If Not String.IsNullOrWhiteSpace(PolicyNumber) AndAlso Not String.IsNullOrWhiteSpace(ClaimNumber) Then
                    ' Both parts are used untrimmed. PolicyNumber " P100" and ClaimNumber "C7"
                    ' give " P100 / C7".
                    displayString = $"{PolicyNumber} / {ClaimNumber}"
                End If
                Return displayString
            End Get
        End Property

        ''' <summary>
        ''' Prefers the claim number over the policy number. A value of only spaces counts as
        ''' missing. A value that passes is returned untrimmed, so " C7" stays " C7". The result is
        ''' never Nothing.
        ''' </summary>
        Public ReadOnly Property DisplayNumber As String
            Get
                ' The value starts as String.Empty, so with both numbers blank or Nothing the
                ' result is String.Empty.
                Dim value = String.Empty
                ' IsNullOrEmpty plus a positive trimmed length is the same test as
                ' IsNullOrWhiteSpace in CombinedDisplayNumber. Keep the two in step so the
                ' fallback there picks the number this method would.
                If Not String.IsNullOrEmpty(ClaimNumber) AndAlso ClaimNumber.Trim.Length > 0 Then
                    value = ClaimNumber
                ElseIf Not String.IsNullOrEmpty(PolicyNumber) AndAlso PolicyNumber.Trim.Length > 0 Then
                    value = PolicyNumber
                End If
                Return value
            End Get
        End Property

        Public ReadOnly Property WorkflowTypeDscr As String
            Get
                Return m_WorkflowTypeDscr
            End Get
        End Property

        Public ReadOnly Property LobId As Integer
            Get
                Return m_LobId
            End Get
        End Property

        Public ReadOnly Property StateName As String
            Get
                Return m_StateName
            End Get
        End Property

        Public ReadOnly Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
        End Property

        Public ReadOnly Property RestrictedPolicyTypeId As Integer
            Get
                Return m_RestrictedPolicyTypeId
            End Get
        End Property
        ''' <summary>
        ''' QuoteNumber is read-only and in the callbacks' string lists, so it reads as String.Empty
        ''' after a round trip when absent.
        ''' </summary>
        Public ReadOnly Property QuoteNumber As String
            Get
                Return m_QuoteNumber
            End Get
        End Property

        Public Property Interval As Boolean
            Get
                Return m_Interval
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Interval, value, "Interval")
            End Set
        End Property

        Public Property Transferred As Boolean
            Get
                Return m_Transferred
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Transferred, value, "Transferred")
            End Set
        End Property

        ''' <summary>
        ''' SystemGenerated is a settable flag with its own column. A False value is left out of the
        ''' payload.
        ''' </summary>
        Public Property SystemGenerated As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SystemGenerated, value, "SystemGenerated")
            End Set
        End Property

        Public ReadOnly Property DiffChangeInWrittenPremium As Decimal
            Get
                Return m_DiffChangeInWrittenPremium
            End Get
        End Property

        Public ReadOnly Property FullTermPremium As Decimal
            Get
                Return m_FullTermPremium
            End Get
        End Property

        Public ReadOnly Property WrittenPremium() As Decimal
            Get
                Return m_WrittenPremium
            End Get
        End Property

        ''' <summary>
        ''' The current owner name is read-only and is blanked and restored by the callbacks like
        ''' the other display strings.
        ''' </summary>
        Public ReadOnly Property CurrentOwnerName As String
            Get
                Return m_CurrentOwnerName
            End Get
        End Property

        ''' <summary>
        ''' NoteId and NoteText are set separately, and CreateNote further down is a third,
        ''' payload-only flag. This class does not link the three.
        ''' </summary>
        Public Property NoteId As Integer
            Get
                Return m_NoteId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NoteId, value, "NoteId")
            End Set
        End Property

        Public Property NoteText As String
            Get
                Return m_NoteText
            End Get
            Set(value As String)
                SetFieldValue(m_NoteText, value, "NoteText")
            End Set
        End Property

        Public ReadOnly Property ASR As String
            Get
                Return m_ASR
            End Get
        End Property

        Public ReadOnly Property Underwriter As String
            Get
                Return m_Underwriter
            End Get
        End Property

        Public ReadOnly Property AssignedAdjuster As String
            Get
                Return m_AssignedAdjuster
            End Get
        End Property

        ''' <summary>
        ''' GenerateRecurringTask goes through SetFieldValue like a column property, but it has no
        ''' DataField, so it travels only in the payload.
        ''' </summary>
        Public Property GenerateRecurringTask As Boolean
            Get
                Return m_GenerateRecurringTask
            End Get
            Set(value As Boolean)
                SetFieldValue(m_GenerateRecurringTask, value, "GenerateRecurringTask")
            End Set
        End Property

        Public Property FormId As Integer
            Get
                Return m_FormId
            End Get
            Set(value As Integer)
                SetFieldValue(m_FormId, value, "FormId")
            End Set
        End Property

        ''' <summary>
        ''' Int32 is the same type as Integer, so this behaves like the other id properties.
        ''' </summary>
        Public Property BypassedByUsersId As Int32
            Get
                Return m_BypassedByUsersId
            End Get
            Set(value As Int32)
                SetFieldValue(m_BypassedByUsersId, value, "BypassedByUsersId")
            End Set
        End Property

        ''' <summary>
        ''' ComponentModel.DefaultValue only records True as metadata. For new objects the actual
        ''' value comes from the field initializer.
        ''' </summary>
        <ComponentModel.DefaultValue(True)>
        Public Property CreateNote As Boolean
            Get
                Return m_CreateNote
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CreateNote, value, "CreateNote")
            End Set
        End Property

        ''' <summary>
        ''' The DefaultValue(True) here is metadata only and does not shape the collection. The
        ''' getter is what supplies an empty one.
        ''' </summary>
        <ComponentModel.DefaultValue(True)>
        Public Property WorkflowAttachmentLinks() As InsCollection(Of WorkflowAttachmentLink)
            Get
                ' Created empty on first read, so the getter never returns Nothing. A Nothing
                ' assigned through the setter is replaced on the next read.
                If m_WorkflowAttachmentLinks Is Nothing Then
                    m_WorkflowAttachmentLinks = New InsCollection(Of WorkflowAttachmentLink)()
                End If
                Return m_WorkflowAttachmentLinks
            End Get
            Set(ByVal value As InsCollection(Of WorkflowAttachmentLink))
                ' Assigning Nothing is allowed. The next read replaces it with a new empty
                ' collection, and any links held before are no longer reachable through this
                ' object.
                SetFieldValue(m_WorkflowAttachmentLinks, value, "WorkflowAttachmentLinks")
            End Set
        End Property

        ''' <summary>
        ''' The policyholder phone and zip are not in the callbacks' string lists. An empty value is
        ''' written as empty, and a missing one reads back as Nothing.
        ''' </summary>
        Public Property PolicyHolderPhoneNumber As String
            Get
                Return m_PolicyHolderPhoneNumber
            End Get
            Set(value As String)
                SetFieldValue2(m_PolicyHolderPhoneNumber, value, "PolicyHolderPhoneNumber", True)
            End Set
        End Property

        Public Property PolicyHolderZipCode As String
            Get
                Return m_PolicyHolderZipCode
            End Get
            Set(value As String)
                SetFieldValue2(m_PolicyHolderZipCode, value, "PolicyHolderZipCode", True)
            End Set
        End Property

        'Properties for ClaimControlPage
        Public ReadOnly Property ClaimControlId As Integer
            Get
                ' The claim keys are read-only. Their values come from the claim constructor, a
                ' loaded row, or a payload.
                Return m_ClaimControlId
            End Get
        End Property

        Public ReadOnly Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
        End Property

        Public ReadOnly Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
        End Property

        Public ReadOnly Property ClaimTransactionNum As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
        End Property

        ''' <summary>
        ''' On an object built with New this is String.Empty, thanks to the field initializer. After
        ''' deserialization the callback gives the same result.
        ''' </summary>
        Public ReadOnly Property ClaimNumber As String
            Get
                Return m_ClaimNumber
            End Get
        End Property

        ''' <summary>
        ''' The claim personnel and adjuster types are settable enums. Their zero member is left out
        ''' of the payload.
        ''' </summary>
        Public Property ClaimPersonnelTypeId As Common.Enums.Claims.ClaimsPersonnelType
            Get
                Return m_ClaimPersonnelTypeId
            End Get
            Set(value As Common.Enums.Claims.ClaimsPersonnelType)
                SetFieldValue(m_ClaimPersonnelTypeId, value, "ClaimPersonnelTypeId")
            End Set
        End Property

        Public Property ClaimAdjusterTypeId As Common.Enums.Claims.ClaimsAdjusterType
            Get
                Return m_ClaimAdjusterTypeId
            End Get
            Set(value As Common.Enums.Claims.ClaimsAdjusterType)
                SetFieldValue(m_ClaimAdjusterTypeId, value, "ClaimAdjusterTypeId")
            End Set
        End Property

        Public ReadOnly Property LossDate As InsDateTime
            Get
                Return m_LossDate
            End Get
        End Property

        Public ReadOnly Property ClaimSupervisor As String
            Get
                Return m_ClaimSupervisor
            End Get
        End Property

        Public ReadOnly Property LossStateId As Integer
            Get
                Return m_LossStateId
            End Get
        End Property

        Public ReadOnly Property ClaimControlStatusId As Integer
            Get
                Return m_ClaimControlStatusId
            End Get
        End Property

        Public ReadOnly Property ClaimReportedDate As InsDateTime
            Get
                Return m_ClaimReportedDate
            End Get
        End Property

        ''' <summary>
        ''' Claimant is settable even though it maps to a display-name column. A blank value is sent
        ''' as Nothing and restored to String.Empty.
        ''' </summary>
        Public Property Claimant As String
            Get
                Return m_Claimant
            End Get
            Set(value As String)
                SetFieldValue(m_Claimant, value, "Claimant")
            End Set
        End Property

        Public Property Feature As String
            Get
                Return m_Feature
            End Get
            Set(value As String)
                SetFieldValue(m_Feature, value, "Feature")
            End Set
        End Property

        ''' <summary>
        ''' CCCAmount is returned as stored, with no rounding, unlike ClaimTransactionAmount.
        ''' </summary>
        Public Property CCCAmount As Decimal
            Get
                Return m_CCCAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CCCAmount, value, "CCCAmount")
            End Set
        End Property

        Public ReadOnly Property ClaimTransactionStatusId As Integer
            Get
                Return m_ClaimTransactionStatusId
            End Get
        End Property

        Public ReadOnly Property ClaimStopPaymentId As Integer
            Get
                Return m_ClaimStopPaymentId
            End Get
        End Property

        Public ReadOnly Property ClaimStopPaymentStatusId As Integer
            Get
                Return m_ClaimStopPaymentStatusId
            End Get
        End Property

        ''' <summary>
        ''' The claim text setters all use SetFieldValue2 with True. Only ClaimLossDescription and
        ''' ClaimLossType among them are blanked and restored around serialization.
        ''' </summary>
        Public Property ClaimLossDescription() As String
            Get
                Return m_ClaimLossDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_ClaimLossDescription, value, "ClaimLossDescription", True)
            End Set
        End Property

        Public Property ClaimLossType() As String
            Get
                Return m_ClaimLossType
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_ClaimLossType, value, "ClaimLossType", True)
            End Set
        End Property

        Public Property ClaimCatastropheDescription() As String
            Get
                Return m_ClaimCatastropheDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_ClaimCatastropheDescription, value, "ClaimCatastropheDescription", True)
            End Set
        End Property

        Public Property ClaimTransactionCategory() As String
            Get
                Return m_ClaimTransactionCategory
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_ClaimTransactionCategory, value, "ClaimTransactionCategory", True)
            End Set
        End Property

        ''' <summary>
        ''' Reads are rounded to two places with Math.Round's default, which rounds halves to even.
        ''' A stored 12.345 reads as 12.34, and 12.355 reads as 12.36.
        ''' </summary>
        Public Property ClaimTransactionAmount() As Decimal
            Get
                ' Negative amounts follow the same rule: a stored -12.345 reads as -12.34, and
                ' -12.355 reads as -12.36.
                Return Math.Round(m_ClaimTransactionAmount, 2)
            End Get
            Set(ByVal value As Decimal)
                ' The setter stores the value unrounded. The DataMember sits on the field, so the
                ' payload carries the full precision, not the rounded value the getter shows.
                SetFieldValue2(m_ClaimTransactionAmount, value, "ClaimTransactionAmount", True)
            End Set
        End Property

        Public Property ClaimTransactionCoverage() As String
            Get
                Return m_ClaimTransactionCoverage
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_ClaimTransactionCoverage, value, "ClaimTransactionCoverage", True)
            End Set
        End Property

        Public Property ClaimTransactionSubcoverage() As String
            Get
                Return m_ClaimTransactionSubcoverage
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_ClaimTransactionSubcoverage, value, "ClaimTransactionSubcoverage", True)
            End Set
        End Property

        ''' <summary>
        ''' The requested amount is returned unrounded, unlike ClaimTransactionAmount above.
        ''' </summary>
        Public ReadOnly Property ClaimAmountRequested As Decimal
            Get
                Return m_ClaimAmountRequested
            End Get
        End Property

        ''' <summary>
        ''' SubjectLine is settable through SetFieldValue and has its own column. No callback
        ''' touches it.
        ''' </summary>
        Public Property SubjectLine() As String
            Get
                Return m_SubjectLine
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SubjectLine, value, "SubjectLine")
            End Set
        End Property

        Public Property County As String
            Get
                Return m_County
            End Get
            Set(value As String)
                ' Assigned directly, not through SetFieldValue like its neighbours.
                m_County = value
            End Set
        End Property

        ''' <summary>
        ''' Priority is payload-only and separate from the Urgent and IsPriority flags.
        ''' </summary>
        Public Property Priority As String
            Get
                Return m_Priority
            End Get
            Set(value As String)
                SetFieldValue2(m_Priority, value, "Priority", True)
            End Set
        End Property

        'Claim Specific
        Public Property AircraftType As String
            Get
                ' AircraftType and AircraftUse have no column, so a value set here lasts only in
                ' this object and its payload.
                Return m_AircraftType
            End Get
            Set(value As String)
                SetFieldValue2(m_AircraftType, value, "AircraftType", True)
            End Set
        End Property

        Public Property AircraftUse As String
            Get
                Return m_AircraftUse
            End Get
            Set(value As String)
                SetFieldValue2(m_AircraftUse, value, "AircraftUse", True)
            End Set
        End Property

        ''' <summary>
        ''' Treats both the Completed and ExpiredCompleted completion types as finished. It looks
        ''' only at WorkflowCompletionTypeId, not at CompletedByUsersId or CompletionDate.
        ''' </summary>
        Public Function IsCompleted() As Boolean
            Return WorkflowCompletionTypeId.In(Common.Enums.Workflow.WorkflowCompletionType.Completed, Common.Enums.Workflow.WorkflowCompletionType.ExpiredCompleted)
        End Function

        ''' <summary>
        ''' Works out the status from the completer and two dates, in a fixed priority. A recorded
        ''' completer wins over any date. Escalation is tested before due, so a task past both dates
        ''' reports Escalated, not Overdue. Both tests are strictly greater-than, so at exactly the
        ''' due or escalation moment the task is still Open. Example: due at day 10 and escalation
        ''' at day 15. A system date of day 12 gives Overdue. Day 16 gives Escalated. Day 16 with
        ''' CompletedByUsersId 7 gives Completed.
        ''' </summary>
        Public Sub SetWorkflowCompletionStatusId(systemDate As Date)
            ' Completion here depends only on CompletedByUsersId being above zero.
            ' WorkflowCompletionTypeId and CompletionDate are not consulted, so this status need
            ' not match IsCompleted.
            If CompletedByUsersId > 0 Then
                ' A recorded completer skips both date tests. DueDate and EscalationDate are then
                ' not converted at all.
                WorkflowCompletionStatusId = Common.Enums.Workflow.WorkflowCompletionStatus.Completed
            ElseIf systemDate > CDate(EscalationDate) Then
                WorkflowCompletionStatusId = Common.Enums.Workflow.WorkflowCompletionStatus.Escalated
            ElseIf systemDate > CDate(DueDate) Then
                WorkflowCompletionStatusId = Common.Enums.Workflow.WorkflowCompletionStatus.Overdue
            Else
                ' Open is the fall-through. It is reached only when no completer is set and the
                ' system date is not later than either date.
                WorkflowCompletionStatusId = Common.Enums.Workflow.WorkflowCompletionStatus.Open
            End If
        End Sub

        ''' <summary>
        ''' Runs just before the object is written. Blank strings are set to Nothing so that, with
        ''' EmitDefaultValue:=False, they are left out of the payload instead of being sent as empty
        ''' text. IsNullOrWhiteSpace treats whitespace-only text as blank. A value of "  " is
        ''' cleared here and comes back as String.Empty in OnSerializedMethod, so serializing
        ''' changes such a value in the caller's object.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace is also true for Nothing, so a field that is already Nothing
            ' stays Nothing and is omitted.
            If String.IsNullOrWhiteSpace(m_TransactionType) Then
                m_TransactionType = Nothing
            End If
            ' The string lists cover the read-only fields and some settable ones, such as Remarks
            ' and Claimant. Other strings, such as NAReason and NoteText, are not cleared, so an
            ' empty one is written as empty text.
            If String.IsNullOrWhiteSpace(m_OrigUserLoginName) Then
                m_OrigUserLoginName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Status) Then
                m_Status = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AgencyCode) Then
                m_AgencyCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AgencyName) Then
                m_AgencyName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Remarks) Then
                m_Remarks = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_TransactionRemarks) Then
                m_TransactionRemarks = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_WorkflowQueueDscr) Then
                m_WorkflowQueueDscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FromUserLoginName) Then
                m_FromUserLoginName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Insured) Then
                m_Insured = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_UserLoginName) Then
                m_UserLoginName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
                m_PolicyNumber = Nothing
            End If
            ' ClaimNumber is cleared here even though its initializer is String.Empty, so a new
            ' object without a claim leaves ClaimNumber out of the payload.
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then
                m_ClaimNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_WorkflowTypeDscr) Then
                m_WorkflowTypeDscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_QuoteNumber) Then
                m_QuoteNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Claimant) Then
                m_Claimant = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CurrentOwnerName) Then
                m_CurrentOwnerName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ASR) Then
                m_ASR = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Underwriter) Then
                m_Underwriter = Nothing
            End If
            ' Dates whose IsEmpty is true go through SetToNothing. The two later callbacks reverse
            ' this with SetToEmpty when IsNothing is true. EscalationDate and CompletionDate are
            ' not part of this pairing.
            If m_LossDate.IsEmpty Then
                m_LossDate.SetToNothing()
            End If
            ' Each date is changed in place through its own method, so the date fields themselves
            ' are what get written after this step.
            If m_DeletedDate.IsEmpty Then
                m_DeletedDate.SetToNothing()
            End If
            If m_AddDate.IsEmpty Then
                m_AddDate.SetToNothing()
            End If
            If m_ReviewDate.IsEmpty Then
                m_ReviewDate.SetToNothing()
            End If
            If m_ExpirationDate.IsEmpty Then
                m_ExpirationDate.SetToNothing()
            End If
            If m_EffectiveDate.IsEmpty Then
                m_EffectiveDate.SetToNothing()
            End If
            If m_DueDate.IsEmpty Then
                m_DueDate.SetToNothing()
            End If
            ' The claim loss description and loss type get the same blank-to-Nothing step as the
            ' strings above. Their restoring lines sit at the end of OnSerializedMethod and
            ' OnDeserializedMethod.
            If String.IsNullOrWhiteSpace(m_ClaimLossDescription) Then m_ClaimLossDescription = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimLossType) Then m_ClaimLossType = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and reverses OnSerializingMethod. The caller's object again holds
        ''' String.Empty and empty dates instead of Nothing. The field list here must match
        ''' OnSerializingMethod. A field cleared there but missing here would stay Nothing after the
        ''' object has been serialized.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Only Nothing is replaced. A non-blank value kept by OnSerializingMethod is left as
            ' it was.
            If m_TransactionType Is Nothing Then
                m_TransactionType = String.Empty
            End If
            If m_OrigUserLoginName Is Nothing Then
                m_OrigUserLoginName = String.Empty
            End If
            If m_Status Is Nothing Then
                m_Status = String.Empty
            End If
            If m_AgencyCode Is Nothing Then
                m_AgencyCode = String.Empty
            End If
            If m_AgencyName Is Nothing Then
                m_AgencyName = String.Empty
            End If
            If m_Remarks Is Nothing Then
                m_Remarks = String.Empty
            End If
            If m_TransactionRemarks Is Nothing Then
                m_TransactionRemarks = String.Empty
            End If
            If m_WorkflowQueueDscr Is Nothing Then
                m_WorkflowQueueDscr = String.Empty
            End If
            If m_FromUserLoginName Is Nothing Then
                m_FromUserLoginName = String.Empty
            End If
            If m_Insured Is Nothing Then
                m_Insured = String.Empty
            End If
            If m_UserLoginName Is Nothing Then
                m_UserLoginName = String.Empty
            End If
            ' A PolicyNumber that was Nothing before writing is also String.Empty after this, so
            ' serializing a new object changes PolicyNumber from Nothing to String.Empty.
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If
            ' ClaimNumber returns to String.Empty, matching its field initializer.
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If
            If m_WorkflowTypeDscr Is Nothing Then
                m_WorkflowTypeDscr = String.Empty
            End If
            If m_QuoteNumber Is Nothing Then
                m_QuoteNumber = String.Empty
            End If
            If m_Claimant Is Nothing Then
                m_Claimant = String.Empty
            End If
            If m_CurrentOwnerName Is Nothing Then
                m_CurrentOwnerName = String.Empty
            End If
            If m_ASR Is Nothing Then
                m_ASR = String.Empty
            End If
            If m_Underwriter Is Nothing Then
                m_Underwriter = String.Empty
            End If
            ' Pairs with the IsEmpty and SetToNothing step in OnSerializingMethod. A date cleared
            ' there is returned here to its empty state.
            If m_LossDate.IsNothing Then
                m_LossDate.SetToEmpty()
            End If
            If m_DeletedDate.IsNothing Then
                m_DeletedDate.SetToEmpty()
            End If
            If m_AddDate.IsNothing Then
                m_AddDate.SetToEmpty()
            End If
            If m_ReviewDate.IsNothing Then
                m_ReviewDate.SetToEmpty()
            End If
            If m_ExpirationDate.IsNothing Then
                m_ExpirationDate.SetToEmpty()
            End If
            If m_EffectiveDate.IsNothing Then
                m_EffectiveDate.SetToEmpty()
            End If
            If m_DueDate.IsNothing Then
                m_DueDate.SetToEmpty()
            End If

            ' Matches the two single-line clears at the end of OnSerializingMethod.
            If m_ClaimLossDescription Is Nothing Then m_ClaimLossDescription = String.Empty
            If m_ClaimLossType Is Nothing Then m_ClaimLossType = String.Empty
        End Sub

        ''' <summary>
        ''' Deserialization does not run constructors or field initializers, so members left out of
        ''' the payload arrive as Nothing. This restores String.Empty and empty dates for the same
        ''' fields handled around serialization. As a result, getters such as ClaimNumber and
        ''' PolicyNumber do not return Nothing after a round trip. Strings outside this list, such
        ''' as NAReason, NoteText and SubjectLine, can still read as Nothing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' This runs after all members have been read, so only fields left out of the payload
            ' or sent as null are still Nothing here.
            If m_TransactionType Is Nothing Then
                m_TransactionType = String.Empty
            End If
            If m_OrigUserLoginName Is Nothing Then
                m_OrigUserLoginName = String.Empty
            End If
            If m_Status Is Nothing Then
                m_Status = String.Empty
            End If
            If m_AgencyCode Is Nothing Then
                m_AgencyCode = String.Empty
            End If
            If m_AgencyName Is Nothing Then
                m_AgencyName = String.Empty
            End If
            If m_Remarks Is Nothing Then
                m_Remarks = String.Empty
            End If
            If m_TransactionRemarks Is Nothing Then
                m_TransactionRemarks = String.Empty
            End If
            If m_WorkflowQueueDscr Is Nothing Then
                m_WorkflowQueueDscr = String.Empty
            End If
            If m_FromUserLoginName Is Nothing Then
                m_FromUserLoginName = String.Empty
            End If
            If m_Insured Is Nothing Then
                m_Insured = String.Empty
            End If
            If m_UserLoginName Is Nothing Then
                m_UserLoginName = String.Empty
            End If
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If
            ' ClaimNumber needs this step even though it has an initializer, because initializers
            ' do not run during deserialization.
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If
            If m_WorkflowTypeDscr Is Nothing Then
                m_WorkflowTypeDscr = String.Empty
            End If
            If m_QuoteNumber Is Nothing Then
                m_QuoteNumber = String.Empty
            End If
            If m_Claimant Is Nothing Then
                m_Claimant = String.Empty
            End If
            If m_CurrentOwnerName Is Nothing Then
                m_CurrentOwnerName = String.Empty
            End If
            If m_ASR Is Nothing Then
                m_ASR = String.Empty
            End If

            ' Underwriter is the last entry in each callback's string list. Add new string fields
            ' to all three callbacks together.
            If m_Underwriter Is Nothing Then
                m_Underwriter = String.Empty
            End If

            ' Same date restoring as OnSerializedMethod, so a date left out of the payload reads
            ' as empty, not nothing.
            If m_LossDate.IsNothing Then
                ' Without this step a date left out of the payload would report IsNothing, unlike
                ' a date that was empty when written.
                m_LossDate.SetToEmpty()
            End If
            If m_DeletedDate.IsNothing Then
                m_DeletedDate.SetToEmpty()
            End If
            If m_AddDate.IsNothing Then
                m_AddDate.SetToEmpty()
            End If
            If m_ReviewDate.IsNothing Then
                m_ReviewDate.SetToEmpty()
            End If
            If m_ExpirationDate.IsNothing Then
                m_ExpirationDate.SetToEmpty()
            End If
            If m_EffectiveDate.IsNothing Then
                m_EffectiveDate.SetToEmpty()
            End If
            If m_DueDate.IsNothing Then
                m_DueDate.SetToEmpty()
            End If

            ' Matches the two single-line clears at the end of OnSerializingMethod, so both claim
            ' loss texts are String.Empty when absent.
            If m_ClaimLossDescription Is Nothing Then m_ClaimLossDescription = String.Empty
            ' After this, both claim loss texts read as String.Empty whether they were blank when
            ' written or absent from the payload.
            If m_ClaimLossType Is Nothing Then m_ClaimLossType = String.Empty
        End Sub

    End Class
End Namespace
