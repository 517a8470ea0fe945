' Represents one PolicyAudit row in the Connection_Company source, keyed by policy_id and
' renewal_ver, and serializes it as a data contract. Each field pairs a column name with a data
' member name, and each setter passes the field, value, member name and True to the inherited
' SetFieldValue. Three serialization callbacks turn a blank Comment and the four empty InsDateTime
' fields into Nothing before writing so they are omitted, then restore empty values on the sender
' after writing and on the receiver after reading.
Imports System.Runtime.Serialization


Namespace Objects.Policy
  <Serializable()>
  <KnownType(GetType(Coverage))>
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  <Attributes.DataTable("Connection_Company", "PolicyAudit", "", New String() {"policy_id", "renewal_ver"})>
  Public Class PolicyAudit
    Inherits InsTableObject

#Region " Data Elements "

    ''' <summary>
    ''' Stays Nothing until the PolicyId getter runs or a value is set; a Nothing value is omitted
    ''' from the output.
    ''' </summary>
    <Attributes.DataField("policy_id")>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Protected m_PolicyId As IdValue

    ''' <summary>
    ''' Every Integer field here uses EmitDefaultValue False, so a 0, such as an unset
    ''' PolicyAuditNum, is not written and reads back as 0.
    ''' </summary>
    <Attributes.DataField("policyaudit_num")>
    <DataMember(Name:="PolicyAuditNum", EmitDefaultValue:=False)>
    Protected m_PolicyAuditNum As Integer

    <Attributes.DataField("renewal_ver")>
    <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
    Protected m_RenewalVer As Integer

    <Attributes.DataField("audittype_id")>
    <DataMember(Name:="AuditTypeId", EmitDefaultValue:=False)>
    Protected m_AuditTypeId As Integer

    <Attributes.DataField("auditfrequencytype_id")>
    <DataMember(Name:="AuditFrequencyTypeId", EmitDefaultValue:=False)>
    Protected m_AuditFrequencyTypeId As Integer

    ''' <summary>
    ''' WaivedDate and the other InsDateTime fields have no initializer, and their properties read
    ''' and write them as they stand.
    ''' </summary>
    <Attributes.DataField("waived_date")>
    <DataMember(Name:="WaivedDate", EmitDefaultValue:=False)>
    Protected m_WaivedDate As InsDateTime

    <Attributes.DataField("waivedby_users_id")>
    <DataMember(Name:="WaivedByUsersId", EmitDefaultValue:=False)>
    Protected m_WaivedByUsersId As Integer

    <Attributes.DataField("policyauditstatus_id")>
    <DataMember(Name:="PolicyAuditStatusId", EmitDefaultValue:=False)>
    Protected m_PolicyAuditStatusId As Integer

    <Attributes.DataField("internal_auditor_users_id")>
    <DataMember(Name:="InternalAuditorUsersId", EmitDefaultValue:=False)>
    Protected m_InternalAuditorUsersId As Integer

    <Attributes.DataField("outsideauditor_id")>
    <DataMember(Name:="OutsideAuditorId", EmitDefaultValue:=False)>
    Protected m_OutsideAuditorId As Integer

    <Attributes.DataField("report_received_date")>
    <DataMember(Name:="ReportReceivedDate", EmitDefaultValue:=False)>
    Protected m_ReportReceivedDate As InsDateTime

    <Attributes.DataField("start_date")>
    <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
    Protected m_StartDate As InsDateTime

    <Attributes.DataField("trans_date")>
    <DataMember(Name:="TransactionDate", EmitDefaultValue:=False)>
    Protected m_TransactionDate As InsDateTime

    ''' <summary>
    ''' Starts as Nothing rather than String.Empty, so on a new object the getter can return Nothing
    ''' until a setter or callback assigns it.
    ''' </summary>
    <Attributes.DataField("comment")>
    <DataMember(Name:="Comment", EmitDefaultValue:=False)>
    Protected m_Comment As String

    <Attributes.DataField("trans_users_id")>
    <DataMember(Name:="TransactionUsersId", EmitDefaultValue:=False)>
    Protected m_TransactionUsersId As Integer

#End Region

