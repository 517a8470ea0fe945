' Defines the LoadWorkflowQueues response: ResponseData holds a collection of WorkflowQueue
' objects, and Response wraps it in the LoadWorkflowQueues.Response message. KnownType registers
' WorkflowQueue with the serializer for that collection.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadWorkflowQueues
	<DataContract()> _
	<KnownType(GetType(Objects.Workflow.WorkflowQueue))> _
	Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="WorkflowQueues", EmitDefaultValue:=False)> _
        Private m_WorkflowQueues As Objects.InsCollection(Of Objects.Workflow.WorkflowQueue)
        Public Property WorkflowQueues() As Objects.InsCollection(Of Objects.Workflow.WorkflowQueue)
            Get
                ' Creates an empty collection on first read so callers can add queues without a
                ' null check. If the property is never read or set before sending, the field stays
                ' Nothing and is omitted.
                If m_WorkflowQueues Is Nothing Then m_WorkflowQueues = New Objects.InsCollection(Of Objects.Workflow.WorkflowQueue)()
				Return m_WorkflowQueues
			End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.Workflow.WorkflowQueue))
                m_WorkflowQueues = value
			End Set
		End Property

#Region "I/O"

	    <OnSerializing> _
	    Friend Sub OnSerializingMethod(context As StreamingContext)

	    End Sub

	    <OnSerialized> _
	    Friend Sub OnSerializedMethod(context As StreamingContext)

	    End Sub

	    <OnDeserialized> _
	    Friend Sub OnDeserializedMethod(context As StreamingContext)

	    End Sub

#End Region

    End Class


	<MessageContract(WrapperName:="LoadWorkflowQueues.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
