' Message contracts for saving a workflow team together with its users and queues. RequestData
' carries the team object and two collections, WorkflowTeamUsers and WorkflowTeamQueues. The
' generic Request envelope wraps it, and the Response wraps a ResponseData that declares no fields
' of its own.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Workflow

Namespace WorkflowService.SaveWorkflowTeam

    ''' <summary>
    ''' KnownType adds WorkflowTeamUser to the serializer's known types for this contract;
    ''' WorkflowTeamQueue is not listed here.
    ''' </summary>
    <DataContractAttribute()> _
    <KnownTypeAttribute(GetType(Diamond.Common.Objects.Workflow.WorkflowTeamUser))> _
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The team field has no initializer, so an unset team stays Nothing and is left out of the
        ''' message.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowTeam", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_WorkflowTeam As Diamond.Common.Objects.Workflow.WorkflowTeam
        Public Property WorkflowTeam() As Diamond.Common.Objects.Workflow.WorkflowTeam
            Get
                Return m_WorkflowTeam
            End Get
            Set(value As Diamond.Common.Objects.Workflow.WorkflowTeam)
                m_WorkflowTeam = value
            End Set
        End Property

        ''' <summary>
        ''' The DataMember is on the protected field, so deserializing fills the collection without
        ''' calling the setter. The getter returns the field as it is and yields Nothing when no
        ''' list was sent.
        ''' </summary>
        <DataMember(Name:="WorkflowTeamUsers", EmitDefaultValue:=False)>
        Protected m_WorkflowTeamUsers As InsCollection(Of WorkflowTeamUser)

        Public Overloads Property WorkflowTeamUsers() As InsCollection(Of WorkflowTeamUser)
            Get
                Return m_WorkflowTeamUsers
            End Get
            Set(value As InsCollection(Of WorkflowTeamUser))
                ' Writes go through the inherited SetFieldValue with True as the last argument,
                ' where LoadTransactionWorkflowData passes False. Replacing this with a plain
                ' assignment would skip whatever that method does.
                SetFieldValue(m_WorkflowTeamUsers, value, "WorkflowTeamUsers", True)
            End Set
        End Property

        <DataMember(Name:="WorkflowTeamQueues", EmitDefaultValue:=False)>
        Protected m_WorkflowTeamQueues As InsCollection(Of WorkflowTeamQueue)

        Public Overloads Property WorkflowTeamQueues() As InsCollection(Of WorkflowTeamQueue)
            Get
                Return m_WorkflowTeamQueues
            End Get
            Set(value As InsCollection(Of WorkflowTeamQueue))
                SetFieldValue(m_WorkflowTeamQueues, value, "WorkflowTeamQueues", True)
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="SaveWorkflowTeam.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="SaveWorkflowTeam.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
