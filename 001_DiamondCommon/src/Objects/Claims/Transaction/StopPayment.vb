Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims.Transaction
    ''' <summary>
    ''' One stop payment request and its possible reversal, keyed by claimstoppmt_id. The first
    ''' group of dates, users, reason, remarks, status and queue covers the stop. The Reverse
    ''' members repeat that set for undoing it, but there is no reverse status field.
    ''' </summary>
    <DataContract(Name:="ClaimTransactionStopPayment", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("connection_company", "ClaimStopPayment", "", New String() {"claimstoppmt_id"})> _
    <Serializable()> _
    Public Class StopPayment
        Inherits InsObject

        ''' <summary>
        ''' Primary key field. Because EmitDefaultValue is False, an unsaved record with id 0 writes
        ''' no ClaimStopPaymentId element, and a reader that finds none leaves the field at 0. The
        ''' wire uses the DataMember Name, not the field name, so renaming the field is harmless but
        ''' changing the Name breaks peers that read ClaimTransactionStopPayment.
        ''' </summary>
        <DataField("claimstoppmt_id")> _
        <DataMember(Name:="ClaimStopPaymentId", EmitDefaultValue:=False)> _
        Protected m_ClaimStopPaymentId As Integer
        ''' <summary>
        ''' Every setter in this class hands the backing field, the new value, the property's own
        ''' name as a string and True to the inherited SetFieldValue instead of assigning directly.
        ''' When renaming a property, keep that string in step with it.
        ''' </summary>
        Public Property ClaimStopPaymentId() As Integer
            Get
                Return m_ClaimStopPaymentId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimStopPaymentId, value, "ClaimStopPaymentId", True)
            End Set
        End Property

        ''' <summary>
        ''' The callbacks below switch InsDateTime fields between an empty state and a nothing
        ''' state. Outside a write, the object holds the empty state.
        ''' </summary>
        <DataField("pending_date")> _
        <DataMember(Name:="PendingDate", EmitDefaultValue:=False)> _
        Protected m_PendingDate As InsDateTime
        Public Property PendingDate() As InsDateTime
            Get
                Return m_PendingDate
            End Get
            Set(ByVal value As InsDateTime)
                ' Assigning a date here does not pass through the callbacks. An empty value set by
                ' a caller stays empty in memory and only switches to nothing during a write.
                SetFieldValue(Of InsDateTime)(m_PendingDate, value, "PendingDate", True)
            End Set
        End Property

        <DataField("approved_date")> _
        <DataMember(Name:="ApprovedDate", EmitDefaultValue:=False)> _
        Protected m_ApprovedDate As InsDateTime
        Public Property ApprovedDate() As InsDateTime
            Get
                Return m_ApprovedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ApprovedDate, value, "ApprovedDate", True)
            End Set
        End Property

        <DataField("rejected_date")> _
        <DataMember(Name:="RejectedDate", EmitDefaultValue:=False)> _
        Protected m_RejectedDate As InsDateTime
        Public Property RejectedDate() As InsDateTime
            Get
                Return m_RejectedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_RejectedDate, value, "RejectedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' AdjusterUsersId and AccountingRepUsersId are user ids for the stop.
        ''' ReverseAdjusterUsersId and ReverseAccountingRepUsersId fill the same roles for the
        ''' reversal.
        ''' </summary>
        <DataField("adjuster_users_id")> _
        <DataMember(Name:="AdjusterUsersId", EmitDefaultValue:=False)> _
        Protected m_AdjusterUsersId As Integer
        ''' <summary>
        ''' An adjuster id of 0 is omitted on write, so a stop with no adjuster set sends no
        ''' AdjusterUsersId element, and the receiver sees 0.
        ''' </summary>
        Public Property AdjusterUsersId() As Integer
            Get
                Return m_AdjusterUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AdjusterUsersId, value, "AdjusterUsersId", True)
            End Set
        End Property

        <DataField("accountingrep_users_id")> _
        <DataMember(Name:="AccountingRepUsersId", EmitDefaultValue:=False)> _
        Protected m_AccountingRepUsersId As Integer
        Public Property AccountingRepUsersId() As Integer
            Get
                Return m_AccountingRepUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AccountingRepUsersId, value, "AccountingRepUsersId", True)
            End Set
        End Property

        <DataField("claimstoppmtreason_id")> _
        <DataMember(Name:="ClaimStopPaymentReasonId", EmitDefaultValue:=False)> _
        Protected m_ClaimStopPaymentReasonId As Integer
        ''' <summary>
        ''' The stop's reason id. The reversal keeps its own reason in
        ''' ClaimReverseStopPaymentReasonId, so setting one never changes the other.
        ''' </summary>
        Public Property ClaimStopPaymentReasonId() As Integer
            Get
                Return m_ClaimStopPaymentReasonId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimStopPaymentReasonId, value, "ClaimStopPaymentReasonId", True)
            End Set
        End Property

        ''' <summary>
        ''' Blank remarks are sent as absent and read back as String.Empty.
        ''' </summary>
        <DataField("remarks")> _
        <DataMember(Name:="Remarks", EmitDefaultValue:=False)> _
        Protected m_Remarks As String
        ''' <summary>
        ''' The getter returns whatever was last set, including text such as "   ". That value only
        ''' becomes Nothing while a write is under way and String.Empty once the write finishes.
        ''' </summary>
        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Remarks, value, "Remarks", True)
            End Set
        End Property

        <DataField("claimstoppmtstatus_id")> _
        <DataMember(Name:="ClaimStopPaymentStatusId", EmitDefaultValue:=False)> _
        Protected m_ClaimStopPaymentStatusId As Integer
        ''' <summary>
        ''' A status id of 0 is omitted on write and reads back as 0, so a receiver cannot tell 0
        ''' from a missing status.
        ''' </summary>
        Public Property ClaimStopPaymentStatusId() As Integer
            Get
                Return m_ClaimStopPaymentStatusId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimStopPaymentStatusId, value, "ClaimStopPaymentStatusId", True)
            End Set
        End Property

        ''' <summary>
        ''' A queue id of 0 is not sent and reads back as 0.
        ''' </summary>
        <DataField("workflowqueue_id")> _
        <DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)> _
        Protected m_WorkflowQueueId As Integer
        Public Property WorkflowQueueId() As Integer
            Get
                Return m_WorkflowQueueId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_WorkflowQueueId, value, "WorkflowQueueId", True)
            End Set
        End Property

        <DataField("reversed_date")> _
        <DataMember(Name:="ReversedDate", EmitDefaultValue:=False)> _
        Protected m_ReversedDate As InsDateTime
        ''' <summary>
        ''' This starts the reversal group. Its DataField is reversed_date, while the two dates
        ''' after it use the reverse_ prefix, so copy names with care when adding members.
        ''' </summary>
        Public Property ReversedDate() As InsDateTime
            Get
                Return m_ReversedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ReversedDate, value, "ReversedDate", True)
            End Set
        End Property

        <DataField("reverse_approved_date")> _
        <DataMember(Name:="ReverseApprovedDate", EmitDefaultValue:=False)> _
        Protected m_ReverseApprovedDate As InsDateTime
        Public Property ReverseApprovedDate() As InsDateTime
            Get
                Return m_ReverseApprovedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ReverseApprovedDate, value, "ReverseApprovedDate", True)
            End Set
        End Property

        <DataField("reverse_rejected_date")> _
        <DataMember(Name:="ReverseRejectedDate", EmitDefaultValue:=False)> _
        Protected m_ReverseRejectedDate As InsDateTime
        Public Property ReverseRejectedDate() As InsDateTime
            Get
                Return m_ReverseRejectedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ReverseRejectedDate, value, "ReverseRejectedDate", True)
            End Set
        End Property

        <DataField("claimreversestoppmtreason_id")> _
        <DataMember(Name:="ClaimReverseStopPaymentReasonId", EmitDefaultValue:=False)> _
        Protected m_ClaimReverseStopPaymentReasonId As Integer
        ''' <summary>
        ''' The reversal's reason id. Like the stop reason, a value of 0 is omitted from the
        ''' message.
        ''' </summary>
        Public Property ClaimReverseStopPaymentReasonId() As Integer
            Get
                Return m_ClaimReverseStopPaymentReasonId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimReverseStopPaymentReasonId, value, "ClaimReverseStopPaymentReasonId", True)
            End Set
        End Property

        <DataField("reverse_remark")> _
        <DataMember(Name:="ReverseRemark", EmitDefaultValue:=False)> _
        Protected m_ReverseRemark As String
        ''' <summary>
        ''' The member is singular, ReverseRemark, unlike Remarks. The callbacks still treat it
        ''' exactly as they treat Remarks.
        ''' </summary>
        Public Property ReverseRemark() As String
            Get
                Return m_ReverseRemark
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ReverseRemark, value, "ReverseRemark", True)
            End Set
        End Property

        <DataField("reverse_adjuster_users_id")> _
        <DataMember(Name:="ReverseAdjusterUsersId", EmitDefaultValue:=False)> _
        Protected m_ReverseAdjusterUsersId As Integer
        Public Property ReverseAdjusterUsersId() As Integer
            Get
                Return m_ReverseAdjusterUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ReverseAdjusterUsersId, value, "ReverseAdjusterUsersId", True)
            End Set
        End Property

        <DataField("reverse_accountingrep_users_id")> _
        <DataMember(Name:="ReverseAccountingRepUsersId", EmitDefaultValue:=False)> _
        Protected m_ReverseAccountingRepUsersId As Integer
        Public Property ReverseAccountingRepUsersId() As Integer
            Get
                Return m_ReverseAccountingRepUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ReverseAccountingRepUsersId, value, "ReverseAccountingRepUsersId", True)
            End Set
        End Property

        <DataField("reverse_workflowqueue_id")> _
        <DataMember(Name:="ReverseWorkflowQueueId", EmitDefaultValue:=False)> _
        Protected m_ReverseWorkflowQueueId As Integer
        ''' <summary>
        ''' A reverse queue id of 0 is not sent and reads back as 0, the same as WorkflowQueueId.
        ''' </summary>
        Public Property ReverseWorkflowQueueId() As Integer
            Get
                Return m_ReverseWorkflowQueueId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ReverseWorkflowQueueId, value, "ReverseWorkflowQueueId", True)
            End Set
        End Property

