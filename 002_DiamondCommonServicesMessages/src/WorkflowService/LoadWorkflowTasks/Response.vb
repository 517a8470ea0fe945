' Defines the LoadWorkflowTasks response: ResponseData holds a collection of Workflow objects, and
' Response wraps it in the LoadWorkflowTasks.Response message. KnownType registers Workflow with
' the serializer for that collection.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadWorkflowTasks
	<KnownType(GetType(Objects.Workflow.Workflow))> _
	<DataContract()> _
	Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="WorkflowCollection", EmitDefaultValue:=False)> _
        Private m_WorkflowCollection As Objects.InsCollection(Of Objects.Workflow.Workflow)
        Public Property WorkflowCollection() As Objects.InsCollection(Of Objects.Workflow.Workflow)
            Get
                ' Creates an empty collection on first read so callers can add tasks without a
                ' null check. If the property is never read or set before sending, the field stays
                ' Nothing and is omitted.
                If m_WorkflowCollection Is Nothing Then m_WorkflowCollection = New Objects.InsCollection(Of Objects.Workflow.Workflow)()
				Return m_WorkflowCollection
			End Get
			Set(ByVal value As Objects.InsCollection(Of Objects.Workflow.Workflow))
				m_WorkflowCollection = value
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


	<MessageContract(WrapperName:="LoadWorkflowTasks.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
