' Defines the request and response payloads for loading a default watercraft coverage plan. The
' request identifies a coverage plan, version, unit number and a GUID string, and carries a policy
' Image. The response returns a policy Image. RequestData's serialization callbacks send a blank
' GUID string as an omitted element, and reading it back after serializing or deserializing yields
' String.Empty, never Nothing. Request and Response wrap the payloads in message contracts named
' for the operation.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Enums
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace AgencyAdministrationService.LoadDefaultWatercraftCoveragePlan

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="CoveragePlanID", EmitDefaultValue:=False)>
    Private m_CoveragePlanID As Integer

    <DataMember(Name:="VersionID", EmitDefaultValue:=False)>
    Private m_VersionID As Integer

    ''' <summary>
    ''' A unit number of 0 is the default, so it is not emitted and reads back as 0.
    ''' </summary>
    <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
    Private m_UnitNum As Integer

    ''' <summary>
    ''' This field is Nothing after construction. It becomes String.Empty only once one of the
    ''' callbacks below has run.
    ''' </summary>
    <DataMember(Name:="GUIDString", EmitDefaultValue:=False)>
    Private m_GUIDString As String

    ''' <summary>
    ''' The initializer covers only requests built in code. Deserialization does not run it, so an
    ''' Image the sender set to Nothing arrives as Nothing.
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
    ''' Before writing, an empty or whitespace-only GUID string is replaced by Nothing so the
    ''' element is dropped. For example, "  " is not sent.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
      'prepare the object for serialization
      If String.IsNullOrWhiteSpace(m_GUIDString) Then
        m_GUIDString = Nothing
      End If
    End Sub
    ''' <summary>
    ''' After writing, Nothing is restored to String.Empty. A sender that held "  " or Nothing is
    ''' left with "".
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
      'restore the object to post serialization state
      If m_GUIDString Is Nothing Then
        m_GUIDString = String.Empty
      End If
    End Sub
    ''' <summary>
    ''' A GUIDString element absent from the message leaves the field Nothing, so this sets it to ""
    ''' on the receiving side.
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
    ''' A locally built response starts with an empty Image. A deserialized one holds only what was
    ''' sent, which may be Nothing.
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

  <MessageContract(WrapperName:="LoadDefaultWatercraftCoveragePlan.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="LoadDefaultWatercraftCoveragePlan.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class


End Namespace
