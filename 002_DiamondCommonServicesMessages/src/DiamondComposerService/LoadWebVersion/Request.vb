' Request data for LoadWebVersion. It identifies a web version by id, scoped by customer, company,
' state, line-of-business id, target product type version, disposition, revision and workspace,
' plus a load location and user id. Request wraps it as a message contract. The first four ids and
' UsersId are omitted at 0. Everything from TargetProductTypeVersionId through LoadFromLocation
' uses EmitDefaultValue:=True and is always written.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Composer.Enums
Imports Diamond.Common.Services

Namespace DiamondComposerService.LoadWebVersion
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region "Data Members"

    ''' <summary>
    ''' CustomerId is a Short and is dropped at 0, like CompanyId, StateId and LobId below.
    ''' </summary>
    <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Short
    ''' <summary>
    ''' CompanyId, StateId and LobId have no initializer. A request that leaves them unset sends
    ''' none of them, and the receiver reads 0 for each.
    ''' </summary>
    <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer
    <DataMember(Name:="StateId", EmitDefaultValue:=False)> Private m_StateId As Integer
    <DataMember(Name:="LobId", EmitDefaultValue:=False)> Private m_LobId As Integer
    ''' <summary>
    ''' From here through LoadFromLocation every member is written even at its default. A value left
    ''' at -1 therefore arrives as -1, and 0 arrives as an explicit 0.
    ''' </summary>
    <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=True)> Private m_TargetProductTypeVersionId As Integer = -1
    <DataMember(Name:="DispositionId", EmitDefaultValue:=True)> Private m_DispositionId As Short = -1
    <DataMember(Name:="RevisionNum", EmitDefaultValue:=True)> Private m_RevisionNum As Integer = -1
    ''' <summary>
    ''' WebVersionId starts at -1, so an unset id is sent as -1 rather than omitted.
    ''' </summary>
    <DataMember(Name:="WebVersionId", EmitDefaultValue:=True)> Private m_WebVersionId As Integer = -1
    <DataMember(Name:="WorkspaceId", EmitDefaultValue:=True)> Private m_WorkspaceId As Integer = -1
    ''' <summary>
    ''' The default load location is Location.FromFileSystem. It is serialized even when unchanged
    ''' because EmitDefaultValue is True.
    ''' </summary>
    <DataMember(Name:="LoadFromLocation", EmitDefaultValue:=True)> Private m_LoadFromLocation As Location = Location.FromFileSystem
    ''' <summary>
    ''' A UsersId of 0 is omitted, and the receiver reads 0 when the member is absent.
    ''' </summary>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Integer

#End Region


#Region "Class Properties"

    Public Property CustomerId As Short
      Get
        Return m_CustomerId
      End Get
      Set(customerId As Short)
        m_CustomerId = customerId
      End Set
    End Property

    Public Property CompanyId As Integer
      Get
        Return m_CompanyId
      End Get
      Set(companyId As Integer)
        m_CompanyId = companyId
      End Set
    End Property

    Public Property StateId As Integer
      Get
        Return m_StateId
      End Get
      Set(stateId As Integer)
        m_StateId = stateId
      End Set
    End Property

    Public Property LobId As Integer
      Get
        Return m_LobId
      End Get
      Set(lobId As Integer)
        m_LobId = lobId
      End Set
    End Property

    Public Property TargetProductTypeVersionId As Integer
      Get
        Return m_TargetProductTypeVersionId
      End Get
      Set(targetVersionId As Integer)
        ' The setter parameter name differs from the property name, but it writes the same field
        ' that TargetProductTypeVersionId serializes.
        m_TargetProductTypeVersionId = targetVersionId
      End Set
    End Property

    Public Property DispositionId As Short
      Get
        Return m_DispositionId
      End Get
      Set(dispositionId As Short)
        m_DispositionId = dispositionId
      End Set
    End Property

    Public Property RevisionNum As Integer
      Get
        Return m_RevisionNum
      End Get
      Set(revNum As Integer)
        m_RevisionNum = revNum
      End Set
    End Property

    Public Property WebVersionId As Integer
      Get
        Return m_WebVersionId
      End Get
      Set(webVersionId As Integer)
        m_WebVersionId = webVersionId
      End Set
    End Property

    Public Property WorkspaceId As Integer
      Get
        Return m_WorkspaceId
      End Get
      Set(workspaceId As Integer)
        m_WorkspaceId = workspaceId
      End Set
    End Property

    Public Property LoadFromLocation As Location
      Get
        Return m_LoadFromLocation
      End Get
      Set(location As Location)
        m_LoadFromLocation = location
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

  <MessageContract(WrapperName:="LoadWebVersion.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

End Namespace
