' Holds one agency commission history row: the policy and policyholder, the transaction, effective
' and expiration dates, and the commissionable premium, rate and earned amount. Each field pairs a
' DataField column name with a DataMember name, and every setter passes the new value to the
' inherited SetFieldValue instead of assigning the field. Three serialization hooks handle the
' three string fields. Before writing, blank strings become Nothing so that they are left out of
' the payload. After writing, and after reading on the receiving side, those fields are set back
' to String.Empty.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Administration

	''' <summary>
	''' Unlike the administration classes that derive from InsTableObject, this class inherits
	''' InsObject and has no DataTable attribute. The DataContract namespace must be the same on
	''' both ends, or the members will not bind.
	''' </summary>
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class AgencyCommissionHistory
		Inherits InsObject

#Region "Data Members"

		''' <summary>
		''' Every data member sets EmitDefaultValue to False. A field still at its type default (0
		''' for the ids and amounts, Nothing for the strings) is therefore not written at all, and a
		''' receiver cannot tell an omitted id from a zero one.
		''' </summary>
		<DataField("commissionhistory_id", True), DataMember(Name:="CommissionHistoryId", EmitDefaultValue:=False)>
		Private m_CommissionHistoryId As Int32

		<DataField("display_name", True), DataMember(Name:="PolicyHolderDisplayName", EmitDefaultValue:=False)>
		Private m_PolicyHolderDisplayName As String

		<DataField("policy", True), DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
		Private m_PolicyNumber As String

		<DataField("dscr", True), DataMember(Name:="CommissionDescription", EmitDefaultValue:=False)>
		Private m_CommissionDescription As String

		''' <summary>
		''' The serialization hooks below do not touch the three InsDateTime fields.
		''' NegotiationGroupPolicy, by contrast, switches its empty effective date to its Nothing
		''' state before writing.
		''' </summary>
		<DataField("trans_date", True), DataMember(Name:="TransactionDate", EmitDefaultValue:=False)>
		Private m_TransactionDate As InsDateTime

		''' <summary>
		''' The three amounts are stored independently. Nothing in this class computes
		''' CommissionEarned from PremiumCommissionable and CommissionRate, so setting one leaves
		''' the others as they were.
		''' </summary>
		<DataField("premium_commissionable", True), DataMember(Name:="PremiumCommissionable", EmitDefaultValue:=False)>
		Private m_PremiumCommissionable As Decimal

		<DataField("commission_earned", True), DataMember(Name:="CommissionEarned", EmitDefaultValue:=False)>
		Private m_CommissionEarned As Decimal

		<DataField("commission_rate", True), DataMember(Name:="CommissionRate", EmitDefaultValue:=False)>
		Private m_CommissionRate As Decimal

		<DataField("policyimage_num", True), DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Int32

		<DataField("policy_id", True), DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Int32

		<DataField("billmethod_id", True), DataMember(Name:="BillMethodId", EmitDefaultValue:=False)>
		Private m_BillMethodId As Int32

		<DataField("companystatelob_id", True), DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
		Private m_CompanyStateLobId As Int32

		<DataField("agencyactivity_id", True), DataMember(Name:="AgencyActivityId", EmitDefaultValue:=False)>
		Private m_AgencyActivityId As Int32

		<DataField("eff_date", True), DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
		Private m_EffectiveDate As InsDateTime

		<DataField("exp_date", True), DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
		Private m_ExpirationDate As InsDateTime

#End Region

