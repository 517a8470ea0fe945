' Defines the payloads and message wrappers for saving a coverage plan. The request carries an
' agency ID, a version ID and a description, and the response returns an OperationSuccessful flag.
' RequestData's three serialization callbacks send a blank description as an omitted element.
' After serialization or deserialization the description reads as String.Empty, never Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports System.ServiceModel

Namespace AgencyAdministrationService.SaveCoveragePlan

  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase
    <DataMember(Name:="AgencyID", EmitDefaultValue:=False)>
    Private m_AgencyID As Integer
    ''' <summary>
    ''' This initializer runs only when the object is constructed in code. The deserialization
    ''' callback below supplies the same empty-string default for received objects.
    ''' </summary>
    <DataMember(Name:="Description", EmitDefaultValue:=False)>
    Private m_Description As String = String.Empty

    ''' <summary>
    ''' The version ID is omitted when 0 and read back as 0, and the same holds for the agency ID.
    ''' </summary>
    <DataMember(Name:="VersionID", EmitDefaultValue:=False)>
    Private m_VersionID As Integer
    Public Property AgencyID() As Integer
      Get
        Return m_AgencyID
      End Get
      Set(ByVal value As Integer)
        m_AgencyID = value
      End Set
    End Property

    Public Property Description() As String
      Get
        Return m_Description
      End Get
      Set(ByVal value As String)
        m_Description = value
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

    ''' <summary>
    ''' Before writing, an empty or whitespace-only description becomes Nothing so
    ''' EmitDefaultValue:=False drops it. For example, "  " is not sent.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
      'prepare the object for serialization
      If String.IsNullOrWhiteSpace(m_Description) Then
        m_Description = Nothing
      End If
    End Sub
    ''' <summary>
    ''' After writing, Nothing is turned back into String.Empty. The sender's "  " therefore ends up
    ''' as "".
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
      'restore the object to post serialization state
      If m_Description Is Nothing Then
        m_Description = String.Empty
      End If
    End Sub
    ''' <summary>
    ''' Because initializers are skipped on deserialization, an omitted Description element leaves
    ''' Nothing here, and this converts it to "".
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      'set up the object post deserialization
      If m_Description Is Nothing Then
        m_Description = String.Empty
      End If
    End Sub
  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase
    ''' <summary>
    ''' False is not emitted and reads back as False when absent.
    ''' </summary>
    <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
    Private m_OperationSuccessful As Boolean
    Public Property OperationSuccessful() As Boolean
      Get
        Return m_OperationSuccessful
      End Get
      Set(ByVal value As Boolean)
        m_OperationSuccessful = value
      End Set
    End Property
  End Class

  <MessageContract(WrapperName:="SaveCoveragePlan.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="SaveCoveragePlan.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class
End Namespace
