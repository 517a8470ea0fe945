' Defines the request and response payloads for loading a default dwelling coverage plan. The
' request identifies a coverage plan, version, unit number and a GUID string, and carries a policy
' Image. The response returns a policy Image. RequestData's three serialization callbacks send a
' blank GUID string as an omitted element, and reading it back after serializing or deserializing
' yields String.Empty, never Nothing. Request and Response wrap the payloads in message contracts
' named for the operation.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Enums
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace AgencyAdministrationService.LoadDefaultDwellingCoveragePlan

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="CoveragePlanID", EmitDefaultValue:=False)>
    Private m_CoveragePlanID As Integer

    <DataMember(Name:="VersionID", EmitDefaultValue:=False)>
    Private m_VersionID As Integer

    ''' <summary>
    ''' A unit number of 0 is the default, so it is omitted and reads back as 0.
    ''' </summary>
    <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
    Private m_UnitNum As Integer

    ''' <summary>
    ''' This field starts as Nothing when constructed. It becomes String.Empty only after one of the
    ''' callbacks below has run.
    ''' </summary>
    <DataMember(Name:="GUIDString", EmitDefaultValue:=False)>
    Private m_GUIDString As String

    ''' <summary>
    ''' The initializer applies only to requests built in code. Deserialization skips field
    ''' initializers, so an Image the sender set to Nothing arrives as Nothing.
    ''' </summary>
    <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
    Private m_Image As New Global.Diamond.Common.Objects.Policy.Image


    Public Property CoveragePlanID() As Integer
      Get
        Return m_CoveragePlanID
      End Get
      Set(ByVal value As Integer)
        m_CoveragePlanID = value
      End Set
    End Property

    Public Property VersionID() As Integer
      Get
        Return m_VersionID
      End Get
      Set(ByVal value As Integer)
        m_VersionID = value
      End Set
    End Property

    Public Property UnitNum() As Integer
      Get
        Return m_UnitNum
      End Get
      Set(ByVal value As Integer)
        m_UnitNum = value
      End Set
    End Property

    Public Property GUIDString() As String
      Get
        Return m_GUIDString
      End Get
      Set(ByVal value As String)
        m_GUIDString = value
      End Set
    End Property

    ''' <summary>
    ''' Policy Image containing data
    ''' </summary>
    Public Property PolicyImage() As Global.Diamond.Common.Objects.Policy.Image
      Get
        Return m_Image
      End Get
      Set(ByVal value As Global.Diamond.Common.Objects.Policy.Image)
        m_Image = value
      End Set
    End Property

    ''' <summary>
    ''' Before writing, an empty or whitespace-only GUID string is set to Nothing so that
    ''' EmitDefaultValue:=False drops it. For example, " " is not sent.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
      'prepare the object for serialization
      If String.IsNullOrWhiteSpace(m_GUIDString) Then
        m_GUIDString = Nothing
      End If
    End Sub
    ''' <summary>
    ''' After writing, Nothing becomes String.Empty. A sender that held " " or Nothing now holds "".
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
      'restore the object to post serialization state
      If m_GUIDString Is Nothing Then
        m_GUIDString = String.Empty
      End If
    End Sub
    ''' <summary>
    ''' An omitted GUIDString element leaves the field Nothing on arrival, so this sets it to "" for
    ''' the receiver.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      'set up the object post deserialization
      If m_GUIDString Is Nothing Then
        m_GUIDString = String.Empty
      End If
    End Sub

  End Class


  <DataContract()> _
  <KnownType(GetType(Image))> _
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' A response built in code starts with an empty Image. After deserialization it holds only
    ''' what was sent, which can be Nothing.
    ''' </summary>
    <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
    Private m_Image As New Global.Diamond.Common.Objects.Policy.Image

    ''' <summary>
    ''' Policy Image containing data
    ''' </summary>
    Public Property PolicyImage() As Global.Diamond.Common.Objects.Policy.Image
      Get
        Return m_Image
      End Get
      Set(ByVal value As Global.Diamond.Common.Objects.Policy.Image)
        m_Image = value
      End Set
    End Property
  End Class

  <MessageContract(WrapperName:="LoadDefaultDwellingCoveragePlan.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="LoadDefaultDwellingCoveragePlan.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class


End Namespace
