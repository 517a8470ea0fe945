' Message contracts for the ComponentUndoCheckout operation. RequestData identifies a component by
' name and a workspace by id, and ResponseData returns a single Success flag. Request and Response
' bind them to the wire through RequestBase and ResponseBase. Because EmitDefaultValue:=False is
' set on each field, Nothing, 0 and False values are left out when serialized.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.ComponentUndoCheckout

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region "Data Members"

    ''' <summary>
    ''' A Nothing component name is omitted, so the receiver sees Nothing rather than an empty
    ''' string.
    ''' </summary>
    <DataMember(Name:="ComponentName", EmitDefaultValue:=False)> Private m_ComponentName As String
    ''' <summary>
    ''' WorkspaceId has no initializer, so a request that never sets it sends nothing for this
    ''' member and the receiver reads 0.
    ''' </summary>
    <DataMember(Name:="WorkspaceId", EmitDefaultValue:=False)> Private m_WorkspaceId As Integer

#End Region


#Region "Class Properties"

    ''' <summary>
    ''' Gets or sets the name of the component
    ''' </summary>
    Public Property ComponentName As String
      Get
        Return m_ComponentName
      End Get
      Set(name As String)
        m_ComponentName = name
      End Set
    End Property

    Public Property WorkspaceId As Integer
      Get
        Return m_WorkspaceId
      End Get
      Set(value As Integer)
        m_WorkspaceId = value
      End Set
    End Property

#End Region

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase


#Region "Data Members"

    ''' <summary>
    ''' False is the Boolean default, so only a True result actually appears in the serialized
    ''' response.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

#End Region


#Region "Class Properties"

    Public Property Success As Boolean
      Get
        Return m_Success
      End Get
      Set(value As Boolean)
        m_Success = value
      End Set
    End Property

#End Region

  End Class

  ''' <summary>
  ''' The wrapper element names on Request and Response are the names the service and its clients
  ''' must match on.
  ''' </summary>
  <MessageContract(WrapperName:="ComponentUndoCheckout.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="ComponentUndoCheckout.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