#Region " Public Properties "

    Public Property PolicyId As IdValue
      Get
        ' Creates an empty IdValue on first read so callers never see Nothing; the assignment
        ' bypasses SetFieldValue.
        If m_PolicyId Is Nothing Then m_PolicyId = New IdValue
        Return m_PolicyId
      End Get
      Set(value As IdValue)
        SetFieldValue(m_PolicyId, value, "PolicyId", True)
      End Set
    End Property

    Public Property PolicyAuditNum As Integer
      Get
        Return m_PolicyAuditNum
      End Get
      Set(value As Integer)
        SetFieldValue(m_PolicyAuditNum, value, "PolicyAuditNum", True)
      End Set
    End Property

    Public Property RenewalVer As Integer
      Get
        Return m_RenewalVer
      End Get
      Set(value As Integer)
        SetFieldValue(m_RenewalVer, value, "RenewalVer", True)
      End Set
    End Property

    Public Property AuditTypeId As Integer
      Get
        Return m_AuditTypeId
      End Get
      Set(value As Integer)
        SetFieldValue(m_AuditTypeId, value, "AuditTypeId", True)
      End Set
    End Property

    Public Property AuditFrequencyTypeId As Integer
      Get
        Return m_AuditFrequencyTypeId
      End Get
      Set(value As Integer)
        SetFieldValue(m_AuditFrequencyTypeId, value, "AuditFrequencyTypeId", True)
      End Set
    End Property

    Public Property WaivedDate As InsDateTime
      Get
        Return m_WaivedDate
      End Get
      Set(value As InsDateTime)
        SetFieldValue(m_WaivedDate, value, "WaivedDate", True)
      End Set
    End Property

    Public Property WaivedByUsersId As Integer
      Get
        Return m_WaivedByUsersId
      End Get
      Set(value As Integer)
        SetFieldValue(m_WaivedByUsersId, value, "WaivedByUsersId", True)
      End Set
    End Property

    Public Property PolicyAuditStatusId As Integer
      Get
        Return m_PolicyAuditStatusId
      End Get
      Set(value As Integer)
        SetFieldValue(m_PolicyAuditStatusId, value, "PolicyAuditStatusId", True)
      End Set
    End Property

    Public Property InternalAuditorUsersId As Integer
      Get
        Return m_InternalAuditorUsersId
      End Get
      Set(value As Integer)
        SetFieldValue(m_InternalAuditorUsersId, value, "InternalAuditorUsersId", True)
      End Set
    End Property

    Public Property OutsideAuditorId As Integer
      Get
        Return m_OutsideAuditorId
      End Get
      Set(value As Integer)
        SetFieldValue(m_OutsideAuditorId, value, "OutsideAuditorId", True)
      End Set
    End Property

    Public Property ReportReceivedDate As InsDateTime
      Get
        Return m_ReportReceivedDate
      End Get
      Set(value As InsDateTime)
        SetFieldValue(m_ReportReceivedDate, value, "ReportReceivedDate", True)
      End Set
    End Property

    Public Property StartDate As InsDateTime
      Get
        Return m_StartDate
      End Get
      Set(value As InsDateTime)
        SetFieldValue(m_StartDate, value, "StartDate", True)
      End Set
    End Property

    Public Property TransactionDate As InsDateTime
      Get
        Return m_TransactionDate
      End Get
      Set(value As InsDateTime)
        SetFieldValue(m_TransactionDate, value, "TransactionDate", True)
      End Set
    End Property

    Public Property Comment As String
      Get
        Return m_Comment
      End Get
      Set(value As String)
        SetFieldValue(m_Comment, value, "Comment", True)
      End Set
    End Property

    Public Property TransactionUsersId As Integer
      Get
        Return m_TransactionUsersId
      End Get
      Set(value As Integer)
        SetFieldValue(m_TransactionUsersId, value, "TransactionUsersId", True)
      End Set
    End Property

#End Region

#Region " Custom Serialization Methods "

    ''' <summary>
    ''' Runs before writing. A Comment made only of spaces or tabs becomes Nothing and is dropped
    ''' from the output.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      ' string values should be set to Nothing if whitespace
      If String.IsNullOrWhiteSpace(m_Comment) Then m_Comment = Nothing


      ' InsDateTime values that are 'empty' should be set to nothing to keep from sending weird dates over the wire;
      ' we only want the date to be set when the user provides data or reads it from the DB.
      If m_WaivedDate.IsEmpty Then m_WaivedDate.SetToNothing()
      ' Only these four InsDateTime fields are translated; a new date field must be added here and
      ' in both callbacks below to be treated the same way.
      If m_ReportReceivedDate.IsEmpty Then m_ReportReceivedDate.SetToNothing()
      If m_StartDate.IsEmpty Then m_StartDate.SetToNothing()
      If m_TransactionDate.IsEmpty Then m_TransactionDate.SetToNothing()

    End Sub

    ''' <summary>
    ''' Runs after writing, on the same instance, and undoes the translation so the sender's object
    ''' again holds String.Empty and empty dates; a whitespace Comment is now String.Empty locally.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      ' set translated values back to keep the object usable after serialization
      If m_Comment Is Nothing Then m_Comment = String.Empty

      ' Each IsNothing check matches one SetToNothing above.
      If m_WaivedDate.IsNothing Then m_WaivedDate.SetToEmpty()
      If m_ReportReceivedDate.IsNothing Then m_ReportReceivedDate.SetToEmpty()
      If m_StartDate.IsNothing Then m_StartDate.SetToEmpty()
      If m_TransactionDate.IsNothing Then m_TransactionDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' Runs on the received copy after all members are read. Members the sender omitted arrive
    ''' unset, and this gives them String.Empty and empty dates to match the sender's state.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' set translated values back to keep the object usable
      If m_Comment Is Nothing Then m_Comment = String.Empty

      ' Covers the same four fields, in the same order, as the post-write restore.
      If m_WaivedDate.IsNothing Then m_WaivedDate.SetToEmpty()
      If m_ReportReceivedDate.IsNothing Then m_ReportReceivedDate.SetToEmpty()
      If m_StartDate.IsNothing Then m_StartDate.SetToEmpty()
      If m_TransactionDate.IsNothing Then m_TransactionDate.SetToEmpty()

    End Sub

#End Region
  End Class

End Namespace
