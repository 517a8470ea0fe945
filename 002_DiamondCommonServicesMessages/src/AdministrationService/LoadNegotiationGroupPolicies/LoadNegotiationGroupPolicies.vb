' Defines the WCF messages for loading the policies attached to a negotiation group. The request
' sends the group id, and the response returns a collection of NegotiationGroupPolicy items.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects
Imports System.ServiceModel

Namespace AdministrationService.LoadNegotiationGroupPolicies

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		Public Sub New()
			' Initializations
		End Sub

		<DataMember(Name:="NegotiationGroupId", EmitDefaultValue:=False)>
		Private m_NegotiationGroupId As Integer
		Public Property NegotiationGroupId() As Integer
			Get
				Return m_NegotiationGroupId
			End Get
			Set(ByVal value As Integer)
				m_NegotiationGroupId = value
			End Set
		End Property

	End Class

	''' <summary>
	''' NegotiationGroupPolicy is registered as a known type so items of that type inside the
	''' collection can be read back.
	''' </summary>
	<DataContract(), KnownType(GetType(Diamond.Common.Objects.Administration.NegotiationGroupPolicy))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="NegotiationGroupPolicies", EmitDefaultValue:=False)>
		Private m_NegotiationGroupPolicies As InsCollection(Of NegotiationGroupPolicy)
		''' <summary>
		''' Some other collection properties here create an empty list on read, but this one returns
		''' the field as it is. It is Nothing when the element was left out, so callers must test
		''' for that.
		''' </summary>
		Public Property NegotiationGroupPolicies() As InsCollection(Of NegotiationGroupPolicy)
			Get
				Return m_NegotiationGroupPolicies
			End Get
			Set(ByVal value As InsCollection(Of NegotiationGroupPolicy))
				m_NegotiationGroupPolicies = value
			End Set
		End Property

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class
	<MessageContract(WrapperName:="LoadNegotiationGroupPolicies.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class
	<MessageContract(WrapperName:="LoadNegotiationGroupPolicies.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
