' Holds the fields of an inquiry response under a data contract: ClaimNumber, TransID,
' ControlNumber, the dates DOL, RequestDate and DateCompleted, requester, status values and image
' fields. There is no constructor logic, so callers set the properties directly. The serialization
' callbacks cover the nine string fields only. Whitespace strings become Nothing before a write so
' EmitDefaultValue False leaves them out, they are restored as empty strings after it, and strings
' missing on read become empty strings.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.Metro
  <DataContract([Namespace]:="http://www.metroreporting.com", Name:="InquiryResponse"), Serializable>
  Public Class InquiryResponse

#Region "Declarations"

    ''' <summary>
    ''' Every string field starts empty rather than Nothing, and the OnSerialized and OnDeserialized
    ''' callbacks restore that after each write and read.
    ''' </summary>
    <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
    Private m_ClaimNumber As String = String.Empty

    <DataMember(Name:="TransID", EmitDefaultValue:=False)>
    Private m_TransID As String = String.Empty

    ''' <summary>
    ''' The three Date fields start at 1/1/1800, which is not Date's default, so they are written
    ''' even when never set; only Date's default is omitted.
    ''' </summary>
    <DataMember(Name:="DOL", EmitDefaultValue:=False)>
    Private m_DOL As Date = #1/1/1800#

    <DataMember(Name:="RequestDate", EmitDefaultValue:=False)>
    Private m_RequestDate As Date = #1/1/1800#

    <DataMember(Name:="ControlNumber", EmitDefaultValue:=False)>
    Private m_ControlNumber As String = String.Empty

    <DataMember(Name:="RequesterName", EmitDefaultValue:=False)>
    Private m_RequesterName As String = String.Empty

    <DataMember(Name:="Status", EmitDefaultValue:=False)>
    Private m_Status As String = String.Empty

    <DataMember(Name:="OrderStatus", EmitDefaultValue:=False)>
    Private m_OrderStatus As String = String.Empty

    <DataMember(Name:="RequestType", EmitDefaultValue:=False)>
    Private m_RequestType As String = String.Empty

    ''' <summary>
    ''' Until set, DateCompleted reads as 1/1/1800, so a check for an unset date must compare
    ''' against that value, not against Date's default.
    ''' </summary>
    <DataMember(Name:="DateCompleted", EmitDefaultValue:=False)>
    Private m_DateCompleted As Date = #1/1/1800#

    <DataMember(Name:="ImageLink", EmitDefaultValue:=False)>
    Private m_ImageLink As String = String.Empty

    <DataMember(Name:="ImagePDF", EmitDefaultValue:=False)>
    Private m_ImagePDF As String = String.Empty

#End Region

    ''' <summary>
    ''' Like every property here, the setter stores any value, including Nothing or whitespace. The
    ''' callbacks normalize only when serializing or deserializing.
    ''' </summary>
    Property ClaimNumber As String
      Get
        Return m_ClaimNumber
      End Get
      Set(ByVal value As String)
        Me.m_ClaimNumber = value
      End Set
    End Property

