' Defines the messages for closing a workflow. The request data carries a workflow id and the
' response data carries a success flag. The Request and Response message contracts bind those data
' types to generic bases under the CloseWorkflow wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.CloseWorkflow

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase
		<DataMember(Name:="WorkflowId", EmitDefaultValue:=False)>
		Private m_WorkflowId As Integer

		Public Property WorkflowId() As Integer
			Get
				Return m_WorkflowId
			End Get
			Set(ByVal value As Integer)
				m_WorkflowId = value
			End Set
		End Property
	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase
		''' <summary>
		''' False is the Boolean default, so with EmitDefaultValue off it is never written, and a
		''' missing element reads back as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="CloseWorkflow.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="CloseWorkflow.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
