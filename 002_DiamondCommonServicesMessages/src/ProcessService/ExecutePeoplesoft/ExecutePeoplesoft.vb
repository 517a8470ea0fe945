' Defines the messages for an ExecutePeoplesoft call that sends an XML payload and a request type
' string and gets back a Success flag. Both request strings start as String.Empty. Just before
' serialization, whitespace-only values are turned into Nothing so they are left out of the
' message. The serialized and deserialized callbacks then turn Nothing back into String.Empty.
Imports System.ServiceModel


Namespace ProcessService.ExecutePeoplesoft

  <System.Runtime.Serialization.DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    <System.Runtime.Serialization.DataMemberAttribute(Name:="Xml", EmitDefaultValue:=False)>
    Private m_Xml As String

    <System.Runtime.Serialization.DataMemberAttribute(Name:="RequestType", EmitDefaultValue:=False)>
    Private m_RequestType As String

    Public Sub New()
      ' Starting at String.Empty means the getters return an empty string, not Nothing, on a newly
      ' built request.
      m_Xml = String.Empty
      m_RequestType = String.Empty
    End Sub

    Public Property Xml As String
      Get
        Return Me.m_Xml
      End Get
      Set(value As String)
        Me.m_Xml = value
      End Set
    End Property

    Public Property RequestType As String
      Get
        Return Me.m_RequestType
      End Get
      Set(value As String)
        Me.m_RequestType = value
      End Set
    End Property

#Region "OnSerialize Events"

    <System.Runtime.Serialization.OnSerializingAttribute()>
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' With EmitDefaultValue False only Nothing is dropped, so whitespace is mapped to Nothing
      ' first. For example, Xml = "  " sends no Xml element, and after OnSerializedMethod runs the
      ' sender's field holds "" rather than the original spaces.
      If String.IsNullOrWhiteSpace(m_Xml) Then m_Xml = Nothing
      If String.IsNullOrWhiteSpace(m_RequestType) Then m_RequestType = Nothing
    End Sub

    <System.Runtime.Serialization.OnSerializedAttribute()>
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      If m_Xml Is Nothing Then m_Xml = String.Empty
      If m_RequestType Is Nothing Then m_RequestType = String.Empty
    End Sub

    <System.Runtime.Serialization.OnDeserializedAttribute()>
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' On the receiver, a member that was omitted leaves its field Nothing, and it is replaced
      ' here with String.Empty.
      If m_Xml Is Nothing Then m_Xml = String.Empty
      If m_RequestType Is Nothing Then m_RequestType = String.Empty
    End Sub

#End Region

  End Class

  <System.Runtime.Serialization.DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' A False result is not written; the receiver reads False when the element is missing.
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

  <MessageContract(WrapperName:="ExecutePeoplesoft.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="ExecutePeoplesoft.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