#Region "Properties"

    Property TransID As String
      Get
        Return m_TransID
      End Get
      Set(ByVal value As String)
        Me.m_TransID = value
      End Set
    End Property

    Property DOL As Date
      Get
        Return m_DOL
      End Get
      Set(ByVal value As Date)
        Me.m_DOL = value
      End Set
    End Property

    Property RequestDate As Date
      Get
        Return m_RequestDate
      End Get
      Set(ByVal value As Date)
        Me.m_RequestDate = value
      End Set
    End Property

    Property ControlNumber As String
      Get
        Return m_ControlNumber
      End Get
      Set(ByVal value As String)
        Me.m_ControlNumber = value
      End Set
    End Property

    Property RequesterName As String
      Get
        Return m_RequesterName
      End Get
      Set(ByVal value As String)
        Me.m_RequesterName = value
      End Set
    End Property

    Property Status As String
      Get
        Return m_Status
      End Get
      Set(ByVal value As String)
        Me.m_Status = value
      End Set
    End Property

    Property OrderStatus As String
      Get
        Return m_OrderStatus
      End Get
      Set(ByVal value As String)
        Me.m_OrderStatus = value
      End Set
    End Property

    Property RequestType As String
      Get
        Return m_RequestType
      End Get
      Set(ByVal value As String)
        Me.m_RequestType = value
      End Set
    End Property

    Property DateCompleted As Date
      Get
        Return m_DateCompleted
      End Get
      Set(ByVal value As Date)
        Me.m_DateCompleted = value
      End Set
    End Property

    Property ImageLink As String
      Get
        Return m_ImageLink
      End Get
      Set(ByVal value As String)
        Me.m_ImageLink = value
      End Set
    End Property

    Property ImagePDF As String
      Get
        Return m_ImagePDF
      End Get
      Set(ByVal value As String)
        Me.m_ImagePDF = value
      End Set
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Runs before writing. A whitespace-only Status, for example, is set to Nothing and left out.
    ''' DOL, RequestDate and DateCompleted are not touched.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      '  A User defined method that is executed before the object is serialized.

      If String.IsNullOrWhiteSpace(Me.m_ClaimNumber) Then Me.m_ClaimNumber = Nothing
      If String.IsNullOrWhiteSpace(Me.m_TransID) Then Me.m_TransID = Nothing
      If String.IsNullOrWhiteSpace(Me.m_ControlNumber) Then Me.m_ControlNumber = Nothing
      If String.IsNullOrWhiteSpace(Me.m_RequesterName) Then Me.m_RequesterName = Nothing
      If String.IsNullOrWhiteSpace(Me.m_Status) Then Me.m_Status = Nothing
      If String.IsNullOrWhiteSpace(Me.m_OrderStatus) Then Me.m_OrderStatus = Nothing
      If String.IsNullOrWhiteSpace(Me.m_RequestType) Then Me.m_RequestType = Nothing
      If String.IsNullOrWhiteSpace(Me.m_ImageLink) Then Me.m_ImageLink = Nothing
      If String.IsNullOrWhiteSpace(Me.m_ImagePDF) Then Me.m_ImagePDF = Nothing
    End Sub

    ''' <summary>
    ''' Runs after writing and restores Nothing as empty strings, so none of the nine string
    ''' properties reads as Nothing after a save. A field that held only spaces stays empty from
    ''' then on.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      '  A User defined method that is executed after the object is serialized.

      If Me.m_ClaimNumber Is Nothing Then Me.m_ClaimNumber = String.Empty
      If Me.m_TransID Is Nothing Then Me.m_TransID = String.Empty
      If Me.m_ControlNumber Is Nothing Then Me.m_ControlNumber = String.Empty
      If Me.m_RequesterName Is Nothing Then Me.m_RequesterName = String.Empty
      If Me.m_Status Is Nothing Then Me.m_Status = String.Empty
      If Me.m_OrderStatus Is Nothing Then Me.m_OrderStatus = String.Empty
      If Me.m_RequestType Is Nothing Then Me.m_RequestType = String.Empty
      If Me.m_ImageLink Is Nothing Then Me.m_ImageLink = String.Empty
      If Me.m_ImagePDF Is Nothing Then Me.m_ImagePDF = String.Empty

    End Sub

    ''' <summary>
    ''' Fields are filled without running their initializers, so a string absent from the input
    ''' arrives as Nothing and is replaced here. An absent date stays at Date's default rather than
    ''' 1/1/1800, and is omitted if the object is written again.
    ''' </summary>
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      ' A user defined method that is executed when the object is deserialized. 
      If Me.m_ClaimNumber Is Nothing Then Me.m_ClaimNumber = String.Empty
      If Me.m_TransID Is Nothing Then Me.m_TransID = String.Empty
      If Me.m_ControlNumber Is Nothing Then Me.m_ControlNumber = String.Empty
      If Me.m_RequesterName Is Nothing Then Me.m_RequesterName = String.Empty
      If Me.m_Status Is Nothing Then Me.m_Status = String.Empty
      If Me.m_OrderStatus Is Nothing Then Me.m_OrderStatus = String.Empty
      If Me.m_RequestType Is Nothing Then Me.m_RequestType = String.Empty
      If Me.m_ImageLink Is Nothing Then Me.m_ImageLink = String.Empty
      If Me.m_ImagePDF Is Nothing Then Me.m_ImagePDF = String.Empty
    End Sub

#End Region

  End Class

End Namespace
