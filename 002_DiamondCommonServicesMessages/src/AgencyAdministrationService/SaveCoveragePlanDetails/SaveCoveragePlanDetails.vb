' Defines the request and response payloads for saving coverage plan details. RequestData carries
' an agency ID, a plan description and an InsCollection of CoveragePlanDetail, and ResponseData
' returns an OperationSuccessful flag. RequestData's serialization callbacks send a blank
' description as an omitted element. After serialization or deserialization the description reads
' as String.Empty rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.AgencyAdministration
Imports System.ServiceModel
Imports System.Xml.Serialization


Namespace AgencyAdministrationService.SaveCoveragePlanDetails

  ''' <summary>
  ''' KnownType registers CoveragePlanDetail so the serializer accepts it inside the detail
  ''' collection.
  ''' </summary>
  <DataContract()> _
  <KnownType(GetType(CoveragePlanDetail))> _
  Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="AgencyID", EmitDefaultValue:=False)>
    Private m_AgencyID As Integer
    ''' <summary>
    ''' This empty-string initializer applies only to objects created in code. Received objects get
    ''' the same default from the deserialization callback below.
    ''' </summary>
    <DataMember(Name:="CoveragePlanDescription", EmitDefaultValue:=False)>
    Private m_CoveragePlanDescription As String = String.Empty
    ''' <summary>
    ''' A Nothing collection is omitted and arrives as Nothing rather than as an empty collection.
    ''' </summary>
    <DataMember(Name:="CoveragePlanDetails", EmitDefaultValue:=False)>
    Private m_CoveragePlanDetails As InsCollection(Of CoveragePlanDetail)

    Public Property AgencyID() As Integer
      Get
        Return m_AgencyID
      End Get
      Set(ByVal value As Integer)
        m_AgencyID = value
      End Set
    End Property
    Public Property CoveragePlanDescription() As String
      Get
        Return m_CoveragePlanDescription
      End Get
      Set(ByVal value As String)
        m_CoveragePlanDescription = value
      End Set
    End Property
    Public Property CoveragePlanDetails() As InsCollection(Of CoveragePlanDetail)
      Get
        Return m_CoveragePlanDetails
      End Get
      Set(ByVal value As InsCollection(Of CoveragePlanDetail))
        m_CoveragePlanDetails = value
      End Set
    End Property

    ''' <summary>
    ''' Before writing, an empty or whitespace-only description is set to Nothing so the element is
    ''' dropped. For example, " " is not sent.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
      'prepare the object for serialization
      If String.IsNullOrWhiteSpace(m_CoveragePlanDescription) Then
        m_CoveragePlanDescription = Nothing
      End If
    End Sub
    ''' <summary>
    ''' After writing, Nothing is restored to String.Empty, so a sender that held " " now holds "".
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
      'restore the object to post serialization state
      If m_CoveragePlanDescription Is Nothing Then
        m_CoveragePlanDescription = String.Empty
      End If
    End Sub
    ''' <summary>
    ''' An omitted CoveragePlanDescription element leaves the field Nothing after deserialization,
    ''' so it is set to "" here.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      'set up the object post deserialization
      If m_CoveragePlanDescription Is Nothing Then
        m_CoveragePlanDescription = String.Empty
      End If
    End Sub
  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase
    ''' <summary>
    ''' False is the default and is not emitted, but it still reads back as False when absent.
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


End Namespace
