' Holds one installment of a billing pay plan as a serializable data object. Each stored value
' sits in a protected field that carries two names: a column name from the nested Columns
' constants and a data-contract member name. Each value is read through a property, and each
' setter passes the new value to the inherited SetFieldValue along with the property's name. A
' field and its column constant must stay paired, so changing a constant changes the column that
' field is tied to.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.DataAccess
Imports Diamond.Common.Attributes

Namespace Objects.Billing
''' <summary>
''' The table attribute takes its column list from the pay plan id and installment number constants
''' in Columns. DataFieldMissing separately lists two added-date column names as literal strings.
''' </summary>
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "BillingPayPlanInstallment", "", New String() {Billing.PayPlanInstallment.Columns.BillingPayPlanId, Billing.PayPlanInstallment.Columns.BillingPayPlanInstallmentNum}), DataFieldMissing(New String() {"pcadded_date", "added_date"})> Public Class PayPlanInstallment
	Inherits InsObject

#Region " Public classes "

#Region " Public Class Columns "

	''' <summary>
	''' These strings are read both by the class attribute and by each DataField tag below, so
	''' editing one value changes every place that refers to it.
	''' </summary>
	Public Class Columns

		Public Const AccountServiceChargeAmount As String = "accountservicechargeamount"
		Public Const BillingPayPlanId As String = "billingpayplan_id"
		Public Const BillingPayPlanInstallmentNum As String = "billingpayplaninstallment_num"
		Public Const FkBillingPayPlanInstallmentBillingPayPlan As String = "fk_BillingPayPlanInstallment_BillingPayPlan"
		Public Const InstallmentInterval As String = "installmentinterval"
		Public Const PercentOfTotalPrem As String = "percent_of_total_prem"
		Public Const ProratedInterval As String = "proratedinterval"
		Public Const ServiceChargeAmount As String = "servicechargeamount"

	End Class

#End Region

#End Region

#Region " Constructors "

#End Region

#Region " Class Members "

	''' <summary>
	''' With EmitDefaultValue False, a charge of zero is left out when serialized. On read, the
	''' missing member leaves the Decimal at its default of zero, so a zero still round-trips as
	''' zero.
	''' </summary>
	<DataField(Columns.ServiceChargeAmount), DataMember(Name:="ServiceChargeAmount", EmitDefaultValue:=False)> _
	Protected m_ServiceChargeAmount As Decimal
	<DataField(Columns.InstallmentInterval), DataMember(Name:="InstallmentInterval", EmitDefaultValue:=False)> _
	Protected m_InstallmentInterval As Integer
	<DataField(Columns.PercentOfTotalPrem), DataMember(Name:="PercentOfTotalPrem", EmitDefaultValue:=False)> _
	Protected m_PercentOfTotalPrem As Decimal
	<DataField(Columns.BillingPayPlanId), DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)> _
	Protected m_BillingPayPlanId As Integer
	<DataField(Columns.ProratedInterval), DataMember(Name:="ProratedInterval", EmitDefaultValue:=False)> _
	Protected m_ProratedInterval As Integer
	''' <summary>
	''' The installment number appears twice: as a field here and in the class attribute's column
	''' list beside the pay plan id.
	''' </summary>
	<DataField(Columns.BillingPayPlanInstallmentNum), DataMember(Name:="BillingPayPlanInstallmentNum", EmitDefaultValue:=False)> _
	Protected m_BillingPayPlanInstallmentNum As Integer
 <DataField(Columns.AccountServiceChargeAmount), DataMember(Name:="AccountServiceChargeAmount", EmitDefaultValue:=False)> _
	Protected m_AccountServiceChargeAmount As Decimal

#End Region

#Region " Properties "

	Public Property ServiceChargeAmount() As Decimal
		Get
			Return m_ServiceChargeAmount
		End Get
		Set(ByVal value As Decimal)
			' Every setter passes its property name as a literal string, so renaming a property
			' does not update that text.
			SetFieldValue(m_ServiceChargeAmount, value, "ServiceChargeAmount")
		End Set
	End Property

 Public Property InstallmentInterval() As Integer
  Get
   Return m_InstallmentInterval
  End Get
  Set(ByVal value As Integer)
   SetFieldValue(m_InstallmentInterval, value, "InstallmentInterval")
  End Set
 End Property

	Public Property PercentOfTotalPrem() As Decimal
		Get
			Return m_PercentOfTotalPrem
		End Get
		Set(ByVal value As Decimal)
			SetFieldValue(m_PercentOfTotalPrem, value, "PercentOfTotalPrem")
		End Set
	End Property

	Public Property BillingPayPlanId() As Integer
		Get
			Return m_BillingPayPlanId
		End Get
		Set(ByVal value As Integer)
			SetFieldValue(m_BillingPayPlanId, value, "BillingPayPlanId")
		End Set
	End Property

	Public Property ProratedInterval() As Integer
		Get
			Return m_ProratedInterval
		End Get
		Set(ByVal value As Integer)
			SetFieldValue(m_ProratedInterval, value, "ProratedInterval")
		End Set
	End Property
	Public Property BillingPayPlanInstallmentNum() As Integer
		Get
			Return m_BillingPayPlanInstallmentNum
		End Get
		Set(ByVal value As Integer)
			SetFieldValue(m_BillingPayPlanInstallmentNum, value, "BillingPayPlanInstallmentNum")
		End Set
	End Property

 Public Property AccountServiceChargeAmount() As Decimal
  Get
   Return m_AccountServiceChargeAmount
  End Get
  Set(ByVal value As Decimal)
   SetFieldValue(m_AccountServiceChargeAmount, value, "AccountServiceChargeAmount")
  End Set
 End Property

#End Region

#Region " Methods "

#End Region

End Class
End Namespace
