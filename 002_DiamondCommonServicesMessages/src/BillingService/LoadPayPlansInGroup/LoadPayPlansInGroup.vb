' Defines the messages that load the pay plan links of one billing pay plan renewal group. The
' caller sends the group Id, and the response returns the group's BillingPayPlanRenewalGroupLinks
' collection. Request and Response wrap both data objects as WCF message contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.LoadPayPlansInGroup

	<DataContract()> <KnownType(GetType(BillingPayPlanRenewalGroupLinks))> _
	Public Class RequestData

		Inherits RequestDataBase

		<DataMember(Name:="BillingPayPlanRenewalGroupId", EmitDefaultValue:=False)> _
		Private m_BillingPayPlanRenewalGroupId As Integer

		Public Sub New()
		End Sub

		Public Property BillingPayPlanRenewalGroupId() As Integer
			Get
				Return m_BillingPayPlanRenewalGroupId
			End Get
			Set(ByVal value As Integer)
				m_BillingPayPlanRenewalGroupId = value
			End Set
		End Property

	End Class

	<DataContract()> _
   Public Class ResponseData

		Inherits ResponseDataBase

		''' <summary>
		''' This collection starts as Nothing, and neither the getter nor the constructor creates
		''' it. Callers must check for Nothing before reading it whenever the service sets no links.
		''' </summary>
		<DataMember(Name:="BillingPayPlanRenewalGroupLinks", EmitDefaultValue:=False)> _
		Private m_BillingPayPlanRenewalGroupLinks As InsCollection(Of BillingPayPlanRenewalGroupLinks)

		Public Sub New()
		End Sub

		Public Property BillingPayPlanRenewalGroupLinks() As InsCollection(Of BillingPayPlanRenewalGroupLinks)
			Get
				Return Me.m_BillingPayPlanRenewalGroupLinks
			End Get
			Set(ByVal value As InsCollection(Of BillingPayPlanRenewalGroupLinks))
				Me.m_BillingPayPlanRenewalGroupLinks = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="LoadPayPlansInGroup.Request")> _
   Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadPayPlansInGroup.Response")> _
   Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
