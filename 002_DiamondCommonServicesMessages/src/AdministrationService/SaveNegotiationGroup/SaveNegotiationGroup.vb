' Defines the WCF messages for saving a negotiation group. The request sends the NegotiationGroup
' object. The response returns a group id together with a NegotiationGroup.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Policy.Agency
Imports System.ServiceModel

Namespace AdministrationService.SaveNegotiationGroup

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		Public Sub New()
			' Initializations
		End Sub

		<DataMember(Name:="NegotiationGroup", EmitDefaultValue:=False)>
		Private m_NegotiationGroup As NegotiationGroup
		Public Property NegotiationGroup() As NegotiationGroup
			Get
				Return m_NegotiationGroup
			End Get
			Set(ByVal value As NegotiationGroup)
				m_NegotiationGroup = value
			End Set
		End Property

	End Class

	''' <summary>
	''' NegotiationGroup is registered as a known type for the response's group member.
	''' </summary>
	<DataContract(), KnownType(GetType(Diamond.Common.Objects.Administration.NegotiationGroup))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' An id of 0 is not written, so a response with no id set reads back as 0.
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

		''' <summary>
		''' The group is left out when Nothing and read back as Nothing. The getter does not create
		''' a default object.
		''' </summary>
		<DataMember(Name:="NegotiationGroup", EmitDefaultValue:=False)>
		Private m_NegotiationGroup As NegotiationGroup
		Public Property NegotiationGroup() As NegotiationGroup
			Get
				Return m_NegotiationGroup
			End Get
			Set(ByVal value As NegotiationGroup)
				m_NegotiationGroup = value
			End Set
		End Property
		''' <summary>
		''' These serialization hooks are empty, so writing and reading use the fields unchanged.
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
	<MessageContract(WrapperName:="SaveNegotiationGroup.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class
	<MessageContract(WrapperName:="SaveNegotiationGroup.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
