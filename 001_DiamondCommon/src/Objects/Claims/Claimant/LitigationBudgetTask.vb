' Carries one budget line for a claimant's litigation. It holds the identifiers of the owning
' claim control, claimant and litigation record, a phase and a task with their descriptions, and a
' pre-existing amount beside an amount. Every setter goes through the inherited SetFieldValue with
' True as its last argument. The serialization callbacks are present but empty, so values are
' written and read exactly as held.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant
	''' <summary>
	''' The string array in the DataTable attribute lists the same three names carried by the
	''' DataField attributes on m_ClaimControlId, m_ClaimantNum and m_ClaimantLitigationNum.
	''' Serialized data uses the contract name ClaimantLitigationBudget rather than the class name.
	''' </summary>
	<Serializable()>
	<DataContractAttribute(Name:="ClaimantLitigationBudget", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("connection_company", "ClaimantLitigationBudget", "", New String() {"claimcontrol_id", "claimant_num", "claimantlitigation_num"})>
	Public Class LitigationBudgetTask
		Inherits InsObject


#Region " Properties - Fields "

		''' <summary>
		''' This is a plain Integer here, not the IdValue type that ClaimantData uses for its
		''' ClaimControlId.
		''' </summary>
		<DataField("claimcontrol_id")>
		<DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)>
		Protected m_ClaimControlId As Integer

		<DataField("claimant_num")>
		<DataMemberAttribute(Name:="ClaimantNum", EmitDefaultValue:=False)>
		Protected m_ClaimantNum As Integer

		<DataField("claimantlitigation_num")>
		<DataMemberAttribute(Name:="ClaimantLitigationNum", EmitDefaultValue:=False)>
		Protected m_ClaimantLitigationNum As Integer

		''' <summary>
		''' The phase id, the phase description and the task description have no DataField
		''' attribute. Only the task id does, under the name claimlitigationbudgettasktype_id rather
		''' than one matching its property.
		''' </summary>
		<DataMemberAttribute(Name:="ClaimLitigationBudgetPhaseId", EmitDefaultValue:=False)>
		Protected m_ClaimLitigationBudgetPhaseId As Integer

		<DataMemberAttribute(Name:="ClaimLitigationBudgetPhaseDescription", EmitDefaultValue:=False)>
		Protected m_ClaimLitigationBudgetPhaseDescription As String

		<DataField("claimlitigationbudgettasktype_id")>
		<DataMemberAttribute(Name:="ClaimLitigationBudgetTaskId", EmitDefaultValue:=False)>
		Protected m_ClaimLitigationBudgetTaskId As Integer

		<DataMemberAttribute(Name:="ClaimLitigationBudgetTaskDescription", EmitDefaultValue:=False)>
		Protected m_ClaimLitigationBudgetTaskDescription As String

		''' <summary>
		''' A Decimal amount of zero is omitted on serialization because EmitDefaultValue is False,
		''' and it reads back as zero.
		''' </summary>
		<DataField("pre_existing_amount")>
		<DataMemberAttribute(Name:="PreExistingAmount", EmitDefaultValue:=False)>
		Protected m_PreExistingAmount As Decimal

		<DataField("amount")>
		<DataMemberAttribute(Name:="Amount", EmitDefaultValue:=False)>
		Protected m_Amount As Decimal

#End Region

#Region " Properties - Public "

		Public Property ClaimControlId As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(value As Integer)
				SetFieldValue(m_ClaimControlId, value, NameOf(ClaimControlId), True)
			End Set
		End Property

		Public Property ClaimantNum As Integer
			Get
				Return m_ClaimantNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_ClaimantNum, value, NameOf(ClaimantNum), True)
			End Set
		End Property

		Public Property ClaimantLitigationNum As Integer
			Get
				Return m_ClaimantLitigationNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_ClaimantLitigationNum, value, NameOf(ClaimantLitigationNum), True)
			End Set
		End Property

		Public Property ClaimLitigationBudgetPhaseId As Integer
			Get
				Return m_ClaimLitigationBudgetPhaseId
			End Get
			Set(value As Integer)
				SetFieldValue(m_ClaimLitigationBudgetPhaseId, value, NameOf(ClaimLitigationBudgetPhaseId), True)
			End Set
		End Property

		Public Property ClaimLitigationBudgetPhaseDescription As String
			Get
				Return m_ClaimLitigationBudgetPhaseDescription
			End Get
			Set(value As String)
				SetFieldValue(m_ClaimLitigationBudgetPhaseDescription, value, NameOf(ClaimLitigationBudgetPhaseDescription), True)
			End Set
		End Property

		Public Property ClaimLitigationBudgetTaskId As Integer
			Get
				Return m_ClaimLitigationBudgetTaskId
			End Get
			Set(value As Integer)
				SetFieldValue(m_ClaimLitigationBudgetTaskId, value, NameOf(ClaimLitigationBudgetTaskId), True)
			End Set
		End Property

		Public Property ClaimLitigationBudgetTaskDescription As String
			Get
				Return m_ClaimLitigationBudgetTaskDescription
			End Get
			Set(value As String)
				SetFieldValue(m_ClaimLitigationBudgetTaskDescription, value, NameOf(ClaimLitigationBudgetTaskDescription), True)
			End Set
		End Property

		Public Property PreExistingAmount As Decimal
			Get
				Return m_PreExistingAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_PreExistingAmount, value, NameOf(PreExistingAmount), True)
			End Set
		End Property

		Public Property Amount As Decimal
			Get
				Return m_Amount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_Amount, value, NameOf(Amount), True)
			End Set
		End Property


#End Region

#Region " Methods - Friend "

		''' <summary>
		''' These hooks are empty, so unlike ClaimantData and VehicleName the description strings
		''' are not normalised. A description of Nothing is omitted and stays Nothing after
		''' deserialization, while an empty string is written out as an empty value.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub

#End Region

	End Class
End Namespace
