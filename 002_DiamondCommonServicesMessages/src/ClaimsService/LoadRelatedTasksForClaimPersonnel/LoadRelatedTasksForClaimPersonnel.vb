' Defines the messages for loading the workflow tasks related to a claim personnel record. The
' request carries the personnel id and the assignments the caller selected, and the response
' returns the related tasks as a collection of Workflow objects. Both payload classes fill their
' collections in their constructors, so code that builds them with New can add items at once.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Personnel
Imports Diamond.Common.Objects.Workflow

Namespace ClaimsService.LoadRelatedTasksForClaimPersonnel

    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)>
        Private m_ClaimPersonnelId As Int32

        ''' <summary>
        ''' An empty collection is not a default value and is still written; only Nothing is
        ''' omitted.
        ''' </summary>
        <DataMember(Name:="SelectedAssignments", EmitDefaultValue:=False)>
        Private m_SelectedAssignments As InsCollection(Of UserAssignment)

#Region "Public Properties"


        Public Property ClaimPersonnelId As Int32
            Get
                Return m_ClaimPersonnelId
            End Get
            Set(value As Int32)
                m_ClaimPersonnelId = value
            End Set
        End Property

        Public Property SelectedAssignments As InsCollection(Of UserAssignment)
            Get
                Return m_SelectedAssignments
            End Get
            Set(value As InsCollection(Of UserAssignment))
                m_SelectedAssignments = value
            End Set
        End Property

#End Region


        ''' <summary>
        ''' Creates a new RequestData object
        ''' </summary>
        Public Sub New()
            'ensure nulls are not possible
            m_SelectedAssignments = New InsCollection(Of UserAssignment)

        End Sub

    End Class

    <DataContract()>
    <KnownType(GetType(UserAssignment))>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' The Global qualifier makes the type resolve to Diamond.Common.Objects.Workflow.Workflow
        ''' rather than to a name relative to this namespace.
        ''' </summary>
        <DataMember(Name:="AssignedTasks", EmitDefaultValue:=False)>
        Private m_AssignedTasks As InsCollection(Of Global.Diamond.Common.Objects.Workflow.Workflow) 'list of workflows

#Region "Public Properties"

        Public Property AssignedTasks As InsCollection(Of Global.Diamond.Common.Objects.Workflow.Workflow)
            Get
                Return m_AssignedTasks
            End Get
            Set(value As InsCollection(Of Global.Diamond.Common.Objects.Workflow.Workflow))
                m_AssignedTasks = value
            End Set
        End Property

#End Region

#Region "Constructor"

        ''' <summary>
        ''' As with the request, this constructor does not run during deserialization, so a received
        ''' response that lacks AssignedTasks holds Nothing there.
        ''' </summary>
        Sub New()
            'initialize to prevent nulls
            m_AssignedTasks = New InsCollection(Of Global.Diamond.Common.Objects.Workflow.Workflow)

        End Sub

#End Region


    End Class

    <MessageContract(WrapperName:="LoadRelatedTasksForClaimPersonnel.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadRelatedTasksForClaimPersonnel.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
