' Defines the lookup of a workflow by policy image: the request sends PolicyId and PolicyImageNum,
' and the response returns the workflow id together with its queue id, user id and policy image
' number. Each response field carries both a DataField name and a DataMember name, and only the
' DataMember name sets the element name on the wire.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes

Namespace WorkflowService.GetWorkflowId

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Private Members "

		''' <summary>
		''' Both request keys are omitted when 0, so a receiver sees 0 for any key the caller did
		''' not set.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Integer

		#End Region

		#Region " Public Properties "

		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set(value As Integer)
				m_PolicyId = value
			End Set
		End Property

		Public Property PolicyImageNum As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property

		#End Region
	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Private Members "

		''' <summary>
		''' A WorkflowId of 0 is omitted, so a response for which no id was set arrives with
		''' WorkflowId = 0, the same as an explicit 0.
		''' </summary>
		<DataField("workflow_id")>
		<DataMember(Name:="WorkflowId", EmitDefaultValue:=False)>
		Private m_WorkflowId As Integer

		<DataField("workflowqueue_id")>
		<DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)>
		Private m_WorkflowQueueId As Integer

		<DataField("users_id")>
		<DataMember(Name:="UsersId", EmitDefaultValue:=False)>
		Private m_UsersId As Integer

		<DataField("policyimage_num")>
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Integer

		#End Region

		#Region " Public Properties "

		Public Property WorkflowId As Integer
			Get
				Return m_WorkflowId
			End Get
			Set(value As Integer)
				m_WorkflowId = value
			End Set
		End Property

		Public Property WorkflowQueueId As Integer
			Get
				Return m_WorkflowQueueId
			End Get
			Set(value As Integer)
				m_WorkflowQueueId = value
			End Set
		End Property

		Public Property UsersId As Integer
			Get
				Return m_UsersId
			End Get
			Set(value As Integer)
				m_UsersId = value
			End Set
		End Property

		Public Property PolicyImageNum As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property

		#End Region

	End Class

	<MessageContract(WrapperName:="GetWorkflowId.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="GetWorkflowId.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
