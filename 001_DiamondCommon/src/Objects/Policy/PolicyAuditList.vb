' Holds one audit entry for a policy as a serializable data object. It has fifteen fields, each
' with a DataField column name and a DataMember wire name, and one public property per field.
' Every setter passes the change through the base class's SetFieldValue instead of assigning the
' field directly, and the PolicyId getter creates an empty IdValue on first read. Three
' serialization callbacks share the eight string fields and four InsDateTime fields. Before
' writing, blank values are put into a null state so EmitDefaultValue:=False leaves them out.
' After writing, and after reading, any null value is turned back into an empty one.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' Serializable lets runtime formatters handle the class, while DataContract with its namespace
    ''' drives DataContractSerializer, which writes only members marked DataMember; every field here
    ''' carries one. KnownType adds Coverage to the types the serializer will accept when reading or
    ''' writing this contract.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(Coverage))>
    Public Class PolicyAuditList
        Inherits InsTableObject

        ''' <summary>
        ''' Identifier of the policy
        ''' </summary>
        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As IdValue

        ''' <summary>
        ''' The internal identifier that is used to identify audit info
        ''' </summary>
        <DataField("policyaudit_num")>
        <DataMember(Name:="PolicyAuditNum", EmitDefaultValue:=False)>
        Protected m_PolicyAuditNum As Integer

        ''' <summary>
        ''' Identifies if this is an original or the first, second, etc. renewal.
        ''' </summary>
        <DataField("renewal_ver")>
        <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
        Protected m_RenewalVer As Integer

        ''' <summary>
        ''' References audittypes.auditdsc
        ''' </summary>
        <DataField("audittypedscr", True)>
        <DataMember(Name:="AuditTypeDscr", EmitDefaultValue:=False)>
        Protected m_AuditTypeDscr As String

        ''' <summary>
        ''' References auditfrequencytypes.auditfrequencydsc
        ''' </summary>
        <DataField("auditfrequencytypedscr", True)>
        <DataMember(Name:="AuditFrequencyTypeDscr", EmitDefaultValue:=False)>
        Protected m_AuditFrequencyTypeDscr As String

        ''' <summary>
        ''' Date the audit was waived
        ''' </summary>
        <DataField("waived_date", True)>
        <DataMember(Name:="WaivedDate", EmitDefaultValue:=False)>
        Protected m_WaivedDate As InsDateTime

        ''' <summary>
        ''' References users.userdscr (can be blank)
        ''' </summary>
        <DataField("waivedbyusersdscr")>
        <DataMember(Name:="WaivedByUsersDscr", EmitDefaultValue:=False)>
        Protected m_WaivedByUsersDscr As String

        ''' <summary>
        ''' References policyauditstatustypes.policyauditstatusdsc
        ''' </summary>
        <DataField("policyauditstatusdscr")>
        <DataMember(Name:="PolicyAuditStatusDscr", EmitDefaultValue:=False)>
        Protected m_PolicyAuditStatusDscr As String

        ''' <summary>
        ''' References users.userdscr (can be blank)
        ''' </summary>
        <DataField("internalauditorusersdscr", True)>
        <DataMember(Name:="InternalAuditorUsersDscr", EmitDefaultValue:=False)>
        Protected m_InternalAuditorUsersDscr As String

        ''' <summary>
        ''' The entry will be referencing outsideauditors.companydsc, assuming it
        ''' is not referencing an internal auditor (only one will be filled in).
        ''' </summary>
        <DataField("outsideauditordscr")>
        <DataMember(Name:="OutsideAuditorDscr", EmitDefaultValue:=False)>
        Protected m_OutsideAuditorDscr As String

        ''' <summary>
        ''' Date the outside auditor's report is received
        ''' </summary>
        <DataField("report_received_date", True)>
        <DataMember(Name:="ReportReceivedDate", EmitDefaultValue:=False)>
        Protected m_ReportReceivedDate As InsDateTime

        ''' <summary>
        ''' Audit Start Date
        ''' </summary>
        <DataField("start_date", True)>
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
        Protected m_StartDate As InsDateTime

        ''' <summary>
        ''' The date the related transaction was added
        ''' </summary>
        <DataField("trans_date", True)>
        <DataMember(Name:="TransactionDate", EmitDefaultValue:=False)>
        Protected m_TransactionDate As InsDateTime

        ''' <summary>
        ''' Any optional comments the user may add
        ''' </summary>
        <DataField("comment", True)>
        <DataMember(Name:="Comment", EmitDefaultValue:=False)>
        Protected m_Comment As String

        ''' <summary>
        ''' References users.userdscr
        ''' </summary>
        <DataField("transusersdscr", True)>
        <DataMember(Name:="TransactionUsersDscr", EmitDefaultValue:=False)>
        Protected m_TransactionUsersDscr As String

        Public Property PolicyId As IdValue
            Get
                ' The getter never returns Nothing. When the field is unset, as on a new object or
                ' after reading input that left PolicyId out, it stores a fresh IdValue and
                ' returns that same instance, so later reads share it. None of the serialization
                ' callbacks touch this field, so this getter is what covers the missing case.
                If m_PolicyId Is Nothing Then
                    m_PolicyId = New IdValue
                End If
                Return m_PolicyId
            End Get
            Set(value As IdValue)
                ' The setter hands the field, the incoming value, the name "PolicyId" (matching
                ' its DataMember name) and True to SetFieldValue. Every other setter in the class
                ' follows the same pattern with its own DataMember name, so a renamed member needs
                ' its string changed too.
                SetFieldValue(Of IdValue)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        ''' <summary>
        ''' Zero is the Integer default, so with EmitDefaultValue:=False a PolicyAuditNum or
        ''' RenewalVer of zero is left out on write and reads back as zero; no callback handles the
        ''' integers.
        ''' </summary>
        Public Property PolicyAuditNum As Integer
            Get
                Return m_PolicyAuditNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PolicyAuditNum, value, "PolicyAuditNum", True)
            End Set
        End Property

        Public Property RenewalVer As Integer
            Get
                Return m_RenewalVer
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_RenewalVer, value, "RenewalVer", True)
            End Set
        End Property

        Public Property AuditTypeDscr As String
            Get
                ' Can return Nothing on a fresh object whose value was never set. The callbacks
                ' below replace Nothing with String.Empty only after a write or a read.
                Return m_AuditTypeDscr
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AuditTypeDscr, value, "AuditTypeDscr", True)
            End Set
        End Property

        Public Property AuditFrequencyTypeDscr As String
            Get
                Return m_AuditFrequencyTypeDscr
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AuditFrequencyTypeDscr, value, "AuditFrequencyTypeDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike PolicyId, the date getters do no lazy creation and return the field as held.
        ''' After OnSerializedMethod or OnDeserializedMethod, a date that was in its nothing state
        ''' is in its empty state instead.
        ''' </summary>
        Public Property WaivedDate As InsDateTime
            Get
                Return m_WaivedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_WaivedDate, value, "WaivedDate", True)
            End Set
        End Property

        Public Property WaivedByUsersDscr As String
            Get
                Return m_WaivedByUsersDscr
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_WaivedByUsersDscr, value, "WaivedByUsersDscr", True)
            End Set
        End Property

        Public Property PolicyAuditStatusDscr As String
            Get
                Return m_PolicyAuditStatusDscr
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PolicyAuditStatusDscr, value, "PolicyAuditStatusDscr", True)
            End Set
        End Property

        Public Property InternalAuditorUsersDscr As String
            Get
                Return m_InternalAuditorUsersDscr
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_InternalAuditorUsersDscr, value, "InternalAuditorUsersDscr", True)
            End Set
        End Property

        Public Property OutsideAuditorDscr As String
            Get
                Return m_OutsideAuditorDscr
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_OutsideAuditorDscr, value, "OutsideAuditorDscr", True)
            End Set
        End Property

        Public Property ReportReceivedDate As InsDateTime
            Get
                Return m_ReportReceivedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ReportReceivedDate, value, "ReportReceivedDate", True)
            End Set
        End Property

        Public Property StartDate As InsDateTime
            Get
                Return m_StartDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_StartDate, value, "StartDate", True)
            End Set
        End Property

        Public Property TransactionDate As InsDateTime
            Get
                Return m_TransactionDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TransactionDate, value, "TransactionDate", True)
            End Set
        End Property

        Public Property Comment As String
            Get
                Return m_Comment
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Comment, value, "Comment", True)
            End Set
        End Property

        Public Property TransactionUsersDscr As String
            Get
                Return m_TransactionUsersDscr
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_TransactionUsersDscr, value, "TransactionUsersDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the object is written. It sets each null, empty or whitespace-only
        ''' string to Nothing and puts each empty date into its nothing state, so the serializer
        ''' omits those members rather than writing blank values. The object is changed in place, so
        ''' the restore in OnSerializedMethod has to follow for the object to be usable again.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Example: an AuditTypeDscr of three spaces passes IsNullOrWhiteSpace and becomes
            ' Nothing, so it is not written. After OnSerializedMethod runs, it reads as
            ' String.Empty, not the original three spaces.
            If String.IsNullOrWhiteSpace(m_AuditTypeDscr) Then m_AuditTypeDscr = Nothing
            If String.IsNullOrWhiteSpace(m_AuditFrequencyTypeDscr) Then m_AuditFrequencyTypeDscr = Nothing
            If String.IsNullOrWhiteSpace(m_WaivedByUsersDscr) Then m_WaivedByUsersDscr = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyAuditStatusDscr) Then m_PolicyAuditStatusDscr = Nothing
            If String.IsNullOrWhiteSpace(m_InternalAuditorUsersDscr) Then m_InternalAuditorUsersDscr = Nothing
            If String.IsNullOrWhiteSpace(m_OutsideAuditorDscr) Then m_OutsideAuditorDscr = Nothing
            ' Whitespace-only comment text is dropped the same way, so such input does not survive
            ' a write.
            If String.IsNullOrWhiteSpace(m_Comment) Then m_Comment = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionUsersDscr) Then m_TransactionUsersDscr = Nothing
            ' Dates are tested with InsDateTime's own IsEmpty and changed with SetToNothing. This
            ' switches the value's state by calling into the held value rather than assigning a
            ' new one to the field.
            If m_WaivedDate.IsEmpty() Then m_WaivedDate.SetToNothing()
            If m_ReportReceivedDate.IsEmpty() Then m_ReportReceivedDate.SetToNothing()
            If m_StartDate.IsEmpty() Then m_StartDate.SetToNothing()
            If m_TransactionDate.IsEmpty() Then m_TransactionDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs right after writing and reverses the null state set before it. Code that keeps
        ''' using the same object then sees String.Empty for the strings and empty dates rather than
        ''' Nothing. A string that was Nothing before the write also comes out as String.Empty, so a
        ''' write can change values that were never blank text.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_AuditTypeDscr Is Nothing Then m_AuditTypeDscr = String.Empty
            If m_AuditFrequencyTypeDscr Is Nothing Then m_AuditFrequencyTypeDscr = String.Empty
            If m_WaivedByUsersDscr Is Nothing Then m_WaivedByUsersDscr = String.Empty
            If m_PolicyAuditStatusDscr Is Nothing Then m_PolicyAuditStatusDscr = String.Empty
            If m_InternalAuditorUsersDscr Is Nothing Then m_InternalAuditorUsersDscr = String.Empty
            If m_OutsideAuditorDscr Is Nothing Then m_OutsideAuditorDscr = String.Empty
            If m_Comment Is Nothing Then m_Comment = String.Empty
            If m_TransactionUsersDscr Is Nothing Then m_TransactionUsersDscr = String.Empty
            ' A date in its nothing state, whether set by OnSerializingMethod or already so,
            ' returns to empty. A date that was never in that state is left untouched.
            If m_WaivedDate.IsNothing() Then m_WaivedDate.SetToEmpty()
            If m_ReportReceivedDate.IsNothing() Then m_ReportReceivedDate.SetToEmpty()
            If m_StartDate.IsNothing() Then m_StartDate.SetToEmpty()
            If m_TransactionDate.IsNothing() Then m_TransactionDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after an object has been read. Members omitted on write are absent from the input
        ''' and leave their fields at Nothing. Here they become String.Empty or an empty date, the
        ''' same state OnSerializedMethod leaves on the writing side, so both sides of a round trip
        ''' agree.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_AuditTypeDscr Is Nothing Then m_AuditTypeDscr = String.Empty
            If m_AuditFrequencyTypeDscr Is Nothing Then m_AuditFrequencyTypeDscr = String.Empty
            If m_WaivedByUsersDscr Is Nothing Then m_WaivedByUsersDscr = String.Empty
            If m_PolicyAuditStatusDscr Is Nothing Then m_PolicyAuditStatusDscr = String.Empty
            If m_InternalAuditorUsersDscr Is Nothing Then m_InternalAuditorUsersDscr = String.Empty
            If m_OutsideAuditorDscr Is Nothing Then m_OutsideAuditorDscr = String.Empty
            If m_Comment Is Nothing Then m_Comment = String.Empty
            If m_TransactionUsersDscr Is Nothing Then m_TransactionUsersDscr = String.Empty
            ' The same Nothing-to-empty rule applies to each date. An omitted integer needs no
            ' step, since it already reads as zero.
            If m_WaivedDate.IsNothing() Then m_WaivedDate.SetToEmpty()
            If m_ReportReceivedDate.IsNothing() Then m_ReportReceivedDate.SetToEmpty()
            If m_StartDate.IsNothing() Then m_StartDate.SetToEmpty()
            If m_TransactionDate.IsNothing() Then m_TransactionDate.SetToEmpty()
        End Sub
    End Class

End Namespace
