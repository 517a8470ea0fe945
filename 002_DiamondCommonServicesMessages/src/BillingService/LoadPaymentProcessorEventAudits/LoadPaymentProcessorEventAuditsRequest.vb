' Message types for loading payment processor event audits for a client. RequestData sends a
' ClientId, and ResponseData returns a collection of PaymentProcessorEventAudit items. Request and
' Response pair these data classes with WCF message contracts. The audits collection has no lazy
' creation, so it stays Nothing until something assigns it.
Imports Diamond.Common.Services.Messages.BillingService.LoadPaymentProcessorEventAudits
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports System.ServiceModel

Namespace BillingService.LoadPaymentProcessorEventAudits

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClientId", EmitDefaultValue:=False)> Private m_ClientId As Int32
		Public Property [ClientId] As Int32
			Get
				Return Me.m_ClientId
			End Get
			Set(ByVal value As Int32)
				Me.m_ClientId = value
			End Set
		End Property
	End Class
End Namespace

Namespace BillingService.LoadPaymentProcessorEventAudits

	<DataContract()>
	<KnownType(GetType(Common.Objects.Billing.PaymentProcessorEventAudit))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' With no initializer or lazy getter, the property returns Nothing until a collection is
		''' assigned. A response whose collection is Nothing omits the member, so the receiver also
		''' reads Nothing.
		''' </summary>
		<DataMember(Name:="PaymentProcessorEventAudits", EmitDefaultValue:=False)> Private m_PaymentProcessorEventAudits As Common.Objects.InsCollection(Of Common.Objects.Billing.PaymentProcessorEventAudit)
		Public Property [PaymentProcessorEventAudits] As Common.Objects.InsCollection(Of Common.Objects.Billing.PaymentProcessorEventAudit)
			Get
				Return Me.m_PaymentProcessorEventAudits
			End Get
			Set(ByVal value As Common.Objects.InsCollection(Of Common.Objects.Billing.PaymentProcessorEventAudit))
				Me.m_PaymentProcessorEventAudits = value
			End Set
		End Property

		#Region "Serialization Callback Methods"
		''' <summary>
		''' These three callbacks are hooked into serialization by their attributes but have empty
		''' bodies, so they leave the collection as it is.
		''' </summary>
		<System.Runtime.Serialization.OnSerializingAttribute()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<System.Runtime.Serialization.OnSerializedAttribute()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<System.Runtime.Serialization.OnDeserializedAttribute()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

		#End Region
	End Class
End Namespace

Namespace BillingService.LoadPaymentProcessorEventAudits

	<MessageContract(WrapperName:="LoadPaymentProcessorEventAudits.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace

Namespace BillingService.LoadPaymentProcessorEventAudits

	<MessageContract(WrapperName:="LoadPaymentProcessorEventAudits.Request")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
