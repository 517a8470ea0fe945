' Request data for LoadWebWorkflow. It selects a web workflow by id within a customer, target
' product type version, disposition, revision and workspace, and states where to load from.
' Request wraps it as a message contract. The members from TargetProductTypeVersionId through
' LoadFromLocation use EmitDefaultValue:=True and always appear in the message. CustomerId and
' UsersId are dropped at 0.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Composer.Enums
Imports Diamond.Common.Services

Namespace DiamondComposerService.LoadWebWorkflow
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region "Data Members"

    ''' <summary>
    ''' A 0 customer id is not written; the receiver reads 0 when it is absent.
    ''' </summary>
    <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Short
    ''' <summary>
    ''' With EmitDefaultValue:=True, a value left at -1 is sent as -1. A caller that sets 0 also
    ''' sends an explicit 0, unlike the False-flagged fields.
    ''' </summary>
    <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=True)> Private m_TargetProductTypeVersionId As Integer = -1
    <DataMember(Name:="DispositionId", EmitDefaultValue:=True)> Private m_DispositionId As Short = -1
    <DataMember(Name:="RevisionNum", EmitDefaultValue:=True)> Private m_RevisionNum As Integer = -1
    ''' <summary>
    ''' WebWorkflowId starts at -1, so a request that never names a workflow still carries -1 for
    ''' it.
    ''' </summary>
    <DataMember(Name:="WebWorkflowId", EmitDefaultValue:=True)> Private m_WebWorkflowId As Integer = -1
    <DataMember(Name:="WorkspaceId", EmitDefaultValue:=True)> Private m_WorkspaceId As Integer = -1
    ''' <summary>
    ''' Location.FromFileSystem is the starting load location, and it is serialized whether or not
    ''' the caller changes it.
    ''' </summary>
    <DataMember(Name:="LoadFromLocation", EmitDefaultValue:=True)> Private m_LoadFromLocation As Location = Location.FromFileSystem
    ''' <summary>
    ''' UsersId is omitted at 0, so the receiver sees 0 for both an unset user and user 0.
    ''' </summary>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Integer

#End Region


#Region "Class Properties"

    Public Property CustomerId As Short
      Get
        Return m_CustomerId
      End Get
      Set(CustomerId As Short)
        m_CustomerId = CustomerId
      End Set
    End Property

    Public Property TargetProductTypeVersionId As Integer
      Get
        Return m_TargetProductTypeVersionId
      End Get
      Set(TargetProductTypeVersionId As Integer)
        m_TargetProductTypeVersionId = TargetProductTypeVersionId
      End Set
    End Property

    Public Property DispositionId As Short
      Get
        Return m_DispositionId
      End Get
      Set(DispositionId As Short)
        m_DispositionId = DispositionId
      End Set
    End Property

    Public Property RevisionNum As Integer
      Get
        Return m_RevisionNum
      End Get
      Set(RevisionNum As Integer)
        m_RevisionNum = RevisionNum
      End Set
    End Property

    Public Property WebWorkflowId As Integer
      Get
        Return m_WebWorkflowId
      End Get
      Set(WebWorkflowId As Integer)
        m_WebWorkflowId = WebWorkflowId
      End Set
    End Property

    Public Property WorkspaceId As Integer
      Get
        Return m_WorkspaceId
      End Get
      Set(WorkspaceId As Integer)
        m_WorkspaceId = WorkspaceId
      End Set
    End Property

    Public Property LoadFromLocation As Location
      Get
        Return m_LoadFromLocation
      End Get
      Set(Location As Location)
        m_LoadFromLocation = Location
      End Set
    End Property

    Public Property UsersId As Integer
      Get
        Return m_UsersId
      End Get
      Set(value As Integer)
        m_UsersId = value
      End Set
    End Property

#End Region

  End Class

  <MessageContract(WrapperName:="LoadWebWorkflow.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)


  End Class

End Namespace
