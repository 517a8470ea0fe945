' Defines the WCF message contracts for looking up a client by policy ID. Request and Response
' wrap their payloads through the generic RequestBase and ResponseBase. ResponseData carries the
' client view plus the policy and image numbers, and DataContractSerializer writes it with every
' member marked to leave default values out of the output.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace VisualTreeService.GetClientByPolicyID

  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase
    ''' <summary>
    ''' Because EmitDefaultValue is False, a Nothing client is not written, and a message without a
    ''' Client element leaves this field Nothing when read.
    ''' </summary>
    <DataMember(Name:="Client", EmitDefaultValue:=False)> _
    Private m_Client As Objects.ClientView
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Private m_PolicyId As Integer
    ''' <summary>
    ''' Like PolicyId, the three image numbers are dropped from the output when they are zero, so a
    ''' receiver cannot tell an explicit 0 from an absent value.
    ''' </summary>
    <DataMember(Name:="PolicyImageNumber", EmitDefaultValue:=False)> _
    Private m_PolicyImageNumber As Integer
    <DataMember(Name:="ActiveImageNumber", EmitDefaultValue:=False)> _
    Private m_ActiveImageNumber As Integer
    <DataMember(Name:="LastImageNumber", EmitDefaultValue:=False)> _
    Private m_LastImageNumber As Integer

    Public Property Client() As Objects.ClientView
      Get
        Return m_Client
      End Get
      Set(value As Objects.ClientView)
        m_Client = value
      End Set
    End Property

    Public Property PolicyId() As Integer
      Get
        Return m_PolicyId
      End Get
      Set(value As Integer)
        m_PolicyId = value
      End Set
    End Property

    Public Property PolicyImageNumber() As Integer
      Get
        Return m_PolicyImageNumber
      End Get
      Set(value As Integer)
        m_PolicyImageNumber = value
      End Set
    End Property

    Public Property ActiveImageNumber() As Integer
      Get
        Return m_ActiveImageNumber
      End Get
      Set(value As Integer)
        m_ActiveImageNumber = value
      End Set
    End Property

    Public Property LastImageNumber() As Integer
      Get
        Return m_LastImageNumber
      End Get
      Set(value As Integer)
        m_LastImageNumber = value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' WrapperName fixes the name of the element that wraps the message body, so both ends of the
  ''' call must agree on it.
  ''' </summary>
  <MessageContract(WrapperName:="GetClientByPolicyID.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="GetClientByPolicyID.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
