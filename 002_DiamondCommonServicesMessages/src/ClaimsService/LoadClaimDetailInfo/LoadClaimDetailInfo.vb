' Defines the messages that load a claim's detail view. The request identifies the claim by
' control id or claim number plus two caller flags, and the response returns the detail info,
' screen data, a nested policy message payload and an agency entity. The request's hooks turn a
' blank claim number into Nothing just before writing so it is left out. They then put
' String.Empty back right after writing and after reading, so after any serialization step
' ClaimNumber is never Nothing. Message contracts named LoadClaimDetailInfo.Request and
' LoadClaimDetailInfo.Response wrap both payloads.
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.LoadClaimDetailInfo

  <System.Runtime.Serialization.DataContract()>
  Public Class RequestData
    Inherits RequestDataBase
    'LoadClaimDetailInfo Message

    'CalledFromWeb
    <System.Runtime.Serialization.DataMember(Name:="CalledFromWeb", EmitDefaultValue:=False)> _
    Private m_CalledFromWeb As Boolean

    ''' <summary>
    ''' CalledFromWeb and CalledFromFNOL default to False, and False is not emitted, so only a flag
    ''' set to True appears on the wire.
    ''' </summary>
    Public Property CalledFromWeb() As Boolean
      Get
        Return m_CalledFromWeb
      End Get
      Set(ByVal value As Boolean)
        m_CalledFromWeb = value
      End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="CalledFromFNOL", EmitDefaultValue:=False)> _
    Private m_CalledFromFNOL As Boolean

    Public Property CalledFromFNOL() As Boolean
      Get
        Return m_CalledFromFNOL
      End Get
      Set(ByVal value As Boolean)
        m_CalledFromFNOL = value
      End Set
    End Property

    'ClaimControlId
    <System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Private m_ClaimControlId As Integer

    Public Property ClaimControlId() As Integer
      Get
        Return m_ClaimControlId
      End Get
      Set(ByVal value As Integer)
        m_ClaimControlId = value
      End Set
    End Property

    'ClaimNumber
    <System.Runtime.Serialization.DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
    Private m_ClaimNumber As String

    Public Property ClaimNumber() As String
      Get
        Return m_ClaimNumber
      End Get
      Set(ByVal value As String)
        m_ClaimNumber = value
      End Set
    End Property

    ' Required to work around Null strings causing problems with DataContractJsonSerializer
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' IsNullOrWhiteSpace also matches "" and "   ", and turning these into Nothing makes
      ' EmitDefaultValue drop the member. For example, a ClaimNumber of "  " is sent as no element
      ' at all.
      If String.IsNullOrWhiteSpace(m_ClaimNumber) Then
        m_ClaimNumber = Nothing
      End If
    End Sub

    ' Required to work around Null strings causing problems with DataContractJsonSerializer
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' This runs after writing and restores String.Empty, so the sender's object is not left
      ' holding Nothing. A value that was "  " before sending ends up as "", not its old spaces.
      If m_ClaimNumber Is Nothing Then
        m_ClaimNumber = String.Empty
      End If
    End Sub

    ' Required to work around Null strings causing problems with DataContractJsonSerializer
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' A request with no ClaimNumber element arrives with Nothing here, and this swaps it for
      ' String.Empty so service code can call string methods on it.
      If m_ClaimNumber Is Nothing Then
        m_ClaimNumber = String.Empty
      End If
    End Sub

  End Class

  'LoadClaimDetailInfo Message
  <System.Runtime.Serialization.DataContract()> _
  <System.Runtime.Serialization.KnownType(GetType(ClaimDetailInfo))> _
  Public Class ResponseData
    Inherits ResponseDataBase

    'ClaimDetailInfo
    <System.Runtime.Serialization.DataMember(Name:="ClaimDetailInfo", EmitDefaultValue:=False)> _
    Private m_ClaimDetailInfo As Objects.Claims.ClaimControl.ClaimDetailInfo

    Public Property ClaimDetailInfo() As Objects.Claims.ClaimControl.ClaimDetailInfo
      Get
        ' The serializer bypasses this getter, so a ClaimDetailInfo that was never read is omitted
        ' from the response. Reading it first creates an empty object, which is then serialized.
        If m_ClaimDetailInfo Is Nothing Then
          m_ClaimDetailInfo = New Objects.Claims.ClaimControl.ClaimDetailInfo
        End If
        Return m_ClaimDetailInfo
      End Get
      Set(ByVal value As Objects.Claims.ClaimControl.ClaimDetailInfo)
        m_ClaimDetailInfo = value
      End Set
    End Property

    'ClaimControlScreenData
    <System.Runtime.Serialization.DataMember(Name:="ClaimControlScreenData", EmitDefaultValue:=False)> _
    Private m_ClaimControlScreenData As Objects.Claims.ClaimControl.ClaimControlScreenData

    ''' <summary>
    ''' Unlike ClaimDetailInfo, this getter returns Nothing until a value is set, so callers must
    ''' check for Nothing.
    ''' </summary>
    Public Property ClaimControlScreenData() As Objects.Claims.ClaimControl.ClaimControlScreenData
      Get
        Return m_ClaimControlScreenData
      End Get
      Set(ByVal value As Objects.Claims.ClaimControl.ClaimControlScreenData)
        m_ClaimControlScreenData = value
      End Set
    End Property


    'PolicyMessage
    <System.Runtime.Serialization.DataMember(Name:="PolicyMessage", EmitDefaultValue:=False)>
    Private m_PolicyMessage As Messages.PolicyService.GetPolicyMessage.ResponseData

    ''' <summary>
    ''' Nests a whole GetPolicyMessage response payload inside this response, and it is left out
    ''' when Nothing.
    ''' </summary>
    Public Property PolicyMessage() As Messages.PolicyService.GetPolicyMessage.ResponseData
      Get
        Return m_PolicyMessage
      End Get
      Set(ByVal value As Messages.PolicyService.GetPolicyMessage.ResponseData)
        m_PolicyMessage = value
      End Set
    End Property


    'Agency
    <System.Runtime.Serialization.DataMember(Name:="Agency", EmitDefaultValue:=False)>
    Private m_Agency As Objects.Claims.ClaimEntity

    Public Property Agency() As Objects.Claims.ClaimEntity
      Get
        Return m_Agency
      End Get
      Set(ByVal value As Objects.Claims.ClaimEntity)
        m_Agency = value
      End Set
    End Property

  End Class

  'LoadClaimDetailInfo Message
  <System.ServiceModel.MessageContract(WrapperName:="LoadClaimDetailInfo.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  'LoadClaimDetailInfo Message
  <System.ServiceModel.MessageContract(WrapperName:="LoadClaimDetailInfo.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
