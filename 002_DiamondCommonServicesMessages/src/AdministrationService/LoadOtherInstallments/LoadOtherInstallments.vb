' Declares the message pair whose request carries BillingPayPlanId and
' BillingPayPlanInstallmentNum and whose response returns an InsCollection of PayPlanInstallment
' in PayPlanInstallmentRecords. Both are carried by the Request and Response message contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace AdministrationService.LoadOtherInstallments

	''' <summary>The request data schema</summary>
	<DataContract()> _
   Public Class RequestData
		Inherits RequestDataBase
		'############################################################################
		' Properties
		'############################################################################
		<DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)> Private m_billingpayplanid As Long
#Region "Auto-Property"
		''' <summary>
		''' A plan ID of 0 is not written because EmitDefaultValue is False, but the receiver reads
		''' 0 anyway.
		''' </summary>
		Public Property BillingPayPlanId() As Long
			Get
				Return m_billingpayplanid
			End Get
			Set(ByVal value As Long)
				m_billingpayplanid = value
			End Set
		End Property
#End Region

		''' <summary>
		''' This field is declared after the first property, but source order does not matter here.
		''' The serializer orders members that lack an explicit Order by name.
		''' </summary>
		<DataMember(Name:="BillingPayPlanInstallmentNum", EmitDefaultValue:=False)> Private m_billingpayplaninstallmentnum As Long
#Region "Auto-Property"
		Public Property BillingPayPlanInstallmentNum() As Long
			Get
				Return m_billingpayplaninstallmentnum
			End Get
			Set(ByVal value As Long)
				m_billingpayplaninstallmentnum = value
			End Set
		End Property

#End Region

	End Class

	<DataContract()> _
   <KnownType(GetType(Diamond.Common.Objects.Billing.PayPlanInstallment))> _
   Public Class ResponseData
		Inherits ResponseDataBase

		'############################################################################
		' Properties
		'############################################################################
		<DataMember(Name:="PayPlanInstallmentRecords", EmitDefaultValue:=False)> Private m_payplaninstallmentrecords As New InsCollection(Of Diamond.Common.Objects.Billing.PayPlanInstallment)
#Region "Auto-Property"
		''' <summary>
		''' Built with New, this starts empty and is written as an empty list. A received response
		''' that left it out holds Nothing, since initializers are skipped.
		''' </summary>
		Public Property PayPlanInstallmentRecords() As InsCollection(Of Diamond.Common.Objects.Billing.PayPlanInstallment)
			Get
				Return m_payplaninstallmentrecords
			End Get
			Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Billing.PayPlanInstallment))
				m_payplaninstallmentrecords = value
			End Set
		End Property
#End Region
	End Class

	<MessageContract(WrapperName:="LoadOtherInstallments.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class
	<MessageContract(WrapperName:="LoadOtherInstallments.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		''' <summary>
		''' Only calls the base constructor; Request relies on the implicit one.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
End Namespace
