' Defines the contracts for asking whether a user may delete a workflow task. The request carries
' a WorkflowId, and the response returns UserCanDeleteTask.
Imports System.Runtime.Serialization

Namespace WorkflowService.CanUserDeleteTask

	<System.Runtime.Serialization.DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase
		''' <summary>
		''' A WorkflowId of 0 is omitted from the payload and reads back as 0.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="WorkflowId", EmitDefaultValue:=False)> _
		Private m_WorkflowId As Integer

		Public Property WorkflowId() As Integer
			Get
				Return m_WorkflowId
			End Get
			Set(ByVal Value As Integer)
				m_WorkflowId = Value
			End Set
		End Property
		Public Sub New()
			MyBase.New()
		End Sub
	End Class


	<System.Runtime.Serialization.DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' False is not written, and an absent element reads as False, so the default answer is no.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="UserCanDeleteTask", EmitDefaultValue:=False)> _
		Private m_UserCanDeleteTask As Boolean
		Public Property UserCanDeleteTask() As Boolean
			Get
				Return Me.m_UserCanDeleteTask
			End Get
			Set(ByVal value As Boolean)
				Me.m_UserCanDeleteTask = value
			End Set
		End Property
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
	''' <summary>
	''' The wrapper names use the CanUserDeleteTask prefix, matching the namespace.
	''' </summary>
	<System.ServiceModel.MessageContract(WrapperName:="CanUserDeleteTask.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
	<System.ServiceModel.MessageContract(WrapperName:="CanUserDeleteTask.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
End Namespace
