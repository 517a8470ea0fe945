' Defines the messages for loading one XSL map by its InterfaceXSLMapsId. The response returns a
' Success flag, a MapDate and four strings: CompiledXSL, FullMap, XSLDscr and FullXSL. Around
' serialization the four strings are normalized. Whitespace-only values are set to Nothing so they
' are left out of the message, and afterwards, on both sender and receiver, Nothing is replaced
' with String.Empty. The Boolean and Date members are not normalized.
Imports System.ServiceModel

Namespace ProcessService.LoadXSLMapFromTable

  <System.Runtime.Serialization.DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' An id of 0 is not written, and the receiver reads 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="InterfaceXSLMapsId", EmitDefaultValue:=False)>
    Private m_InterfaceXSLMapsId As Integer

    Public Sub New()
    End Sub

    Public Property InterfaceXSLMapsId As Integer
      Get
        Return Me.m_InterfaceXSLMapsId
      End Get
      Set(value As Integer)
        Me.m_InterfaceXSLMapsId = value
      End Set
    End Property
  End Class

  <System.Runtime.Serialization.DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    <System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean
    <System.Runtime.Serialization.DataMemberAttribute(Name:="CompiledXSL", EmitDefaultValue:=False)>
    Private m_CompiledXSL As String
    <System.Runtime.Serialization.DataMemberAttribute(Name:="FullMap", EmitDefaultValue:=False)>
    Private m_FullMap As String
    <System.Runtime.Serialization.DataMemberAttribute(Name:="XSLDscr", EmitDefaultValue:=False)>
    Private m_XSLDscr As String
    ''' <summary>
    ''' Date's default is Date.MinValue, so an unset MapDate is omitted and arrives as that value.
    ''' No callback touches it.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="MapDate", EmitDefaultValue:=False)>
    Private m_MapDate As Date
    <System.Runtime.Serialization.DataMemberAttribute(Name:="FullXSL", EmitDefaultValue:=False)>
    Private m_FullXSL As String

    ''' <summary>
    ''' The constructor sets no strings, so the four string properties return Nothing on a fresh
    ''' instance until they are set or the instance has been through serialization.
    ''' </summary>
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

    Public Property CompiledXSL As String
      Get
        Return Me.m_CompiledXSL
      End Get
      Set(value As String)
        Me.m_CompiledXSL = value
      End Set
    End Property

    Public Property FullMap As String
      Get
        Return Me.m_FullMap
      End Get
      Set(value As String)
        Me.m_FullMap = value
      End Set
    End Property

    Public Property XSLDscr As String
      Get
        Return Me.m_XSLDscr
      End Get
      Set(value As String)
        Me.m_XSLDscr = value
      End Set
    End Property

    Public Property MapDate As Date
      Get
        Return Me.m_MapDate
      End Get
      Set(value As Date)
        Me.m_MapDate = value
      End Set
    End Property

    Public Property FullXSL As String
      Get
        Return Me.m_FullXSL
      End Get
      Set(value As String)
        Me.m_FullXSL = value
      End Set
    End Property

#Region "OnSerialize Events"

    <System.Runtime.Serialization.OnSerializingAttribute()>
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' For example, a FullMap of " " is set to Nothing here, omitted from the message, and
      ' received as String.Empty. Success and MapDate need no such step because EmitDefaultValue
      ' False already drops their defaults.
      If String.IsNullOrWhiteSpace(m_CompiledXSL) Then m_CompiledXSL = Nothing
      If String.IsNullOrWhiteSpace(m_FullMap) Then m_FullMap = Nothing
      If String.IsNullOrWhiteSpace(m_XSLDscr) Then m_XSLDscr = Nothing
      If String.IsNullOrWhiteSpace(m_FullXSL) Then m_FullXSL = Nothing
    End Sub

    <System.Runtime.Serialization.OnSerializedAttribute()>
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' Restores the sender's fields, so code that keeps using the object after sending sees
      ' String.Empty rather than Nothing.
      If m_CompiledXSL Is Nothing Then m_CompiledXSL = String.Empty
      If m_FullMap Is Nothing Then m_FullMap = String.Empty
      If m_XSLDscr Is Nothing Then m_XSLDscr = String.Empty
      If m_FullXSL Is Nothing Then m_FullXSL = String.Empty
    End Sub

    <System.Runtime.Serialization.OnDeserializedAttribute()>
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' Omitted members deserialize as Nothing; replacing them lets receivers read the four
      ' strings without null checks.
      If m_CompiledXSL Is Nothing Then m_CompiledXSL = String.Empty
      If m_FullMap Is Nothing Then m_FullMap = String.Empty
      If m_XSLDscr Is Nothing Then m_XSLDscr = String.Empty
      If m_FullXSL Is Nothing Then m_FullXSL = String.Empty
    End Sub

#End Region

  End Class

  <MessageContract(WrapperName:="LoadXSLMapFromTable.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="LoadXSLMapFromTable.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
