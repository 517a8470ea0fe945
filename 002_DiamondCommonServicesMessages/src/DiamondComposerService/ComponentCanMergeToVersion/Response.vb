' Message contracts for the ComponentCanMergeToVersion operation. RequestData names a component by
' both name and numeric id, and ResponseData returns one Success flag. Request and Response wrap
' these through the generic RequestBase and ResponseBase. Every data member sets
' EmitDefaultValue:=False, so a Nothing name, a zero id or a False flag is left out of the
' serialized message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.ComponentCanMergeToVersion

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region "Data Members"

    ''' <summary>
    ''' When the name is Nothing the element is not written, and the receiving side reads Nothing
    ''' because the member is absent.
    ''' </summary>
    <DataMember(Name:="ComponentName", EmitDefaultValue:=False)> Private m_ComponentName As String
    ''' <summary>
    ''' An id of 0 is the Integer default, so it is dropped from the message; the receiver still
    ''' reads 0 because the absent member keeps its default.
    ''' </summary>
    <DataMember(Name:="ComponentId", EmitDefaultValue:=False)> Private m_ComponentId As Integer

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

    Public Property ComponentId As Integer
      Get
        Return m_ComponentId
      End Get
      Set(value As Integer)
        m_ComponentId = value
      End Set
    End Property

#End Region

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase


#Region "Data Members"

    ''' <summary>
    ''' A False result is never written, and an absent Success deserializes to False. A response
    ''' therefore cannot tell False apart from a value that was never set.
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
  ''' WrapperName sets the element name that wraps the message body on the wire.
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
