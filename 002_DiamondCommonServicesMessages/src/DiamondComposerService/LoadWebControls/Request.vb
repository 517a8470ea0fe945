' Request data for LoadWebControls, selecting controls by customer, target product type version,
' revision, control id, control number and changing user. Request wraps it as a message contract.
' Every field uses EmitDefaultValue:=False. Most fields start at -1 and so are sent by default,
' while CustomerId and TargetProductTypeVersionId start at 0 and are dropped until set.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.LoadWebControls
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase


#Region "Data Members"

    <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Short
    ''' <summary>
    ''' Unlike the other LoadWeb requests, this field has no -1 initializer, so an unset value is 0
    ''' and is omitted from the message.
    ''' </summary>
    <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=False)> Private m_TargetProductTypeVersionId As Integer
    ''' <summary>
    ''' RevisionNum, WebControlId, WebControlNum and ChangedByUsersId start at -1, so a new request
    ''' sends -1 for each. Assigning 0 removes the member, and the receiver reads 0.
    ''' </summary>
    <DataMember(Name:="RevisionNum", EmitDefaultValue:=False)> Private m_RevisionNum As Integer = -1
    <DataMember(Name:="WebControlId", EmitDefaultValue:=False)> Private m_WebControlId As Integer = -1
    <DataMember(Name:="WebControlNum", EmitDefaultValue:=False)> Private m_WebControlNum As Integer = -1
    <DataMember(Name:="ChangedByUsersId", EmitDefaultValue:=False)> Private m_ChangedByUsersId As Integer = -1

#End Region


#Region "Class Properties"

    ''' <summary>
    ''' A Short customer id of 0 is not serialized; any nonzero value from -32768 to 32767 is.
    ''' </summary>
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

    Public Property ChangedByUsersId As Integer
      Get
        Return m_ChangedByUsersId
      End Get
      Set(value As Integer)
        m_ChangedByUsersId = value
      End Set
    End Property

#End Region

  End Class

  <MessageContract(WrapperName:="LoadWebControls.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

End Namespace
