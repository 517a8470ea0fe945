' Message types for deciding whether to show the continue-without-payment link. RequestData sends
' a policy Image, a down payment amount and preview billing Data, and ResponseData returns one
' ShowContinuePayLink flag. Request and Response tie these data classes to WCF message contracts
' by wrapper name, and default-valued members are omitted when serialized.
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports System.ServiceModel
Imports Diamond.Common.Services

Namespace BillingService.ShowContinueWithoutPaymentLink

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Image and PreviewBillingData have no lazy creation. They are Nothing until assigned, and
		''' a Nothing value is left out of the message.
		''' </summary>
		<DataMember(Name:="Image", EmitDefaultValue:=False)> Private m_Image As Common.Objects.Policy.Image
		Public Property [Image] As Common.Objects.Policy.Image
			Get
				Return Me.m_Image
			End Get
			Set(ByVal value As Common.Objects.Policy.Image)
				Me.m_Image = value
			End Set
		End Property

		''' <summary>
		''' A down payment of 0 is not emitted and arrives as 0.
		''' </summary>
		<DataMember(Name:="DownPaymentAmount", EmitDefaultValue:=False)> Private m_DownPaymentAmount As Decimal
		Public Property [DownPaymentAmount] As Decimal
			Get
				Return Me.m_DownPaymentAmount
			End Get
			Set(ByVal value As Decimal)
				Me.m_DownPaymentAmount = value
			End Set
		End Property

		<DataMember(Name:="PreviewBillingData", EmitDefaultValue:=False)> Private m_PreviewBillingData As Common.Objects.Billing.Data
		Public Property [PreviewBillingData] As Common.Objects.Billing.Data
			Get
				Return Me.m_PreviewBillingData
			End Get
			Set(ByVal value As Common.Objects.Billing.Data)
				Me.m_PreviewBillingData = value
			End Set
		End Property
	End Class
End Namespace

Namespace BillingService.ShowContinueWithoutPaymentLink

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' False is never sent, so the caller reads False when the flag was not set.
		''' </summary>
		<DataMember(Name:="ShowContinuePayLink", EmitDefaultValue:=False)> Private m_ShowContinuePayLink As Boolean
		Public Property [ShowContinuePayLink] As Boolean
			Get
				Return Me.m_ShowContinuePayLink
			End Get
			Set(ByVal value As Boolean)
				Me.m_ShowContinuePayLink = value
			End Set
		End Property
	End Class
End Namespace

Namespace BillingService.ShowContinueWithoutPaymentLink

	<MessageContract(WrapperName:="ShowContinueWithoutPaymentLink.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace

Namespace BillingService.ShowContinueWithoutPaymentLink

	<MessageContract(WrapperName:="ShowContinueWithoutPaymentLink.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
