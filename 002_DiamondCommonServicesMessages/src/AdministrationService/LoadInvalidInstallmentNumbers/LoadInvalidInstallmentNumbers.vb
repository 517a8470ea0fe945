' Declares the message pair whose request carries BillingPayPlanId and
' BillingPayPlanInstallmentNum and whose response returns an InsCollection of PayPlanInstallment
' in BillingPayPlanInstallmentData. Both are carried by the Request and Response message
' contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing
Namespace AdministrationService.LoadInvalidInstallmentNumbers

	''' <summary>The request data schema</summary>
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase
		'############################################################################
		' Properties
		'############################################################################
		<DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)> Private m_BillingPayPlanId As Long
		''' <summary>
		''' Both fields are Long with EmitDefaultValue False. An installment number of 0 is not
		''' written, and the receiver reads 0 for it anyway.
		''' </summary>
		<DataMember(Name:="BillingPayPlanInstallmentNum", EmitDefaultValue:=False)> Private m_BillingPayPlanInstallmentNum As Long
		'============================================================================
		'The Properties
		'============================================================================
#Region "Auto-Property"
		Public Property BillingPayPlanId() As Long
			Get
				Return m_BillingPayPlanId
			End Get
			Set(ByVal Value As Long)
				m_BillingPayPlanId = Value
			End Set
		End Property
		Public Property BillingPayPlanInstallmentNum() As Long
			Get
				Return m_BillingPayPlanInstallmentNum
			End Get
			Set(ByVal Value As Long)
				m_BillingPayPlanInstallmentNum = Value
			End Set
		End Property
#End Region
	End Class

	<DataContract()> _
	 <KnownType(GetType(Diamond.Common.Objects.Billing.PayPlanInstallment))> _
	Public Class ResponseData
		Inherits ResponseDataBase
		'============================================================================
		'Member Variables
		'============================================================================
		<DataMember(Name:="BillingPayPlanInstallmentData", EmitDefaultValue:=False)> Private m_billingpayplaninstallmentdata As New InsCollection(Of Diamond.Common.Objects.Billing.PayPlanInstallment)
		'============================================================================
		'The Properties
		'============================================================================
#Region "Auto-Property"
		''' <summary>
		''' The field name is all lower case, which does not matter in Visual Basic; the wire name
		''' comes from the DataMember attribute. Built with New, the collection starts empty. After
		''' deserialization it is Nothing when the sender left it out.
		''' </summary>
		Public Property BillingPayPlanInstallmentData() As InsCollection(Of Diamond.Common.Objects.Billing.PayPlanInstallment)
			Get
				Return m_billingpayplaninstallmentdata
			End Get
			Set(value As InsCollection(Of Diamond.Common.Objects.Billing.PayPlanInstallment))
				m_billingpayplaninstallmentdata = value
			End Set
		End Property
#End Region
	End Class
	<MessageContract(WrapperName:="LoadInvalidInstallmentNumbers.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' Shares its request member names with LoadOtherInstallments but has its own wrapper name and
	''' response member name.
	''' </summary>
	<MessageContract(WrapperName:="LoadInvalidInstallmentNumbers.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		''' <summary>
		''' An explicit constructor that only calls the base one, matching the implicit constructor
		''' that Request gets.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
End Namespace
