' Defines the messages for an ExecuteUpload call carrying an XML payload and a file name, answered
' by a Success flag. Both request strings start as String.Empty. Just before serialization, any
' whitespace-only value becomes Nothing so it is left out of the message. After serializing or
' deserializing, Nothing is turned back into String.Empty, so callers on either side see a string.
Imports System.ServiceModel


Namespace ProcessService.ExecuteUpload

  <System.Runtime.Serialization.DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    <System.Runtime.Serialization.DataMemberAttribute(Name:="Xml", EmitDefaultValue:=False)>
    Private m_Xml As String

    <System.Runtime.Serialization.DataMemberAttribute(Name:="FileName", EmitDefaultValue:=False)>
    Private m_FileName As String

    Public Sub New()
      ' Callers reading a new request get empty strings, not Nothing.
      m_Xml = String.Empty
      m_FileName = String.Empty
    End Sub

    Public Property Xml As String
      Get
        Return Me.m_Xml
      End Get
      Set(value As String)
        Me.m_Xml = value
      End Set
    End Property

    Public Property FileName As String
      Get
        Return Me.m_FileName
      End Get
      Set(value As String)
        Me.m_FileName = value
      End Set
    End Property

#Region "OnSerialize Events"

    <System.Runtime.Serialization.OnSerializingAttribute()>
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' EmitDefaultValue False only skips Nothing, so blank values are mapped to Nothing first. A
      ' FileName of " " therefore sends no FileName element.
      If String.IsNullOrWhiteSpace(m_Xml) Then m_Xml = Nothing
      If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing
    End Sub

    <System.Runtime.Serialization.OnSerializedAttribute()>
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' Puts the sender's fields back to String.Empty, so after a send a whitespace-only value
      ' reads as "" instead of its original spaces.
      If m_Xml Is Nothing Then m_Xml = String.Empty
      If m_FileName Is Nothing Then m_FileName = String.Empty
    End Sub

    <System.Runtime.Serialization.OnDeserializedAttribute()>
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' Members absent from the incoming message are Nothing at this point and become
      ' String.Empty.
      If m_Xml Is Nothing Then m_Xml = String.Empty
      If m_FileName Is Nothing Then m_FileName = String.Empty
    End Sub

#End Region

  End Class

  <System.Runtime.Serialization.DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' A False result is not written; a missing element is read as False.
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

  <MessageContract(WrapperName:="ExecuteUpload.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="ExecuteUpload.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
