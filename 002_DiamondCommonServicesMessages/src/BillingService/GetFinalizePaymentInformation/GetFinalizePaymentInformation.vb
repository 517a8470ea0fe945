' Defines the messages that fetch what is needed to finalize a payment on a policy. The caller
' sends the policy Image and whether service charges are to be included. The service returns the
' payment amount and a BillingPolicyInfo, and Request and Response wrap both as WCF message
' contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing
Imports Diamond.Common.Objects.Policy

Namespace BillingService.GetFinalizePaymentInformation
	<DataContract()> _
	Public Class RequestData

		Inherits RequestDataBase

		''' <summary>
		''' False is omitted from the message and read back as False, so leaving this unset behaves
		''' the same as sending False.
		''' </summary>
		<DataMember(Name:="IncludeServiceCharges", EmitDefaultValue:=False)> _
		Private m_IncludeServiceCharges As Boolean

		<DataMember(Name:="Image", EmitDefaultValue:=False)> _
		Private m_Image As Image


		Public Sub New()
		End Sub

		Public Property IncludeServiceCharges() As Boolean
			Get
				Return m_IncludeServiceCharges
			End Get
			Set(ByVal value As Boolean)
				m_IncludeServiceCharges = value
			End Set
		End Property

		Public Property Image() As Image
			Get
				Return m_Image
			End Get
			Set(ByVal value As Image)
				m_Image = value
			End Set
		End Property

	End Class

	<DataContract()> _
   Public Class ResponseData

		Inherits ResponseDataBase

		<DataMember(Name:="PaymentAmount", EmitDefaultValue:=False)> _
		Private m_PaymentAmount As Decimal

		''' <summary>
		''' PolicyInformation starts as Nothing; when the service leaves it unset, the element is
		''' omitted and the caller gets Nothing.
		''' </summary>
		<DataMember(Name:="PolicyInformation", EmitDefaultValue:=False)> _
		Private m_PolicyInformation As BillingPolicyInfo

		Public Sub New()
		End Sub


		Public Property PaymentAmount() As Decimal
			Get
				Return m_PaymentAmount
			End Get
			Set(ByVal value As Decimal)
				m_PaymentAmount = value
			End Set
		End Property

		Public Property PolicyInformation() As BillingPolicyInfo
			Get
				Return m_PolicyInformation
			End Get
			Set(ByVal value As BillingPolicyInfo)
				m_PolicyInformation = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="GetFinalizePaymentInformation.Request")> _
   Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="GetFinalizePaymentInformation.Response")> _
   Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