#Region "Serializing Callbacks"
        ''' <summary>
        ''' Prepares for the write. Whitespace-only remarks become Nothing and empty dates are set
        ''' to their nothing state, so EmitDefaultValue False can leave them out. Each date is
        ''' handled on its own line, so a new InsDateTime member needs a line here and in both
        ''' callbacks below.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace is true for Nothing, for "" and for text made only of spaces,
            ' tabs or line breaks. For example, " \t" becomes Nothing and is left out, while " a "
            ' is written unchanged, spaces included.
            If String.IsNullOrWhiteSpace(m_Remarks) Then m_Remarks = Nothing
            ' ReverseRemark gets the same test, so both string members reach the writer either
            ' with real text or as Nothing.
            If String.IsNullOrWhiteSpace(m_ReverseRemark) Then m_ReverseRemark = Nothing
            ' Empty is the state kept in memory; nothing is used only while writing.
            If m_PendingDate.IsEmpty Then m_PendingDate.SetToNothing()
            ' A date holding a value fails the IsEmpty test and is written as it is. Only empty
            ' dates switch state.
            If m_ApprovedDate.IsEmpty Then m_ApprovedDate.SetToNothing()
            If m_RejectedDate.IsEmpty Then m_RejectedDate.SetToNothing()
            If m_ReversedDate.IsEmpty Then m_ReversedDate.SetToNothing()
            If m_ReverseApprovedDate.IsEmpty Then m_ReverseApprovedDate.SetToNothing()
            ' This is the last of the six dates. A new InsDateTime member needs its line after
            ' this one and matching lines in both callbacks below.
            If m_ReverseRejectedDate.IsEmpty Then m_ReverseRejectedDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Undoes the write preparation on the live object. Remarks that held only whitespace come
        ''' back as String.Empty, not as their original text.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This runs after the write completes, on the same instance. A Nothing here comes
            ' either from the whitespace step or from a remark that was already Nothing, and both
            ' end as String.Empty. If the write throws partway, this pass does not run and the
            ' fields keep their write form.
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            If m_ReverseRemark Is Nothing Then m_ReverseRemark = String.Empty
            ' Only dates that are nothing are set back to empty: those switched by
            ' OnSerializingMethod, or any that were nothing already. A date with a value passes
            ' through unchanged.
            If m_PendingDate.IsNothing Then m_PendingDate.SetToEmpty()
            If m_ApprovedDate.IsNothing Then m_ApprovedDate.SetToEmpty()
            If m_RejectedDate.IsNothing Then m_RejectedDate.SetToEmpty()
            If m_ReversedDate.IsNothing Then m_ReversedDate.SetToEmpty()
            If m_ReverseApprovedDate.IsNothing Then m_ReverseApprovedDate.SetToEmpty()
            ' These eight lines match OnDeserializedMethod line for line. Change the two lists
            ' together.
            If m_ReverseRejectedDate.IsNothing Then m_ReverseRejectedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' A member missing from the message arrives as Nothing. This turns remarks into
        ''' String.Empty and dates into their empty state, the same shape OnSerialized leaves, so
        ''' callers see one form either way.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' On the receiving copy, a remark the sender omitted arrives as Nothing. For example,
            ' "   " on the sending side becomes String.Empty here, so remarks are never Nothing
            ' once a read finishes.
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            If m_ReverseRemark Is Nothing Then m_ReverseRemark = String.Empty
            ' A date the sender left out because it was empty comes back to the empty state, while
            ' a date that arrived with a value is kept.
            If m_PendingDate.IsNothing Then m_PendingDate.SetToEmpty()
            If m_ApprovedDate.IsNothing Then m_ApprovedDate.SetToEmpty()
            If m_RejectedDate.IsNothing Then m_RejectedDate.SetToEmpty()
            If m_ReversedDate.IsNothing Then m_ReversedDate.SetToEmpty()
            If m_ReverseApprovedDate.IsNothing Then m_ReverseApprovedDate.SetToEmpty()
            ' Members not listed in these lines, such as the integer ids, get no fixup. A missing
            ' one simply stays 0.
            If m_ReverseRejectedDate.IsNothing Then m_ReverseRejectedDate.SetToEmpty()
        End Sub
#End Region
    End Class
End Namespace
