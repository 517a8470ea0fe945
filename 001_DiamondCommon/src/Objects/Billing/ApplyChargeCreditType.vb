' Groups fourteen integer, decimal and Boolean values tied to a policy, such as PolicyId,
' CashAmount and BillingChargesCreditsTypeId, into one serializable data contract. It has no
' constructor and no serialization callbacks. Every getter returns its protected field, and every
' setter passes the new value, its wire name and True to the inherited SetFieldValue. Because each
' member uses EmitDefaultValue:=False, numbers equal to zero and flags equal to False are left out
' of the serialized form. They read back as those same defaults.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes

Namespace Objects.Billing
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ApplyChargeCreditType
		Inherits InsObject


#Region " Property Declarations"
		''' <summary>
		''' Only PolicyId carries a DataField name (policy_id). The other thirteen fields have a
		''' DataMember attribute only.
		''' </summary>
		<DataField("policy_id")> <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer
		''' <summary>
		''' Decimal keeps the amount exact. An amount of 0D is omitted from the payload and
		''' deserializes as 0, so a zero amount and an unset amount cannot be told apart.
		''' </summary>
		<DataMember(Name:="CashAmount", EmitDefaultValue:=False)> Protected m_CashAmount As Decimal
		<DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)> Protected m_BillingChargesCreditsTypeId As Integer
		<DataMember(Name:="AdjustNum", EmitDefaultValue:=False)> Protected m_AdjustNum As Integer
		<DataMember(Name:="BillingChargeCreditNum", EmitDefaultValue:=False)> Protected m_BillingChargeCreditNum As Integer
		''' <summary>
		''' A RenewalVer of 0 is dropped on the wire in the same way, so a receiver that needs to
		''' distinguish version 0 has no way to do so from the payload.
		''' </summary>
		<DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> Protected m_RenewalVer As Integer
		<DataMember(Name:="ReasonId", EmitDefaultValue:=False)> Protected m_ReasonId As Integer
		<DataMember(Name:="BillingAccountInvoiceId", EmitDefaultValue:=False)> Protected m_BillingAccountInvoiceId As Integer
		<DataMember(Name:="BillingAccountInvoiceNum", EmitDefaultValue:=False)> Protected m_BillingAccountInvoiceNum As Integer
		''' <summary>
		''' The four flags default to False and, like the numbers, are written only when True.
		''' </summary>
		<DataMember(Name:="IsAutomated", EmitDefaultValue:=False)> Protected m_IsAutomated As Boolean
		<DataMember(Name:="PrintInvoice", EmitDefaultValue:=False)> Protected m_PrintInvoice As Boolean
		<DataMember(Name:="ManualSchg", EmitDefaultValue:=False)> Protected m_ManualSchg As Boolean
		<DataMember(Name:="BypassAuthorityChecks", EmitDefaultValue:=False)> Protected m_BypassAuthorityChecks As Boolean

#End Region

		''' <summary>
		''' Each setter goes through SetFieldValue instead of assigning the field. The name it
		''' passes matches the member's DataMember name exactly, so the two names should be kept in
		''' step when renaming.
		''' </summary>
		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal Value As Integer)
				Me.SetFieldValue(m_PolicyId, Value, "PolicyId", True)
			End Set
		End Property

		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(ByVal Value As Integer)
				Me.SetFieldValue(m_PolicyImageNum, Value, "PolicyImageNum", True)
			End Set
		End Property

		Public Property CashAmount() As Decimal
			Get
				Return m_CashAmount
			End Get
			Set(ByVal Value As Decimal)
				Me.SetFieldValue(m_CashAmount, Value, "CashAmount", True)
			End Set
		End Property

		Public Property BillingChargesCreditsTypeId() As Integer
			Get
				Return m_BillingChargesCreditsTypeId
			End Get
			Set(ByVal Value As Integer)
				Me.SetFieldValue(m_BillingChargesCreditsTypeId, Value, "BillingChargesCreditsTypeId", True)
			End Set
		End Property

		Public Property AdjustNum() As Integer
			Get
				Return m_AdjustNum
			End Get
			Set(ByVal Value As Integer)
				Me.SetFieldValue(m_AdjustNum, Value, "AdjustNum", True)
			End Set
		End Property

		Public Property BillingChargeCreditNum() As Integer
			Get
				Return m_BillingChargeCreditNum
			End Get
			Set(ByVal Value As Integer)
				Me.SetFieldValue(m_BillingChargeCreditNum, Value, "BillingChargeCreditNum", True)
			End Set
		End Property

		Public Property RenewalVer() As Integer
			Get
				Return m_RenewalVer
			End Get
			Set(ByVal Value As Integer)
				Me.SetFieldValue(m_RenewalVer, Value, "RenewalVer", True)
			End Set
		End Property

		Public Property ReasonId() As Integer
			Get
				Return m_ReasonId
			End Get
			Set(ByVal Value As Integer)
				Me.SetFieldValue(m_ReasonId, Value, "ReasonId", True)
			End Set
		End Property

		Public Property BillingAccountInvoiceId() As Integer
			Get
				Return m_BillingAccountInvoiceId
			End Get
			Set(ByVal Value As Integer)
				Me.SetFieldValue(m_BillingAccountInvoiceId, Value, "BillingAccountInvoiceId", True)
			End Set
		End Property

		Public Property BillingAccountInvoiceNum() As Integer
			Get
				Return m_BillingAccountInvoiceNum
			End Get
			Set(ByVal Value As Integer)
				Me.SetFieldValue(m_BillingAccountInvoiceNum, Value, "BillingAccountInvoiceNum", True)
			End Set
		End Property

		Public Property IsAutomated() As Boolean
			Get
				Return m_IsAutomated
			End Get
			Set(ByVal Value As Boolean)
				Me.SetFieldValue(m_IsAutomated, Value, "IsAutomated", True)
			End Set
		End Property

		Public Property PrintInvoice() As Boolean
			Get
				Return m_PrintInvoice
			End Get
			Set(ByVal Value As Boolean)
				Me.SetFieldValue(m_PrintInvoice, Value, "PrintInvoice", True)
			End Set
		End Property

		Public Property ManualSchg() As Boolean
			Get
				Return m_ManualSchg
			End Get
			Set(ByVal Value As Boolean)
				Me.SetFieldValue(m_ManualSchg, Value, "ManualSchg", True)
			End Set
		End Property

		''' <summary>
		''' BypassAuthorityChecks is only carried as data here; nothing in this class reads it.
		''' </summary>
		Public Property BypassAuthorityChecks() As Boolean
			Get
				Return m_BypassAuthorityChecks
			End Get
			Set(ByVal Value As Boolean)
				Me.SetFieldValue(m_BypassAuthorityChecks, Value, "BypassAuthorityChecks", True)
			End Set
		End Property
	End Class
End Namespace
