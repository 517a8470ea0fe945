' Request data for LoadWebControl. It identifies the control by id and number, together with the
' customer, target product type version, disposition, revision, user and web tab. Request wraps
' RequestData as a message contract. Every field uses EmitDefaultValue:=False. The three fields
' that start at -1 are therefore sent by default, while the zero-initialized ones are dropped
' until given a nonzero value.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services

Namespace DiamondComposerService.LoadWebControl
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase


#Region "Data Members"

    ''' <summary>
    ''' A customer id of 0 is the Short default and is not written.
    ''' </summary>
    <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Short
    ''' <summary>
    ''' These three fields start at -1, so a request built without setting them still sends -1 for
    ''' each. Setting one to 0 removes it from the message, and the receiver reads 0 because
    ''' initializers do not run during deserialization.
    ''' </summary>
    <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=False)> Private m_TargetProductTypeVersionId As Integer = -1
    ''' <summary>
    ''' DispositionId is a Short; -1 fits, and it is serialized because -1 is not the default.
    ''' </summary>
    <DataMember(Name:="DispositionId", EmitDefaultValue:=False)> Private m_DispositionId As Short = -1
    <DataMember(Name:="RevisionNum", EmitDefaultValue:=False)> Private m_RevisionNum As Integer = -1
    ''' <summary>
    ''' WebControlId and WebControlNum start at 0. Unless they are assigned nonzero values, they do
    ''' not appear in the message.
    ''' </summary>
    <DataMember(Name:="WebControlId", EmitDefaultValue:=False)> Private m_WebControlId As Integer
    <DataMember(Name:="WebControlNum", EmitDefaultValue:=False)> Private m_WebControlNum As Integer
    ''' <summary>
    ''' A UsersId of 0 is omitted, so a receiver cannot distinguish user 0 from an unset user.
    ''' </summary>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Integer
    ''' <summary>
    ''' WebTabId and WebTabNum follow the same rule: 0 is never written, and the receiver reads 0
    ''' when absent.
    ''' </summary>
    <DataMember(Name:="WebTabId", EmitDefaultValue:=False)> Private m_WebTabId As Integer
    <DataMember(Name:="WebTabNum", EmitDefaultValue:=False)> Private m_WebTabNum As Integer

#End Region


#Region "Class Properties"

    Public Property CustomerId As Short
      Get
        Return m_CustomerId
      End Get
      Set(value As Short)
        m_CustomerId = value
      End Set
    End Property

    Public Property TargetProductTypeVersionId As Integer
      Get
        Return m_TargetProductTypeVersionId
      End Get
      Set(value As Integer)
        m_TargetProductTypeVersionId = value
      End Set
    End Property

    Public Property DispositionId As Short
      Get
        Return m_DispositionId
      End Get
      Set(value As Short)
        m_DispositionId = value
      End Set
    End Property

    Public Property RevisionNum As Integer
      Get
        Return m_RevisionNum
      End Get
      Set(value As Integer)
        m_RevisionNum = value
      End Set
    End Property

    Public Property WebControlId As Integer
      Get
        Return m_WebControlId
      End Get
      Set(value As Integer)
        m_WebControlId = value
      End Set
    End Property

    Public Property WebControlNum As Integer
      Get
        Return m_WebControlNum
      End Get
      Set(value As Integer)
        m_WebControlNum = value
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

    Public Property WebTabId As Integer
      Get
        Return m_WebTabId
      End Get
      Set(value As Integer)
        m_WebTabId = value
      End Set
    End Property

    Public Property WebTabNum As Integer
      Get
        Return m_WebTabNum
      End Get
      Set(value As Integer)
        m_WebTabNum = value
      End Set
    End Property

#End Region

  End Class

  <MessageContract(WrapperName:="LoadWebControl.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

End Namespace
