' Holds the billing figures for one invoice of a policy: policy and image numbers, renewal
' version, pay plan, amounts due, tax, cancel dates, renewal and reinstatement amounts, and a scan
' line. The DataTable attribute keys rows on policy_id plus a second column, and each property
' setter passes its field, value and property name to SetFieldValue. The serialization callbacks
' share ScanLine and DueDate. Blank values are switched to a null form just before writing, so
' EmitDefaultValue:=False can leave them out, and are switched back after writing and after
' reading. The ScanLine getter adds a final guard so it never returns Nothing.
Imports System.Runtime.Serialization


Namespace Objects.Billing

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<Diamond.Common.Attributes.DataTable("Connection_Company", "BillingInvoiceData", "", "policy_id", "billinginvoice_num")>
	Public Class BillingInvoiceData
		Inherits InsTableObject

#Region "Constructor"
		Public Sub New()
			' Only ScanLine is pre-set; InvoiceNumber and the three dates start in their default
			' state.
			m_ScanLine = String.Empty
		End Sub
#End Region

#Region "Serialization Callbacks"
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Example: a scan line of four spaces becomes Nothing here, so no ScanLine member is
			' written.
			If String.IsNullOrWhiteSpace(m_ScanLine) Then m_ScanLine = Nothing
			' An empty due date is moved to its nothing state for the same reason; LegalCancelDate
			' and CancelDate are written as they stand.
			If m_DueDate.IsEmpty Then m_DueDate.SetToNothing()
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Reverses what OnSerializingMethod did, so the sending instance again holds
			' String.Empty and an empty due date after the write.
			If m_ScanLine Is Nothing Then m_ScanLine = String.Empty
			If m_DueDate.IsNothing Then m_DueDate.SetToEmpty
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' A sender that omitted ScanLine or DueDate leaves them in their null form here; they
			' are turned back into String.Empty and an empty date, so received objects look like
			' newly built ones.
			If m_ScanLine Is Nothing Then m_ScanLine = String.Empty
			If m_DueDate.IsNothing Then m_DueDate.SetToEmpty
		End Sub
#End Region

