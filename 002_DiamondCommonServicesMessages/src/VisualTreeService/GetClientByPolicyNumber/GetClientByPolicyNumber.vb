' Defines the message contracts for looking up a client by policy number, where the response
' returns only the client view. RequestData adjusts its policy number around serialization. Blank
' text is sent as absent, and after writing or reading the field is reset to String.Empty so
' callers see an empty string rather than Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace VisualTreeService.GetClientByPolicyNumber

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase
    <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
    Private m_PolicyNumber As String

    Public Property PolicyNumber() As String
      Get
        Return m_PolicyNumber
      End Get
      Set(value As String)
        m_PolicyNumber = value
      End Set
    End Property

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      ' Empty or whitespace-only values become Nothing so that EmitDefaultValue:=False drops the
      ' element; for example "  " is not sent at all.
      If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
        m_PolicyNumber = Nothing
      End If
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      ' Runs after writing and restores String.Empty in place of the Nothing set before writing,
      ' so a "  " value reads back as "".
      If m_PolicyNumber Is Nothing Then
        m_PolicyNumber = String.Empty
      End If
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      ' A message without a PolicyNumber element leaves the field Nothing, and this turns it into
      ' String.Empty.
      If m_PolicyNumber Is Nothing Then
        m_PolicyNumber = String.Empty
      End If
    End Sub

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="Client", EmitDefaultValue:=False)>
    Private m_Client As Objects.ClientView

    Public Property Client() As Objects.ClientView
      Get
        Return m_Client
      End Get
      Set(ByVal value As Objects.ClientView)
        m_Client = value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="GetClientByPolicyNumber.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="GetClientByPolicyNumber.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
