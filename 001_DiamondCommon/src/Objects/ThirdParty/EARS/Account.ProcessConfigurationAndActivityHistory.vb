' Two serializable data objects for EARS tables. AccountProcessConfiguration holds the settings
' for one EARS account, scoped by company, state and line of business. ActivityHistory records one
' handled file with its blob, name, creation date, record count and user. Every property setter
' passes its new value and property name to the inherited SetFieldValue. Every field except
' DetailStatusCodeId carries both a DataField column name and a DataMember name. Both classes use
' the same serialization callbacks, which leave whitespace-only strings out of the written output
' while keeping the in-memory string fields non-null. Create is the only factory shown and gives a
' configuration its starting values.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.ThirdParty.EARS
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.ThirdParty.EARS

	''' <summary>
	''' The key column earsaccountprocessconfig_id is backed by an IdValue field rather than a plain
	''' Integer, unlike the ActivityHistory key below.
	''' </summary>
	<Serializable, DataContract(
		Name:="EARSAccountProcessConfig",
		Namespace:="http://www.ralrolor.com/common/objects/1.0"
		),
	DataTable("Connection_Company", "EARSAccountProcessConfig", "earsaccountprocessconfig_id", New String() {"earsaccountprocessconfig_id"}),
	DataFieldMissing("added_date")>
	Public Class AccountProcessConfiguration
		Inherits InsTableObject

		''' <summary>
		''' EmitDefaultValue False on every member means a 0, False or Nothing value is left out of
		''' the serialized output, so a reader sees the member as absent.
		''' </summary>
		<DataField("earsapplyviolationmethodtype_id"), DataMember(Name:="ApplyViolationMethodTypeId", EmitDefaultValue:=False)>
		Protected m_ApplyViolationMethodTypeId As Integer

		<DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
		Protected m_CompanyId As Integer

		<DataField("delay_lead_days"), DataMember(Name:="DelayLeadDays", EmitDefaultValue:=False)>
		Protected m_DelayLeadDays As Integer

		''' <summary>
		''' This is the one field with a DataMember name but no DataField column name.
		''' </summary>
		<DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)>
		Protected m_DetailStatusCodeId As Integer

		<DataField("earsaccount_id"), DataMember(Name:="EARSAccountId", EmitDefaultValue:=False)>
		Protected m_EARSAccountId As Integer

		''' <summary>
		''' Create assigns a fresh IdValue here, so configurations built through the factory never
		''' start with a Nothing key.
		''' </summary>
		<DataField("earsaccountprocessconfig_id"), DataMember(Name:="EARSAccountProcessConfigurationId", EmitDefaultValue:=False)>
		Protected m_EARSAccountProcessConfigurationId As IdValue

		''' <summary>
		''' The per-item Validate reports an error when this has a SafeLength of 0, so a
		''' configuration cannot pass until it is filled in.
		''' </summary>
		<DataField("explore_account_number"), DataMember(Name:="ExploreAccountNumber", EmitDefaultValue:=False)>
		Protected m_ExploreAccountNumber As String

		<DataField("lob_id"), DataMember(Name:="LobId", EmitDefaultValue:=False)>
		Protected m_LobId As Integer

		<DataField("only_attempt_to_apply_violation_once"), DataMember(Name:="OnlyAttemptToApplyViolationOnce", EmitDefaultValue:=False)>
		Protected m_OnlyAttemptToApplyViolationOnce As Boolean

		<DataField("only_export_rated_risks"), DataMember(Name:="OnlyExportRatedRisks", EmitDefaultValue:=False)>
		Protected m_OnlyExportRatedRisks As Boolean

		<DataField("product_flags"), DataMember(Name:="ProductFlags", EmitDefaultValue:=False)>
		Protected m_ProductFlags As String

		<DataField("state_id"), DataMember(Name:="StateId", EmitDefaultValue:=False)>
		Protected m_StateId As Integer

		<DataField("transreason_id"), DataMember(Name:="TransactionReasonId", EmitDefaultValue:=False)>
		Protected m_TransactionReasonId As Integer

		<DataField("trans_remark"), DataMember(Name:="TransactionRemark", EmitDefaultValue:=False)>
		Protected m_TransactionRemark As String

		<DataField("user_or_queue_id"), DataMember(Name:="UserOrWorkflowQueueId", EmitDefaultValue:=False)>
		Protected m_UserOrWorkflowQueueId As Integer

#Region "Properties"

		<Description("The method for applying EARS violations to policies.")>
		Public Property ApplyViolationMethodTypeId As Integer
			Get
				Return m_ApplyViolationMethodTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_ApplyViolationMethodTypeId, value, "ApplyViolationMethodTypeId")
			End Set
		End Property

		''' <summary>
		''' Validate requires a value above 0. Create leaves it at 0, so a new configuration fails
		''' validation until a company is set.
		''' </summary>
		Public Property CompanyId As Integer
			Get
				Return m_CompanyId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_CompanyId, value, "CompanyId")
			End Set
		End Property

		<Description("The number of days prior the expiration date of the policy used to determine when delayed violations should be applied.")>
		Public Property DelayLeadDays As Integer
			Get
				Return m_DelayLeadDays
			End Get
			Set(value As Integer)
				SetFieldValue(m_DelayLeadDays, value, "DelayLeadDays")
			End Set
		End Property

		Public Property DetailStatusCodeId As Integer
			Get
				Return m_DetailStatusCodeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_DetailStatusCodeId, value, "DetailStatusCodeId")
			End Set
		End Property

		''' <summary>
		''' Validate checks this only for items whose IsNew is False, and those fail when the value
		''' is 0 or less.
		''' </summary>
		Public Property EARSAccountId As Integer
			Get
				Return m_EARSAccountId
			End Get
			Set(value As Integer)
				SetFieldValue(m_EARSAccountId, value, "EARSAccountId")
			End Set
		End Property

		Public Property EARSAccountProcessConfigurationId As IdValue
			Get
				Return m_EARSAccountProcessConfigurationId
			End Get
			Set(value As IdValue)
				SetFieldValue(m_EARSAccountProcessConfigurationId, value, "EARSAccountProcessConfigurationId")
			End Set
		End Property

		<Description("The explore account number (assigned by Explore).")>
		Public Property ExploreAccountNumber As String
			Get
				Return m_ExploreAccountNumber
			End Get
			Set(value As String)
				SetFieldValue(m_ExploreAccountNumber, value, "ExploreAccountNumber")
			End Set
		End Property

		<Description("Not required.  Enter no selection to apply this configuration for all lines of business in the associated company and state.")>
		Public Property LobId As Integer
			Get
				Return m_LobId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_LobId, value, "LobId")
			End Set
		End Property

		<Description("Determines if the system should only attempt to apply EARSImportData records to the associated policies once.  The system will mark the EARSImportData records as failed when this flag is enabled.")>
		Public Property OnlyAttemptToApplyViolationOnce As Boolean
			Get
				Return m_OnlyAttemptToApplyViolationOnce
			End Get
			Set(value As Boolean)
				SetFieldValue(m_OnlyAttemptToApplyViolationOnce, value, "OnlyAttemptToApplyViolationOnce")
			End Set
		End Property

		<Description("Determines if only rated risks should be included in the export file.")>
		Public Property OnlyExportRatedRisks As Boolean
			Get
				Return m_OnlyExportRatedRisks
			End Get
			Set(value As Boolean)
				SetFieldValue(m_OnlyExportRatedRisks, value, "OnlyExportRatedRisks")
			End Set
		End Property

		<Description("Identifies which products to run for each record in the export file.  This value is written in each risk record.")>
		Public Property ProductFlags As String
			Get
				Return m_ProductFlags
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ProductFlags, value, "ProductFlags")
			End Set
		End Property

		<Description("Not required.  Enter no selection to apply this configuration for all states in the associated company.")>
		Public Property StateId As Integer
			Get
				Return m_StateId
			End Get
			Set(Value As Integer)
				SetFieldValue(m_StateId, value, "StateId")
			End Set
		End Property

		<Description("The transaction reason to use for applying violations immediately.  (This value must be valid for the appropriate transaction type, as determined by the apply method.)")>
		Public Property TransactionReasonId As Integer
			Get
				Return m_TransactionReasonId
			End Get
			Set(value As Integer)
				SetFieldValue(m_TransactionReasonId, value, "TransactionReasonId")
			End Set
		End Property

		<Description("The transaction remark that will be used for the Renewal Underwriting transaction when applying violations immediately.")>
		Public Property TransactionRemark As String
			Get
				Return m_TransactionRemark
			End Get
			Set(value As String)
				SetFieldValue(m_TransactionRemark, value, "TransactionRemark")
			End Set
		End Property

		<Description("The user or workflow queue that will be used for assigning diary items when violations are not able to be applied to the policy.  For queues, use the negative value for the workflowqueue_id.  Otherwise, use the users_id.")>
		Public Property UserOrWorkflowQueueId As Integer
			Get
				Return m_UserOrWorkflowQueueId
			End Get
			Set(value As Integer)
				SetFieldValue(m_UserOrWorkflowQueueId, value, "UserOrWorkflowQueueId")
			End Set
		End Property

#End Region

		''' <summary>
		''' Fields not set here keep their type defaults, so CompanyId and EARSAccountId are 0 and
		''' OnlyAttemptToApplyViolationOnce is False.
		''' </summary>
		Public Shared Function Create() As AccountProcessConfiguration
			Dim item = New AccountProcessConfiguration()
			item.EARSAccountProcessConfigurationId = New IdValue()
			' Validate only examines configurations whose DetailStatusCodeId is Active and requires at
			' least one of them, so a new item starts out included in validation.
			item.DetailStatusCodeId = Enums.StatusCode.Active
			item.OnlyExportRatedRisks = True
			' The strings start as String.Empty, the same non-null state the serialization
			' callbacks restore after writing or reading.
			item.ExploreAccountNumber = String.Empty
			item.ProductFlags = String.Empty

			' The default apply method, transaction reason and remark are fixed literals. Change
			' them together, because the TransactionReasonId description ties a valid reason to
			' the apply method.
			item.ApplyViolationMethodTypeId = 1
			item.TransactionReasonId = 39
			item.TransactionRemark = "Applying violations imported from EARS"

			Return item
		End Function

		''' <summary>
		''' This runs just before the object is written. Empty or whitespace-only strings become
		''' Nothing, so with EmitDefaultValue False they are omitted rather than written as blank
		''' text. The fields are assigned directly, so SetFieldValue is not called here.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(context As StreamingContext)

			If String.IsNullOrWhiteSpace(m_ExploreAccountNumber) Then m_ExploreAccountNumber = Nothing
			If String.IsNullOrWhiteSpace(m_ProductFlags) Then m_ProductFlags = Nothing
			If String.IsNullOrWhiteSpace(m_TransactionRemark) Then m_TransactionRemark = Nothing

		End Sub

		''' <summary>
		''' This runs after writing and puts String.Empty back, so callers never see the Nothing
		''' used during serialization. A value such as "   " therefore reads back as "" once the
		''' object has been serialized.
		''' </summary>
		<OnSerialized>
		Friend Sub OnSerializedMethod(context As StreamingContext)

			If m_ExploreAccountNumber Is Nothing Then m_ExploreAccountNumber = String.Empty
			If m_ProductFlags Is Nothing Then m_ProductFlags = String.Empty
			If m_TransactionRemark Is Nothing Then m_TransactionRemark = String.Empty

		End Sub

		''' <summary>
		''' String members missing from the input leave these fields Nothing, so this resets them to
		''' String.Empty to match the state Create produces.
		''' </summary>
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

			If m_ExploreAccountNumber Is Nothing Then m_ExploreAccountNumber = String.Empty
			If m_ProductFlags Is Nothing Then m_ProductFlags = String.Empty
			If m_TransactionRemark Is Nothing Then m_TransactionRemark = String.Empty

		End Sub

	End Class

	''' <summary>
	''' Each instance describes one file handled for an EARS account. No factory is shown, so a new
	''' instance starts with FileName Nothing, and only the serialization callbacks replace it with
	''' String.Empty.
	''' </summary>
	<Serializable, DataContract(
		Name:="EARSActivityHistory",
		Namespace:="http://www.ralrolor.com/common/objects/1.0"
		),
	DataTable("Connection_Company", "EARSActivityHistory", "earsactivityhistory_id", New String() {"earsactivityhistory_id"}),
	DataFieldMissing("added_date")>
	Public Class ActivityHistory
		Inherits InsTableObject

		<DataField("earsaccount_id"), DataMember(Name:="AccountId", EmitDefaultValue:=False)>
		Protected m_AccountId As Integer

		<DataField("earsactivityhistory_id"), DataMember(Name:="ActivityHistoryId", EmitDefaultValue:=False)>
		Protected m_ActivityHistoryId As Integer

		<DataField("blob_id"), DataMember(Name:="BlobId", EmitDefaultValue:=False)>
		Protected m_BlobId As Integer

		''' <summary>
		''' An unset Date keeps its type default, which EmitDefaultValue False leaves out of the
		''' written output.
		''' </summary>
		<DataField("file_creation_date"), DataMember(Name:="FileCreationDate", EmitDefaultValue:=False)>
		Protected m_FileCreationDate As Date

		<DataField("file_name"), DataMember(Name:="FileName", EmitDefaultValue:=False)>
		Protected m_FileName As String

		<DataField("record_count"), DataMember(Name:="RecordCount", EmitDefaultValue:=False)>
		Protected m_RecordCount As Integer

		<DataField("user_id"), DataMember(Name:="UserId", EmitDefaultValue:=False)>
		Protected m_UserId As Integer


#Region "Properties"

		Public Property AccountId As Integer
			Get
				Return m_AccountId
			End Get
			Set(value As Integer)
				SetFieldValue(m_AccountId, value, "AccountId")
			End Set
		End Property

		Public Property ActivityHistoryId As Integer
			Get
				Return m_ActivityHistoryId
			End Get
			Set(value As Integer)
				SetFieldValue(m_ActivityHistoryId, value, "ActivityHistoryId")
			End Set
		End Property

		Public Property BlobId As Integer
			Get
				Return m_BlobId
			End Get
			Set(value As Integer)
				SetFieldValue(m_BlobId, value, "BlobId")
			End Set
		End Property

		Public Property FileCreationDate As Date
			Get
				Return m_FileCreationDate
			End Get
			Set(value As Date)
				SetFieldValue(m_FileCreationDate, value, "FileCreationDate")
			End Set
		End Property

		Public Property FileName As String
			Get
				Return m_FileName
			End Get
			Set(value As String)
				SetFieldValue(m_FileName, value, "FileName")
			End Set
		End Property

		Public Property RecordCount As Integer
			Get
				Return m_RecordCount
			End Get
			Set(value As Integer)
				SetFieldValue(m_RecordCount, value, "RecordCount")
			End Set
		End Property

		Public Property UserId As Integer
			Get
				Return m_UserId
			End Get
			Set(value As Integer)
				SetFieldValue(m_UserId, value, "UserId")
			End Set
		End Property

#End Region

		''' <summary>
		''' This applies the same blank-to-Nothing step as AccountProcessConfiguration, here for
		''' FileName only.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(context As StreamingContext)

			If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing

		End Sub

		<OnSerialized>
		Friend Sub OnSerializedMethod(context As StreamingContext)

			' This restores String.Empty after writing, so a whitespace-only FileName ends up
			' empty.
			If m_FileName Is Nothing Then m_FileName = String.Empty

		End Sub

		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

			' A FileName member missing from the input becomes String.Empty rather than staying
			' Nothing.
			If m_FileName Is Nothing Then m_FileName = String.Empty

		End Sub

	End Class

End Namespace
