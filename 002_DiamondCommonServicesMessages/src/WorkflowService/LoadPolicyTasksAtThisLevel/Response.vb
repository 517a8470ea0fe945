' Defines the LoadPolicyTasksAtThisLevel response: ResponseData is based on Objects.InsObject and
' holds a collection of Workflow objects. Response wraps it in the
' LoadPolicyTasksAtThisLevel.Response message. KnownType registers Workflow with the serializer
' for that collection.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadPolicyTasksAtThisLevel
	<DataContract()> _
	<KnownType(GetType(Objects.Workflow.Workflow))> _
	Public Class ResponseData
        Inherits Objects.InsObject

        <DataMember(Name:="PolicyTasks", EmitDefaultValue:=False)> _
        Private m_PolicyTasks As Objects.InsCollection(Of Objects.Workflow.Workflow)
        Public Property PolicyTasks() As Objects.InsCollection(Of Objects.Workflow.Workflow)
            Get
                ' Creates an empty collection on first read so callers can add to it directly. If
                ' the property is never read or set before sending, the field stays Nothing and is
                ' omitted from the message.
                If m_PolicyTasks Is Nothing Then m_PolicyTasks = New Objects.InsCollection(Of Objects.Workflow.Workflow)()
				Return m_PolicyTasks
			End Get
			Set(ByVal value As Objects.InsCollection(Of Objects.Workflow.Workflow))
				m_PolicyTasks = value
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


	<MessageContract(WrapperName:="LoadPolicyTasksAtThisLevel.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