#Region "Properties"


		''' <summary>
		''' Gets/Sets Commission History Id
		''' </summary> 
		Public Property CommissionHistoryId() As Int32
			Get
				Return m_CommissionHistoryId
			End Get
			Set(value As Int32)
				' Like every setter in this class, this one goes through SetFieldValue with the
				' property name. Assigning m_CommissionHistoryId directly would skip whatever that
				' base method does on a change.
				SetFieldValue(m_CommissionHistoryId, value, "CommissionHistoryId")
			End Set
		End Property

		''' <summary>
		''' Gets/Sets Policy Holder
		''' </summary> 
		Public Property PolicyHolderDisplayName() As String
			Get
				Return m_PolicyHolderDisplayName
			End Get
			Set(value As String)
				SetFieldValue(m_PolicyHolderDisplayName, value, "PolicyHolderDisplayName")
			End Set
		End Property

		''' <summary>
		''' Gets/Sets Policy Number
		''' </summary> 
		Public Property PolicyNumber() As String
			Get
				Return m_PolicyNumber
			End Get
			Set(value As String)
				SetFieldValue(m_PolicyNumber, value, "PolicyNumber")
			End Set
		End Property

		''' <summary>
		''' Gets/Sets Commission Description
		''' </summary> 
		Public Property CommissionDescription() As String
			Get
				Return m_CommissionDescription
			End Get
			Set(value As String)
				SetFieldValue(m_CommissionDescription, value, "CommissionDescription")
			End Set
		End Property


		''' <summary>
		''' Gets/Sets Transaction Date
		''' </summary> 
		Public Property TransactionDate() As InsDateTime
			Get
				Return m_TransactionDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_TransactionDate, value, "TransactionDate")
			End Set
		End Property

		''' <summary>
		''' Gets/Sets Premium Commissionable
		''' </summary> 
		Public Property PremiumCommissionable() As Decimal
			Get
				Return m_PremiumCommissionable
			End Get
			Set(value As Decimal)
				SetFieldValue(m_PremiumCommissionable, value, "PremiumCommissionable")
			End Set
		End Property

		''' <summary>
		''' Gets/Sets Commission Earned
		''' </summary> 
		Public Property CommissionEarned() As Decimal
			Get
				Return m_CommissionEarned
			End Get
			Set(value As Decimal)
				SetFieldValue(m_CommissionEarned, value, "CommissionEarned")
			End Set
		End Property

		''' <summary>
		''' Gets/Sets Commission Rate
		''' </summary> 
		Public Property CommissionRate() As Decimal
			Get
				Return m_CommissionRate
			End Get
			Set(value As Decimal)
				SetFieldValue(m_CommissionRate, value, "CommissionRate")
			End Set
		End Property

		''' <summary>
		''' Gets/Sets Policy Image Number
		''' </summary> 
		Public Property PolicyImageNum() As Int32
			Get
				Return m_PolicyImageNum
			End Get
			Set(value As Int32)
				SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum")
			End Set
		End Property

		''' <summary>
		''' Gets/Sets Policy Id
		''' </summary> 
		Public Property PolicyId() As Int32
			Get
				Return m_PolicyId
			End Get
			Set(value As Int32)
				SetFieldValue(m_PolicyId, value, "PolicyId")
			End Set
		End Property

		''' <summary>
		''' Gets/Sets Bill Method Id
		''' </summary> 
		Public Property BillMethodId() As Int32
			Get
				Return m_BillMethodId
			End Get
			Set(value As Int32)
				SetFieldValue(m_BillMethodId, value, "BillMethodId")
			End Set
		End Property

		''' <summary>
		''' Gets/Sets Company State LOB Id
		''' </summary> 
		Public Property CompanyStateLobId() As Int32
			Get
				Return m_CompanyStateLobId
			End Get
			Set(value As Int32)
				SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId")
			End Set
		End Property

		''' <summary>
		''' Gets/Sets Agency Activity Id
		''' </summary> 
		Public Property AgencyActivityId() As Int32
			Get
				Return m_AgencyActivityId
			End Get
			Set(value As Int32)
				SetFieldValue(m_AgencyActivityId, value, "AgencyActivityId")
			End Set
		End Property

		''' <summary>
		''' Gets/Sets Effective Date
		''' </summary> 
		Public Property EffectiveDate() As InsDateTime
			Get
				Return m_EffectiveDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_EffectiveDate, value, "EffectiveDate")
			End Set
		End Property

		''' <summary>
		''' Gets/Sets Expiration Date
		''' </summary> 
		Public Property ExpirationDate() As InsDateTime
			Get
				Return m_ExpirationDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_ExpirationDate, value, "ExpirationDate")
			End Set
		End Property

#End Region

#Region "Serialization"

		''' <summary>
		''' Runs just before the object is written. A display name, policy number or description
		''' that is Nothing, empty or only whitespace is set to Nothing, so EmitDefaultValue drops
		''' it. For example, a PolicyNumber of "   " is not sent, and the receiver reads it back as
		''' String.Empty.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(m_PolicyHolderDisplayName) Then
				m_PolicyHolderDisplayName = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
				m_PolicyNumber = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_CommissionDescription) Then
				m_CommissionDescription = Nothing
			End If
		End Sub

		''' <summary>
		''' Runs after writing and puts String.Empty back into each string that was nulled above, so
		''' the sender's copy is not left holding Nothing. The original whitespace is not restored:
		''' "   " ends as "" once the object has been serialized.
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If m_PolicyHolderDisplayName Is Nothing Then
				m_PolicyHolderDisplayName = String.Empty
			End If
			If m_PolicyNumber Is Nothing Then
				m_PolicyNumber = String.Empty
			End If
			If m_CommissionDescription Is Nothing Then
				m_CommissionDescription = String.Empty
			End If
		End Sub

		''' <summary>
		''' On the receiving side, an omitted member leaves its field Nothing, and this hook turns
		''' it into String.Empty. After a round trip, the three string properties therefore read as
		''' empty rather than Nothing.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If m_PolicyHolderDisplayName Is Nothing Then
				m_PolicyHolderDisplayName = String.Empty
			End If
			If m_PolicyNumber Is Nothing Then
				m_PolicyNumber = String.Empty
			End If
			If m_CommissionDescription Is Nothing Then
				m_CommissionDescription = String.Empty
			End If
		End Sub

#End Region

	End Class

End Namespace
