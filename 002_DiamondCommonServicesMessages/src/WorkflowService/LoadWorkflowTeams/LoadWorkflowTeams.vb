Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace WorkflowService.LoadWorkflowTeams

    ''' <summary>
    ''' The contract takes the class name RequestData. Its namespace is derived from the CLR
    ''' namespace, so it does not clash with the RequestData contracts of the other operations.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' False is omitted from the request, so the service reads an absent flag as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="LoadAllUsersAndQueuesCollection", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_LoadAllUsersAndQueuesCollection As Boolean = Nothing
        ''' <summary>
        ''' In VB, initialising a Boolean to Nothing gives False. The field therefore starts False
        ''' whether the object is built by the constructor or created by the serializer without it.
        ''' A request that sets the flag to True is the only case that writes the element.
        ''' </summary>
        Public Property LoadAllUsersAndQueuesCollection As Boolean
            Get
                Return m_LoadAllUsersAndQueuesCollection
            End Get
            Set(value As Boolean)
                m_LoadAllUsersAndQueuesCollection = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' These KnownType entries register the element types of the collections below with the
    ''' serializer for this reply.
    ''' </summary>
    <DataContractAttribute()>
    <KnownTypeAttribute(GetType(Diamond.Common.Objects.Workflow.WorkflowTeam))>
    <KnownTypeAttribute(GetType(Diamond.Common.Objects.Workflow.WorkflowTeamUser))>
    <KnownTypeAttribute(GetType(Diamond.Common.Objects.Workflow.WorkflowTeamQueue))>
    <KnownTypeAttribute(GetType(Diamond.Common.Objects.User))>
    <KnownTypeAttribute(GetType(Diamond.Common.Objects.Workflow.WorkflowQueue))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' All five collections are left Nothing here, and each getter creates its list on first
        ''' read.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' The Name fixes the element as WorkflowTeams whatever the field is called. The "=
        ''' Nothing" initializer is skipped when the serializer builds the object, but the field is
        ''' Nothing there as well. An omitted element therefore stays Nothing until the getter runs.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowTeams", IsRequired:=False, EmitDefaultValue:=False)>
        Private m_WorkflowTeams As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowTeam) = Nothing
        ''' <summary>
        ''' Each collection getter in this reply creates an empty list on first read, so callers
        ''' never get Nothing. Reading a property on the sending side before serialization turns an
        ''' omitted element into an empty one that is sent.
        ''' </summary>
        Public Property WorkflowTeams() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowTeam)
            Get
                ' The stored instance is returned rather than a copy, so teams a caller adds to
                ' the result change what this reply sends.
                If m_WorkflowTeams Is Nothing Then m_WorkflowTeams = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowTeam)
                Return m_WorkflowTeams
            End Get
            Set(value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowTeam))
                ' The setter stores the reference it is given, Nothing included. For example,
                ' after WorkflowTeams = Nothing, reading WorkflowTeams.Count creates a new empty
                ' collection and gives 0.
                m_WorkflowTeams = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowTeamUsers", IsRequired:=False, EmitDefaultValue:=False)>
        Private m_WorkflowTeamUsers As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowTeamUser) = Nothing
        ''' <summary>
        ''' This follows the same pattern as WorkflowTeams: the getter never returns Nothing and
        ''' hands back the stored instance.
        ''' </summary>
        Public Property WorkflowTeamUsers() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowTeamUser)
            Get
                If m_WorkflowTeamUsers Is Nothing Then m_WorkflowTeamUsers = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowTeamUser)
                Return m_WorkflowTeamUsers
            End Get
            Set(value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowTeamUser))
                m_WorkflowTeamUsers = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowTeamQueues", IsRequired:=False, EmitDefaultValue:=False)>
        Private m_WorkflowTeamQueues As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowTeamQueue) = Nothing
        ''' <summary>
        ''' This property keeps the same lazy rule. Assigning a collection that is also used
        ''' elsewhere makes the reply hold that very instance, so later changes to it show up in the
        ''' reply.
        ''' </summary>
        Public Property WorkflowTeamQueues() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowTeamQueue)
            Get
                If m_WorkflowTeamQueues Is Nothing Then m_WorkflowTeamQueues = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowTeamQueue)
                Return m_WorkflowTeamQueues
            End Get
            Set(value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowTeamQueue))
                m_WorkflowTeamQueues = value
            End Set
        End Property

        ''' <summary>
        ''' AllUsers and AllQueues follow the same lazy rule. To code reading the property, an empty
        ''' list and an omitted one look identical.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="AllUsers", IsRequired:=False, EmitDefaultValue:=False)>
        Private m_AllUsers As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.User) = Nothing
        ''' <summary>
        ''' Unlike the team lists, its element type User comes from Diamond.Common.Objects itself
        ''' rather than its Workflow namespace. The shared pattern is unchanged: create on first
        ''' read, otherwise return the stored list.
        ''' </summary>
        Public Property AllUsers() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.User)
            Get
                If m_AllUsers Is Nothing Then m_AllUsers = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.User)
                Return m_AllUsers
            End Get
            Set(value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.User))
                m_AllUsers = value
            End Set
        End Property


        <System.Runtime.Serialization.DataMemberAttribute(Name:="AllQueues", IsRequired:=False, EmitDefaultValue:=False)>
        Private m_AllQueues As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowQueue) = Nothing
        ''' <summary>
        ''' The element is written only when the field is not Nothing. A getter call before sending
        ''' therefore decides whether an empty AllQueues element appears.
        ''' </summary>
        Public Property AllQueues() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowQueue)
            Get
                If m_AllQueues Is Nothing Then m_AllQueues = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowQueue)
                Return m_AllQueues
            End Get
            Set(value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowQueue))
                m_AllQueues = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The request body is wrapped in an element named LoadWorkflowTeams.Request, and both ends
    ''' must agree on that name.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadWorkflowTeams.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' The reply body is wrapped the same way, in LoadWorkflowTeams.Response.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadWorkflowTeams.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