#Region "Members"
		<Diamond.Common.Attributes.DataField("policy_id")> _
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Protected m_PolicyId As Integer

		<Diamond.Common.Attributes.DataField("policyimage_num")> _
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
		Protected m_PolicyImageNum As Integer

		<Diamond.Common.Attributes.DataField("renewal_ver")> _
		<DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> _
		Protected m_RenewalVer As Integer

		<Diamond.Common.Attributes.DataField("billinginvoicedata_num")> _
		<DataMember(Name:="BillingInvoiceDataNum", EmitDefaultValue:=False)> _
		Protected m_BillingInvoiceDataNum As Integer

		<Diamond.Common.Attributes.DataField("policyform_num")> _
		<DataMember(Name:="PolicyFormNum", EmitDefaultValue:=False)> _
		Protected m_PolicyFormNum As Integer

		''' <summary>
		''' Column current_billingpayplan_id maps to the contract member CurrentPayplanId; several
		''' members below also use contract names that differ from their columns, so check both
		''' attributes when renaming.
		''' </summary>
		<Diamond.Common.Attributes.DataField("current_billingpayplan_id")> _
		<DataMember(Name:="CurrentPayplanId", EmitDefaultValue:=False)> _
		Protected m_CurrentPayplanId As Integer

		''' <summary>
		''' Unlike ScanLine, this string is neither initialized nor touched by the callbacks, so it
		''' can be Nothing, and blank text is still written.
		''' </summary>
		<Diamond.Common.Attributes.DataField("invoice_number")> _
		<DataMember(Name:="InvoiceNumber", EmitDefaultValue:=False)> _
		Protected m_InvoiceNumber As String

		''' <summary>
		''' Decimal members omit their default of 0 when written, and a receiver sees 0 either way,
		''' so an unset amount and a zero amount cannot be told apart after a round trip.
		''' </summary>
		<Diamond.Common.Attributes.DataField("past_due_amount")> _
		<DataMember(Name:="PastDueAmount", EmitDefaultValue:=False)> _
		Protected m_PastDueAmount As Decimal

		''' <summary>
		''' Of the three InsDateTime fields, this is the only one the callbacks switch between its
		''' empty and nothing states.
		''' </summary>
		<Diamond.Common.Attributes.DataField("due_date")> _
		<DataMember(Name:="DueDate", EmitDefaultValue:=False)> _
		Protected m_DueDate As InsDateTime

		<Diamond.Common.Attributes.DataField("current_due_amount")> _
		<DataMember(Name:="CurrentDueAmount", EmitDefaultValue:=False)> _
		Protected m_CurrentDueAmount As Decimal

		<Diamond.Common.Attributes.DataField("fullpay_amount")> _
		<DataMember(Name:="FullPayAmount", EmitDefaultValue:=False)> _
		Protected m_FullPayAmount As Decimal

		<Diamond.Common.Attributes.DataField("legal_cancel_date")> _
		<DataMember(Name:="LegalCancelDate", EmitDefaultValue:=False)> _
		Protected m_LegalCancelDate As InsDateTime

		<Diamond.Common.Attributes.DataField("cancel_date")> _
		<DataMember(Name:="CancelDate", EmitDefaultValue:=False)> _
		Protected m_CancelDate As InsDateTime

		<Diamond.Common.Attributes.DataField("tax_rate")> _
		<DataMember(Name:="TaxRate", EmitDefaultValue:=False)> _
		Protected m_TaxRate As Decimal

		<Diamond.Common.Attributes.DataField("tax_amount")> _
		<DataMember(Name:="TaxAmount", EmitDefaultValue:=False)> _
		Protected m_TaxAmount As Decimal

		<Diamond.Common.Attributes.DataField("scanline")> _
		<DataMember(Name:="ScanLine", EmitDefaultValue:=False)> _
		Protected m_ScanLine As String

		''' <summary>
		''' Column renew_amt maps to the contract member RenewAmount, so the short column name does
		''' not appear in the serialized form.
		''' </summary>
		<Diamond.Common.Attributes.DataField("renew_amt")> _
		<DataMember(Name:="RenewAmount", EmitDefaultValue:=False)> _
		Protected m_RenewAmount As Decimal

		<Diamond.Common.Attributes.DataField("fullpay_amount_with_renewal")> _
		<DataMember(Name:="FullPayAmountWithRenewal", EmitDefaultValue:=False)> _
		Protected m_FullPayAmountWithRenewal As Decimal

		''' <summary>
		''' Column is_revised_offer maps to IsRevisedRenewalOffer; a False value is omitted when
		''' written and reads back as False.
		''' </summary>
		<Diamond.Common.Attributes.DataField("is_revised_offer")> _
		<DataMember(Name:="IsRevisedRenewalOffer", EmitDefaultValue:=False)> _
		Protected m_IsRevisedRenewalOffer As Boolean

		''' <summary>
		''' The columns reinstate_amt and reinstate_fullpay_amt map to the longer contract names
		''' ReinstatementAmount and ReinstatementFullPayAmount.
		''' </summary>
		<Diamond.Common.Attributes.DataField("reinstate_amt")> _
		<DataMember(Name:="ReinstatementAmount", EmitDefaultValue:=False)> _
		Protected m_ReinstatementAmount As Decimal

		<Diamond.Common.Attributes.DataField("reinstate_fullpay_amt")> _
		<DataMember(Name:="ReinstatementFullPayAmount", EmitDefaultValue:=False)> _
		Protected m_ReinstatementFullPayAmount As Decimal

#End Region

#Region "Public Properties"
		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(value As Integer)
				SetFieldValue(m_PolicyId, value, "PolicyId", True)
			End Set
		End Property

		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
			End Set
		End Property

		Public Property RenewalVer() As Integer
			Get
				Return m_RenewalVer
			End Get
			Set(value As Integer)
				SetFieldValue(m_RenewalVer, value, "RenewalVer", True)
			End Set
		End Property

		Public Property BillingInvoiceDataNum() As Integer
			Get
				Return m_BillingInvoiceDataNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_BillingInvoiceDataNum, value, "BillingInvoiceDataNum", True)
			End Set
		End Property

		Public Property PolicyFormNum() As Integer
			Get
				Return m_PolicyFormNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_PolicyFormNum, value, "PolicyFormNum", True)
			End Set
		End Property

		Public Property CurrentPayplanId() As Integer
			Get
				Return m_CurrentPayplanId
			End Get
			Set(value As Integer)
				SetFieldValue(m_CurrentPayplanId, value, "CurrentPayplanId", True)
			End Set
		End Property

		Public Property InvoiceNumber() As String
			Get
				Return m_InvoiceNumber
			End Get
			Set(value As String)
				SetFieldValue(m_InvoiceNumber, value, "InvoiceNumber", True)
			End Set
		End Property

		Public Property PastDueAmount() As Decimal
			Get
				Return m_PastDueAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_PastDueAmount, value, "PastDueAmount", True)
			End Set
		End Property

		Public Property DueDate() As InsDateTime
			Get
				' While a write is in progress, between the two serializing callbacks, this can
				' return the nothing state of an empty date rather than its empty state.
				Return m_DueDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_DueDate, value, "DueDate", True)
			End Set
		End Property

		Public Property CurrentDueAmount() As Decimal
			Get
				Return m_CurrentDueAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_CurrentDueAmount, value, "CurrentDueAmount", True)
			End Set
		End Property

		Public Property FullPayAmount() As Decimal
			Get
				Return m_FullPayAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_FullPayAmount, value, "FullPayAmount", True)
			End Set
		End Property

		Public Property LegalCancelDate() As InsDateTime
			Get
				Return m_LegalCancelDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_LegalCancelDate, value, "LegalCancelDate", True)
			End Set
		End Property

		Public Property CancelDate() As InsDateTime
			Get
				Return m_CancelDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_CancelDate, value, "CancelDate", True)
			End Set
		End Property

		Public Property TaxRate() As Decimal
			Get
				Return m_TaxRate
			End Get
			Set(value As Decimal)
				SetFieldValue(m_TaxRate, value, "TaxRate", True)
			End Set
		End Property

		Public Property TaxAmount() As Decimal
			Get
				Return m_TaxAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_TaxAmount, value, "TaxAmount", True)
			End Set
		End Property

		Public Property ScanLine() As String
			Get
				' Replaces a Nothing field, for example one assigned through the Protected member,
				' so readers always get a string even before any callback has run.
				If m_ScanLine Is Nothing Then m_ScanLine = String.Empty
				Return m_ScanLine
			End Get
			Set(value As String)
				SetFieldValue(m_ScanLine, value, "ScanLine", True)
			End Set
		End Property

		Public Property RenewAmount() As Decimal
			Get
				Return m_RenewAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_RenewAmount, value, "RenewAmount", True)
			End Set
		End Property

		Public Property FullPayAmountWithRenewal() As Decimal
			Get
				Return m_FullPayAmountWithRenewal
			End Get
			Set(value As Decimal)
				SetFieldValue(m_FullPayAmountWithRenewal, value, "FullPayAmountWithRenewal", True)
			End Set
		End Property

		Public Property IsRevisedRenewalOffer() As Boolean
			Get
				Return m_IsRevisedRenewalOffer
			End Get
			Set(value As Boolean)
				SetFieldValue(m_IsRevisedRenewalOffer, value, "IsRevisedRenewalOffer", True)
			End Set
		End Property

		Public Property ReinstatementAmount() As Decimal
			Get
				Return m_ReinstatementAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_ReinstatementAmount, value, "ReinstatementAmount", True)
			End Set
		End Property

		Public Property ReinstatementFullPayAmount() As Decimal
			Get
				Return m_ReinstatementFullPayAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_ReinstatementFullPayAmount, value, "ReinstatementFullPayAmount", True)
			End Set
		End Property

#End Region

	End Class

End Namespace
