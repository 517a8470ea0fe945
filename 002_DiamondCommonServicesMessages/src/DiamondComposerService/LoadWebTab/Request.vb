' Request data for LoadWebTab. It selects a web tab by id within a customer, target product type
' version, disposition, revision and workspace, and states where to load from. Request wraps it as
' a message contract. Most members set EmitDefaultValue:=True, so they appear in every serialized
' request even at their initial or zero values. CustomerId and UsersId are the exceptions and are
' omitted at 0.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Composer.Enums
Imports Diamond.Common.Services

Namespace DiamondComposerService.LoadWebTab
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region "Data Members"

    ''' <summary>
    ''' CustomerId uses EmitDefaultValue:=False, so 0 is dropped, while the members below are
    ''' written regardless of value.
    ''' </summary>
    <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Short
    ''' <summary>
    ''' EmitDefaultValue:=True means -1, 0 or any other value is sent explicitly. The receiver
    ''' therefore reads exactly what the caller held, and the -1 initializer reaches it.
    ''' </summary>
    <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=True)> Private m_TargetProductTypeVersionId As Integer = -1
    <DataMember(Name:="DispositionId", EmitDefaultValue:=True)> Private m_DispositionId As Short = -1
    <DataMember(Name:="RevisionNum", EmitDefaultValue:=True)> Private m_RevisionNum As Integer = -1
    <DataMember(Name:="WebTabId", EmitDefaultValue:=True)> Private m_WebTabId As Integer = -1
    <DataMember(Name:="WorkspaceId", EmitDefaultValue:=True)> Private m_WorkspaceId As Integer = -1
    ''' <summary>
    ''' A new request loads from Location.FromFileSystem unless the caller changes it. The value is
    ''' serialized even when it equals the enum's default.
    ''' </summary>
    <DataMember(Name:="LoadFromLocation", EmitDefaultValue:=True)> Private m_LoadFromLocation As Location = Location.FromFileSystem
    ''' <summary>
    ''' UsersId returns to EmitDefaultValue:=False, so a 0 user id is omitted.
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

    Public Property WebTabId As Integer
      Get
        Return m_WebTabId
      End Get
      Set(WebTabId As Integer)
        m_WebTabId = WebTabId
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

  <MessageContract(WrapperName:="LoadWebTab.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

End Namespace
