' Defines the messages that save a billing pay plan renewal group together with its links.
' RequestData carries the group object and its collection of BillingPayPlanRenewalGroupLinks,
' while ResponseData returns only a success flag. Request and Response wrap them as WCF message
' contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.SaveBillingPayPlanRenewalGroupInfo

	<DataContract()> <KnownType(GetType(BillingPayPlanRenewalGroupLinks))> _
	Public Class RequestData

		Inherits RequestDataBase

		<DataMember(Name:="BillingPayPlanRenewalGroup", EmitDefaultValue:=False)> _
		Private m_BillingPayPlanRenewalGroup As BillingPayPlanRenewalGroup

		<DataMember(Name:="BillingPayPlanRenewalGroupLinks", EmitDefaultValue:=False)> _
		Private m_BillingPayPlanRenewalGroupLinks As InsCollection(Of BillingPayPlanRenewalGroupLinks)

		Public Sub New()
		End Sub

		Public Property BillingPayPlanRenewalGroup() As BillingPayPlanRenewalGroup
			Get
				Return m_BillingPayPlanRenewalGroup
			End Get
			Set(ByVal value As BillingPayPlanRenewalGroup)
				m_BillingPayPlanRenewalGroup = value
			End Set
		End Property

		Public Property BillingPayPlanRenewalGroupLinks() As InsCollection(Of BillingPayPlanRenewalGroupLinks)
			Get
				' The collection is created on first read, so callers can add links without
				' checking for Nothing, even after deserialization or the setter has left the
				' field Nothing.
				If (m_BillingPayPlanRenewalGroupLinks Is Nothing) Then m_BillingPayPlanRenewalGroupLinks = New InsCollection(Of BillingPayPlanRenewalGroupLinks)
				Return m_BillingPayPlanRenewalGroupLinks
			End Get
			Set(ByVal value As InsCollection(Of BillingPayPlanRenewalGroupLinks))
				m_BillingPayPlanRenewalGroupLinks = value
			End Set
		End Property

#Region "Serialization Hooks"

		''' <summary>
		''' The three serialization hooks have empty bodies; the serializer still calls them before
		''' writing, after writing and after reading this object.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)

		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

		End Sub

#End Region

	End Class

	<DataContract()> _
  Public Class ResponseData

		Inherits ResponseDataBase

		''' <summary>
		''' False is omitted and read back as False, so a response without Success reports the save
		''' as not successful.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		Public Sub New()
		End Sub

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="SaveBillingPayPlanRenewalGroupInfo.Request")> _
  Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SaveBillingPayPlanRenewalGroupInfo.Response")> _
  Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class


End Namespace
