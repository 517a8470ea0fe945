' Defines the request and response payloads for loading a default automobile coverage plan. The
' request names a coverage plan and a version and carries a policy Image. The response returns a
' policy Image. Request and Response wrap these payloads in message contracts named for the
' operation.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.ServiceModel

Namespace AgencyAdministrationService.LoadDefaultAutomobileCoveragePlan

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="CoveragePlanID", EmitDefaultValue:=False)>
    Private m_CoveragePlanID As Integer
    ''' <summary>
    ''' The plan ID above and this version ID are both omitted when 0 and read back as 0.
    ''' </summary>
    <DataMember(Name:="VersionID", EmitDefaultValue:=False)>
    Private m_VersionID As Integer
    ''' <summary>
    ''' The initializer gives a locally constructed request a non-null Image. The data-contract
    ''' serializer does not run field initializers on deserialization, so if a sender sets this to
    ''' Nothing, the element is omitted and the receiver gets Nothing.
    ''' </summary>
    <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
    Private m_Image As New Global.Diamond.Common.Objects.Policy.Image

    Public Property CoveragePlanID() As Integer
      Get
        Return m_CoveragePlanID
      End Get
      Set(value As Integer)
        m_CoveragePlanID = value
      End Set
    End Property

    Public Property VersionID() As Integer
      Get
        Return m_VersionID
      End Get
      Set(value As Integer)
        m_VersionID = value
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
  End Class


  ''' <summary>
  ''' KnownType registers Image for the response payload.
  ''' </summary>
  <DataContract()> _
  <KnownType(GetType(Image))> _
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' The same initializer rule applies here: a response built in code starts with an empty Image,
    ''' while a deserialized one reflects only what was sent.
    ''' </summary>
    <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
    Private m_Image As New Global.Diamond.Common.Objects.Policy.Image

    Public Property PolicyImage() As Global.Diamond.Common.Objects.Policy.Image
      Get
        Return m_Image
      End Get
      Set(ByVal value As Global.Diamond.Common.Objects.Policy.Image)
        m_Image = value
      End Set
    End Property
  End Class

  <MessageContract(WrapperName:="LoadDefaultAutomobileCoveragePlan.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="LoadDefaultAutomobileCoveragePlan.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class


End Namespace
