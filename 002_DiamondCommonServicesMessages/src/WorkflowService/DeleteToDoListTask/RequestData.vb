' Defines the request carrying the workflow id of a to-do list task to delete, the response
' reporting whether it was deleted, and the named message envelopes that wrap both for the service
' call.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.DeleteToDoListTask

	<DataContract()> _
Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A WorkflowId of 0 is the Int32 default and is omitted from the message, so the receiver
		''' still reads 0.
		''' </summary>
		<DataField("workflow_id")> _
		<DataMember(Name:="WorkflowId", EmitDefaultValue:=False)> _
		Private m_WorkflowId As Int32

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property WorkflowId As Int32
			Get
				Return m_WorkflowId
			End Get
			Set(value As Int32)
				m_WorkflowId = value
			End Set
		End Property

	End Class

	<DataContract> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' With EmitDefaultValue False a False result is not written, so a response without this
		''' element reads as not deleted.
		''' </summary>
		<DataMember(Name:="TaskDeleted", EmitDefaultValue:=False)> _
		Private m_TaskDeleted As Boolean

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property TaskDeleted As Boolean
			Get
				Return m_TaskDeleted
			End Get
			Set(value As Boolean)
				m_TaskDeleted = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="DeleteToDoListTask.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

	<MessageContract(WrapperName:="DeleteToDoListTask.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
