' Defines the messages for deleting an XSL map identified by a version id and an
' InterfaceXSLMapsId. The response reports a Success flag.
Imports System.ServiceModel


Namespace ProcessService.DeleteXSLMap

  <System.Runtime.Serialization.DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Both ids use EmitDefaultValue False, so a value of 0 is not written and the receiver reads
    ''' 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="VersionId", EmitDefaultValue:=False)>
    Private m_VersionId As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="InterfaceXSLMapsId", EmitDefaultValue:=False)>
    Private m_InterfaceXSLMapsId As Integer

    Public Sub New()
    End Sub

    Public Property VersionId As Integer
      Get
        Return m_VersionId
      End Get
      Set(value As Integer)
        m_VersionId = value
      End Set
    End Property

    Public Property InterfaceXSLMapsId As Integer
      Get
        Return m_InterfaceXSLMapsId
      End Get
      Set(value As Integer)
        m_InterfaceXSLMapsId = value
      End Set
    End Property
  End Class

  <System.Runtime.Serialization.DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' False is the Boolean default and is never written. Only True appears on the wire, and a
    ''' missing element reads as False.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

    Public Sub New()
    End Sub

    Public Property Success As Boolean
      Get
        Return Me.m_Success
      End Get
      Set(value As Boolean)
        Me.m_Success = value
      End Set
    End Property
  End Class

  <MessageContract(WrapperName:="DeleteXSLMap.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="DeleteXSLMap.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
