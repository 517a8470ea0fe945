' Defines the RecurTask request: RequestData carries a single Workflow object, omitted when
' Nothing, and Request wraps it in the RecurTask.Request message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.RecurTask
	<DataContract()> _
	Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Workflow", EmitDefaultValue:=False)> _
        Private m_Workflow As Objects.Workflow.Workflow
		Public Property Workflow() As Objects.Workflow.Workflow
			Get
				Return m_Workflow
			End Get
			Set(ByVal value As Objects.Workflow.Workflow)
				m_Workflow = value
			End Set
		End Property

	End Class


	<MessageContract(WrapperName:="RecurTask.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
