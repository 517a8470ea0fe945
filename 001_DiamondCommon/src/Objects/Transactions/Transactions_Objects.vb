Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Transactions
	''' <summary>
	''' This class represents all application data associated with a PolicyTermVersion object of the Diamond application.
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="TransactionsPolicyTermVersion")> _
	<Serializable()> _
	Public Class PolicyTermVersion
		Inherits InsObject

		<DataField("policytermversion_id")> _
		<DataMember(Name:="PolicyTermVersionId", EmitDefaultValue:=False)> _
		Private m_PolicyTermVersionId As Int32

		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Private m_Description As String = String.Empty

		<DataField("months")> _
		<DataMember(Name:="Months", EmitDefaultValue:=False)> _
		Private m_Months As Int32

		<DataField("version_id")> _
		<DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
		Private m_VersionId As Int32

		<DataField("guaranteedrateperiodmonths")> _
		<DataMember(Name:="GuaranteedRatePeriodMonths", EmitDefaultValue:=False)> _
		Private m_GuaranteedRatePeriodMonths As Int32

		<DataField("policytermtype_id")> _
		<DataMember(Name:="PolicyTermTypeId", EmitDefaultValue:=False)> _
		Private m_PolicyTermTypeId As Int32

		<DataField("policyterm_id")> _
		<DataMember(Name:="PolicyTermId", EmitDefaultValue:=False)> _
		Private m_PolicyTermId As Int32

		''' <summary>
		''' Gets or sets the POLICYTERMVERSION_ID field.
		''' </summary>
		Public Property PolicyTermVersionId() As Int32
			Get
				Return m_PolicyTermVersionId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_PolicyTermVersionId, value, "PolicyTermVersionId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the DSCR field.
		''' </summary>
		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_Description, value, "Description", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the MONTHS field.
		''' </summary>
		Public Property Months() As Int32
			Get
				Return m_Months
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_Months, value, "Months", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the VERSION_ID field.
		''' </summary>
		Public Property VersionId() As Int32
			Get
				    Return m_VersionId
			End Get
			Set(value As Int32)
				    SetFieldValue(Of Int32)(m_VersionId, value, "VersionId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the GUARANTEEDRATEPERIODMONTHS field.
		''' </summary>
		Public Property GuaranteedRatePeriodMonths() As Int32
			Get
				    Return m_GuaranteedRatePeriodMonths
			End Get
			Set(value As Int32)
				    SetFieldValue(Of Int32)(m_GuaranteedRatePeriodMonths, value, "GuaranteedRatePeriodMonths", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the POLICYTERMTYPE_ID field.
		''' </summary>
		Public Property PolicyTermTypeId() As Int32
			Get
				    Return m_PolicyTermTypeId
			End Get
			Set(value As Int32)
				    SetFieldValue(Of Int32)(m_PolicyTermTypeId, value, "PolicyTermTypeId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the POLICYTERM_ID field.
		''' </summary>
		Public Property PolicyTermId() As Int32
			Get
				    Return m_PolicyTermId
			End Get
			Set(value As Int32)
				    SetFieldValue(Of Int32)(m_PolicyTermId, value, "PolicyTermId", True)
			End Set
		End Property

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub
	End Class

	''' <summary>
	''' This class represents all application data associated with a QuoteSource object of the Diamond application.
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	<Serializable()> _
	Public Class QuoteSource
		Inherits InsObject

		<DataField("quotesource_id")> _
		<DataMember(Name:="QuoteSourceId", EmitDefaultValue:=False)> _
		Private m_QuoteSourceId As Int32

		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Private m_Description As String = String.Empty

		''' <summary>
		''' Gets or sets the QUOTESOURCE_ID field.
		''' </summary>
		Public Property QuoteSourceId() As Int32
			Get
			    Return m_QuoteSourceId
			End Get
			Set(value As Int32)
			    SetFieldValue(Of Int32)(m_QuoteSourceId, value, "QuoteSourceId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the DSCR field.
		''' </summary>
		Public Property Description() As String
			Get
			    Return m_Description
			End Get
			Set(value As String)
			    SetFieldValue(Of String)(m_Description, value, "Description", True)
			End Set
		End Property

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub
	End Class

	''' <summary>
	''' This class represents all application data associated with a State object of the Diamond application.
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Transactions")> _
	<Serializable()> _
	Public Class State
		Inherits InsObject

		<DataField("state_id")> _
		<DataMember(Name:="StateId", EmitDefaultValue:=False)> _
		Private m_StateId As Int32

		<DataField("state")> _
		<DataMember(Name:="State", EmitDefaultValue:=False)> _
		Private m_State As String = String.Empty

		<DataField("company_id")> _
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
		Private m_CompanyId As Int32

		<DataField("statename")> _
		<DataMember(Name:="Statename", EmitDefaultValue:=False)> _
		Private m_StateName As String

		''' <summary>
		''' Gets or sets the STATE_ID field.
		''' </summary>
		Public Property StateId() As Int32
			Get
				Return m_StateId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_StateId, value, "StateId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the STATE field.
		''' </summary>
		Public Property hpk() As String
			Get
				Return m_State
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_State, value, "State", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the COMPANY_ID field.
		''' </summary>
		Public Property CompanyId() As Int32
			Get
				    Return m_CompanyId
			End Get
			Set(value As Int32)
				    SetFieldValue(Of Int32)(m_CompanyId, value, "CompanyId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the STATENAME field.
		''' </summary>
		Public Property StateName() As String
			Get
				    Return m_StateName
			End Get
			Set(value As String)
				    SetFieldValue(Of String)(m_StateName, value, "StateName", True)
			End Set
		End Property

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
			If String.IsNullOrWhiteSpace(m_StateName) Then m_StateName = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_State Is Nothing Then m_State = String.Empty
			If m_StateName Is Nothing Then m_StateName = String.Empty
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_State Is Nothing Then m_State = String.Empty
			If m_StateName Is Nothing Then m_StateName = String.Empty
		End Sub
	End Class

	''' <summary>
	''' This class represents all application data associated with a TransReason object of the Diamond application.
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	<Serializable()> _
	Public Class TransReason
		Inherits InsObject

		<DataField("transreason_id")> _
		<DataMember(Name:="TransReasonId", EmitDefaultValue:=False)> _
		Private m_TransReasonId As Int32

		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Private m_Description As String = String.Empty

		<DataField("transtype_id")> _
		<DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> _
		Private m_TransTypeId As Int32

		<DataField("transreasoncategory_id")> _
		<DataMember(Name:="TransReasonCategoryId", EmitDefaultValue:=False)> _
		Private m_TransReasonCategoryId As Int32

		<DataField("default_remark")> _
		<DataMember(Name:="DefaultRemark", EmitDefaultValue:=False)> _
		Private m_DefaultRemark As String = String.Empty

		''' <summary>
		''' Gets or sets the TRANSREASON_ID field.
		''' </summary>
		Public Property TransReasonId() As Int32
			Get
			    Return m_TransReasonId
			End Get
			Set(value As Int32)
			    SetFieldValue(Of Int32)(m_TransReasonId, value, "TransReasonId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the DSCR field.
		''' </summary>
		Public Property Description() As String
			Get
			    Return m_Description
			End Get
			Set(value As String)
			    SetFieldValue(Of String)(m_Description, value, "Description", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the TRANSTYPE_ID field.
		''' </summary>
		Public Property TransTypeId() As Int32
			Get
			    Return m_TransTypeId
			End Get
			Set(value As Int32)
			    SetFieldValue(Of Int32)(m_TransTypeId, value, "TransTypeId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the TRANSREASONCATEGORY_ID field.
		''' </summary>
		Public Property TransReasonCategoryId() As Int32
			Get
			    Return m_TransReasonCategoryId
			End Get
			Set(value As Int32)
			    SetFieldValue(Of Int32)(m_TransReasonCategoryId, value, "TransReasonCategoryId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the DEFAULT_REMARK field.
		''' </summary>
		Public Property DefaultRemark() As String
			Get
			    Return m_DefaultRemark
			End Get
			Set(value As String)
			    SetFieldValue(Of String)(m_DefaultRemark, value, "DefaultRemark", True)
			End Set
		End Property

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
			If String.IsNullOrWhiteSpace(m_DefaultRemark) Then m_DefaultRemark = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_Description Is Nothing Then m_Description = String.Empty
			If m_DefaultRemark Is Nothing Then m_DefaultRemark = String.Empty
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_Description Is Nothing Then m_Description = String.Empty
			If m_DefaultRemark Is Nothing Then m_DefaultRemark = String.Empty
		End Sub
	End Class

	''' <summary>
	''' This class represents all application data associated with a TransSource object of the Diamond application.
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	<Serializable()> _
	Public Class TransSource
		Inherits InsObject

		<DataField("transsource_id")> _
		<DataMember(Name:="TransSourceId", EmitDefaultValue:=False)> _
		Private m_TransSourceId As Int32

		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Private m_Description As String = String.Empty

		''' <summary>
		''' Gets or sets the TRANSSOURCE_ID field.
		''' </summary>
		Public Property TransSourceId() As Int32
			Get
				    Return m_TransSourceId
			End Get
			Set(value As Int32)
		        SetFieldValue(Of Int32)(m_TransSourceId, value, "TransSourceId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the DSCR field.
		''' </summary>
		Public Property Description() As String
			Get
				    Return m_Description
			End Get
			Set(value As String)
		        SetFieldValue(Of String)(m_Description, value, "Description", True)
			End Set
		End Property

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub
	End Class

	''' <summary>
	''' This class represents all application data associated with a TransType object of the Diamond application.
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	<Serializable()> _
	Public Class TransType
		Inherits InsObject

		<DataField("transtype_id")> _
		<DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> _
		Private m_TransTypeId As Int32

		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Private m_Description As String = String.Empty

		''' <summary>
		''' Gets or sets the TRANSTYPE_ID field.
		''' </summary>
		Public Property TransTypeId() As Int32
			Get
			    Return m_TransTypeId
			End Get
			Set(value As Int32)
			    SetFieldValue(Of Int32)(m_TransTypeId, value, "TransTypeId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the DSCR field.
		''' </summary>
		Public Property Description() As String
			Get
			    Return m_Description
			End Get
			Set(value As String)
			    SetFieldValue(Of String)(m_Description, value, "Description", True)
			End Set
		End Property

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub
	End Class

	''' <summary>
	''' This class represents all application data associated with a User object of the Diamond application.
	''' </summary>
	<DataContract([Name]:="TransactionUser", [Namespace]:="http://www.ralrolor.com/common/objects/1.0Transaction")> _
	<Serializable()> _
	Public Class User
		Inherits InsObject

		<DataField("users_id")> _
		<DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
		Private m_UsersId As Int32

		<DataField("login_name")> _
		<DataMember(Name:="LoginName", EmitDefaultValue:=False)> _
		Private m_LoginName As String = String.Empty

		<DataField("login_domain")> _
		<DataMember(Name:="LoginDomain", EmitDefaultValue:=False)> _
		Private m_LoginDomain As String = String.Empty

		<DataField("display_name")> _
		<DataMember(Name:="DisplayName", EmitDefaultValue:=False)> _
		Private m_DisplayName As String = String.Empty

		''' <summary>
		''' Gets or sets the USERS_ID field.
		''' </summary>
		Public Property UsersId() As Int32
			Get
			    Return m_UsersId
			End Get
			Set(value As Int32)
			    SetFieldValue(Of Int32)(m_UsersId, value, "UsersId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the LOGIN_NAME field.
		''' </summary>
		Public Property LoginName() As String
			Get
			    Return m_LoginName
			End Get
			Set(value As String)
			    SetFieldValue(Of String)(m_LoginName, value, "LoginName", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the LOGIN_DOMAIN field.
		''' </summary>
		Public Property LoginDomain() As String
			Get
			    Return m_LoginDomain
			End Get
			Set(value As String)
			    SetFieldValue(Of String)(m_LoginDomain, value, "LoginDomain", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the DISPLAY_NAME field.
		''' </summary>
		Public Property DisplayName() As String
			Get
			    Return m_DisplayName
			End Get
			Set(value As String)
			    SetFieldValue(Of String)(m_DisplayName, value, "DisplayName", True)
			End Set
		End Property

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
			If String.IsNullOrWhiteSpace(m_LoginDomain) Then m_LoginDomain = Nothing
			If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_LoginName Is Nothing Then m_LoginName = String.Empty
			If m_LoginDomain Is Nothing Then m_LoginDomain = String.Empty
			If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_LoginName Is Nothing Then m_LoginName = String.Empty
			If m_LoginDomain Is Nothing Then m_LoginDomain = String.Empty
			If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
		End Sub
	End Class

	''' <summary>
	''' This class represents all application data associated with a WfQueue object of the Diamond application.
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	<Serializable()> _
	Public Class WfQueue
		Inherits InsObject

		<DataField("workflowqueue_id")> _
		<DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)> _
		Private m_WorkflowQueueId As Int32

		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Private m_Description As String = String.Empty

		''' <summary>
		''' Gets or sets the WORKFLOWQUEUE_ID field.
		''' </summary>
		Public Property WorkflowQueueId() As Int32
			Get
				    Return m_WorkflowQueueId
			End Get
			Set(value As Int32)
				    SetFieldValue(Of Int32)(m_WorkflowQueueId, value, "WorkflowQueueId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the DSCR field.
		''' </summary>
		Public Property Description() As String
			Get
				    Return m_Description
			End Get
			Set(value As String)
				    SetFieldValue(Of String)(m_Description, value, "Description", True)
			End Set
		End Property

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub
	End Class

End Namespace
