' Defines the LoadTaskDetails request: RequestData identifies a task by workflow id, workflow
' group and workflow type id. Request wraps it in the LoadTaskDetails.Request message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadTaskDetails
	<DataContract()> _
	Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="WorkflowId", EmitDefaultValue:=False)> _
        Private m_WorkflowId As Int32
        Public Property WorkflowId() As Int32
            Get
                Return m_WorkflowId
            End Get
            Set(ByVal value As Int32)
                m_WorkflowId = value
            End Set
        End Property

		''' <summary>
		''' The group is an enum; a value of zero, like a zero id, is omitted from the message and
		''' read back as zero.
		''' </summary>
		<DataMember(Name:="WorkflowGroupId", EmitDefaultValue:=False)> _
		Private m_WorkflowGroupId As Enums.Workflow.WorkflowGroup
		Public Property WorkflowGroupId() As Enums.Workflow.WorkflowGroup
			Get
				Return m_WorkflowGroupId
			End Get
			Set(ByVal value As Enums.Workflow.WorkflowGroup)
				m_WorkflowGroupId = value
			End Set
		End Property

        ''' <summary>
        ''' There is no line continuation here, but Visual Basic joins the attribute to the next
        ''' line implicitly, so this field is serialized like the others.
        ''' </summary>
        <DataMember(Name:="WorkflowTypeId", EmitDefaultValue:=False)>
        Private m_WorkflowTypeId As Int32
        Public Property WorkflowTypeId() As Int32
            Get
                Return m_WorkflowTypeId
            End Get
            Set(ByVal value As Int32)
                m_WorkflowTypeId = value
            End Set
        End Property

	End Class


	<MessageContract(WrapperName:="LoadTaskDetails.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
