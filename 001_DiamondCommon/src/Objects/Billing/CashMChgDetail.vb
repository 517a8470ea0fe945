' Holds one row of BillingCashMChgDetail; its DataTable attribute lists policy_id,
' billingcashdetail_num and billingchargecredit_num, and the first two are also CashDetail
' columns. The first four properties write through the inherited SetFieldValue. StatusCode, Dscr,
' CashaddedDate, RenewalVer and PolicyNumber assign their fields directly, so whatever
' SetFieldValue does on a change does not happen for them. Serialization hooks bracket each write:
' a blank Dscr becomes Nothing and an empty CashaddedDate is put into its nothing state. Both are
' restored afterward and after each read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Billing

	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("Connection_Company", "BillingCashMChgDetail", "", "policy_id", "billingcashdetail_num", "billingchargecredit_num")> _
	Partial Public Class CashMChgDetail
		Inherits InsTableObject
		Implements IStatusCode

		#Region "Protected Variables"

		''' <summary>
		''' The m_BillingCashDetailNum.
		''' </summary>
		<DataField("billingcashdetail_num")>
		<DataMember(Name:="BillingCashDetailNum", EmitDefaultValue:=False)>
		Protected m_BillingCashDetailNum As Integer

		''' <summary>
		''' The m_Amount.
		''' </summary>
		<DataField("amount")>
		<DataMember(Name:="Amount", EmitDefaultValue:=False)>
		Protected m_Amount As Decimal

		''' <summary>
		''' The m_BillingChargeCreditNum.
		''' </summary>
		<DataField("billingchargecredit_num")>
		<DataMember(Name:="BillingChargeCreditNum", EmitDefaultValue:=False)>
		Protected m_BillingChargeCreditNum As Integer

		''' <summary>
		''' The m_PolicyId.
		''' </summary>
		<DataField("policy_id")>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Protected m_PolicyId As Integer

		''' <summary>
		''' The m_Dscr.
		''' </summary>
		<DataField("dscr", True)>
		<DataMember(Name:="Dscr", EmitDefaultValue:=False)>
		Protected m_Dscr As String

		''' <summary>
		''' The m_CashaddedDate.
		''' </summary>
		<DataField("added_date", True)>
		<DataMember(Name:="CashaddedDate", EmitDefaultValue:=False)>
		Protected m_CashaddedDate As InsDateTime

		''' <summary>
		''' The m_RenewalVer.
		''' </summary>
		<DataField("renewal_ver", True)>
		<DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
		Protected m_RenewalVer As Integer

		''' <summary>
		''' The m_PolicyNumber.
		''' </summary>
		<DataField("current_policy", True)>
		<DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
		Protected m_PolicyNumber As String

		#End Region

		#Region "Constructors"

		''' <summary>
		''' Default constructor 
		''' </summary>
		Public Sub New()
			' No field has an initializer, so Dscr and PolicyNumber start as Nothing until set or
			' loaded.
			MyBase.New()
		End Sub

		#End Region

		#Region "Public Properties"

		''' <summary>
		''' Gets or sets the BillingCashDetailNum.
		''' </summary>
		Public Property BillingCashDetailNum As Integer
			Get
				Return m_BillingCashDetailNum
			End Get
			Set(ByVal Value As Integer)
				' This setter and the three after it are the only ones in this class that go
				' through SetFieldValue.
				SetFieldValue(m_BillingCashDetailNum, Value, "BillingCashDetailNum", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Amount.
		''' </summary>
		Public Property Amount As Decimal
			Get
				Return m_Amount
			End Get
			Set(ByVal Value As Decimal)
				' With EmitDefaultValue:=False an Amount of 0D is not written and comes back as 0D
				' on read.
				SetFieldValue(m_Amount, Value, "Amount", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the BillingChargeCreditNum.
		''' </summary>
		Public Property BillingChargeCreditNum As Integer
			Get
				Return m_BillingChargeCreditNum
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_BillingChargeCreditNum, Value, "BillingChargeCreditNum", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the PolicyId.
		''' </summary>
		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_PolicyId, Value, "PolicyId", True)
			End Set
		End Property

		#End Region

		#Region "Serialization Methods"

		''' <summary>
		''' Before writing, a blank Dscr becomes Nothing so it can be omitted. An empty
		''' CashaddedDate is switched to its nothing state through its own methods, the date
		''' counterpart of the string step. PolicyNumber is not handled here, so a whitespace value
		''' is written as it is.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Dscr) Then
				m_Dscr = Nothing
			End If
			If m_CashaddedDate.IsEmpty Then
				m_CashaddedDate.SetToNothing()
			End If
		End Sub

		''' <summary>
		''' After writing, both changes are reversed so the object in memory again holds
		''' String.Empty and an empty date. A Dscr of "  " therefore comes back as String.Empty.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Dscr Is Nothing Then
				m_Dscr = String.Empty
			End If
			If m_CashaddedDate.IsNothing Then
				m_CashaddedDate.SetToEmpty()
			End If
		End Sub

		''' <summary>
		''' After reading, a Dscr or date left in its nothing state is normalized the same way, so
		''' callers get String.Empty and an empty date.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_Dscr Is Nothing Then
				m_Dscr = String.Empty
			End If
			If m_CashaddedDate.IsNothing Then
				m_CashaddedDate.SetToEmpty()
			End If
		End Sub

		#End Region

		''' <summary>
		''' Gets or sets the StatusCode.
		''' </summary>
		Public Property StatusCode As Integer Implements IStatusCode.StatusCode
			Get
				Return m_StatusCode
			End Get
			Set(ByVal value As Integer)
				' Assigns the field directly, unlike CashDetail.StatusCode, so the change is not
				' passed through SetFieldValue.
				m_StatusCode = value
			End Set
		End Property
		''' <summary>
		''' Serialized through DataMember but carries no DataField attribute; 0 is omitted on write.
		''' </summary>
		<DataMember(Name:="StatusCode", EmitDefaultValue:=False)>
		Protected m_StatusCode As Integer

		''' <summary>
		''' Gets or sets the Dscr.
		''' </summary>
		Public Property Dscr As String
			Get
				Return m_Dscr
			End Get
			Set(ByVal value As String)
				' Nothing or blank is stored as given; only the serialization hooks normalize it.
				m_Dscr = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the CashaddedDate.
		''' </summary>
		Public Property CashaddedDate As InsDateTime
			Get
				Return m_CashaddedDate
			End Get
			Set(ByVal value As InsDateTime)
				' Direct assignment; the field maps to the added_date column through its DataField
				' attribute.
				m_CashaddedDate = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the RenewalVer.
		''' </summary>
		Public Property RenewalVer As Integer
			Get
				Return m_RenewalVer
			End Get
			Set(ByVal value As Integer)
				m_RenewalVer = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the PolicyNumber.
		''' </summary>
		Public Property PolicyNumber As String
			Get
				Return m_PolicyNumber
			End Get
			Set(ByVal value As String)
				' PolicyNumber maps to current_policy, the same column that CashDetail exposes as
				' CurrentPolicy.
				m_PolicyNumber = value
			End Set
		End Property

	End Class


End Namespace
