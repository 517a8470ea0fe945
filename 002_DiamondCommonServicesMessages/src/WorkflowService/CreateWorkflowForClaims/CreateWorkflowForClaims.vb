' Carries the result of creating workflow tasks for claims: a Success flag and the list of
' Workflow objects produced, wrapped with the request in WCF message contracts named
' CreateWorkflowForClaims.Request and CreateWorkflowForClaims.Response. The data-contract
' serializer leaves Success out when it is False, and leaves Workflows out when its field is
' Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace WorkflowService.CreateWorkflowForClaims

	''' <summary>
	''' Registers Workflow as a known type so the serializer can resolve the Workflow instances held
	''' in the Workflows collection.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Global.Diamond.Common.Objects.Workflow.Workflow))>
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Private Members "

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		<DataMember(Name:="Workflows", EmitDefaultValue:=False)>
		Private m_Workflows As InsCollection(Of Global.Diamond.Common.Objects.Workflow.Workflow)

		#End Region

		#Region " Public Properties "

		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

		Public Property Workflows As InsCollection(Of Global.Diamond.Common.Objects.Workflow.Workflow)
			Get
				' Creates an empty collection on first read so callers can add without a null
				' check; once read, the field is no longer Nothing, so an empty collection is
				' written instead of being omitted.
				If m_Workflows Is Nothing Then m_Workflows = New InsCollection(Of Global.Diamond.Common.Objects.Workflow.Workflow)
				Return m_Workflows
			End Get
			Set(value As InsCollection(Of Global.Diamond.Common.Objects.Workflow.Workflow))
				m_Workflows = value
			End Set
		End Property

		#End Region

		#Region " Serialization "

		<OnSerializing>
		Friend Sub OnSerializingMethod(context As StreamingContext)

		End Sub

		<OnSerialized>
		Friend Sub OnSerializedMethod(context As StreamingContext)

		End Sub

		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

		End Sub

		#End Region

	End Class

	''' <summary>
	''' Create a new workflow task for claims
	''' </summary>
	<MessageContract(WrapperName:="CreateWorkflowForClaims.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' Create a new workflow task for claims
	''' </summary>
	<MessageContract(WrapperName:="CreateWorkflowForClaims.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
