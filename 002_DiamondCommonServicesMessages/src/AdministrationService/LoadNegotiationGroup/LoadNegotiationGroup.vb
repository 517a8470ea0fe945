' Defines the WCF messages for loading one negotiation group by id. RequestData carries the id,
' ResponseData returns the matching NegotiationGroup, and Request and Response wrap them.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports System.ServiceModel

Namespace AdministrationService.LoadNegotiationGroup

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		Public Sub New()
			' Initializations
		End Sub

		''' <summary>
		''' EmitDefaultValue leaves an id of 0 out of the message, and it arrives as 0.
		''' </summary>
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

	<DataContract(), KnownType(GetType(Diamond.Common.Objects.Administration.NegotiationGroup))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="NegotiationGroup", EmitDefaultValue:=False)>
		Private m_NegotiationGroup As Diamond.Common.Objects.Administration.NegotiationGroup
		''' <summary>
		''' This property is not created on demand, so it returns Nothing when the response left the
		''' group out. Callers must check for Nothing before use.
		''' </summary>
		Public Property NegotiationGroup() As Diamond.Common.Objects.Administration.NegotiationGroup
			Get
				Return m_NegotiationGroup
			End Get
			Set(ByVal value As Diamond.Common.Objects.Administration.NegotiationGroup)
				m_NegotiationGroup = value
			End Set
		End Property

		''' <summary>
		''' These serialization hooks are empty and add no step to writing or reading the response.
		''' </summary>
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
	<MessageContract(WrapperName:="LoadNegotiationGroup.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class
	<MessageContract(WrapperName:="LoadNegotiationGroup.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
