' Defines a stop-payment record and a wrapper that bundles it with two lookup lists.
' ClaimStopPayment maps one row of the ClaimStopPayment table: dates, user and queue ids, reason
' and status ids, and remarks, plus a parallel set of Reverse-prefixed dates, reason, remark, user
' and queue ids. Around serialization it turns blank remarks and empty dates into their null form.
' After writing, it puts them back into the empty form on the live object, and it does the same on
' each object read. ClaimStopPaymentInfo holds one ClaimStopPayment and two ComboData2 collections
' and exposes all three through a Children registry built on first use.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims
    ''' <summary>
    ''' Keyed by claimstoppmt_id. Only the key is an IdValue; the user, queue, reason and status
    ''' references are plain Integers.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimStopPayment")>
    <DataTable("connection_company", "ClaimStopPayment", "claimstoppmt_id", "claimstoppmt_id")>
    Public Class ClaimStopPayment
        Inherits InsObject

#Region " Fields "

        <DataField("claimstoppmt_id"), DataMember(Name:="ClaimStopPaymentId", EmitDefaultValue:=False)>
        Protected m_ClaimStopPaymentId As IdValue

        <DataField("pending_date"), DataMember(Name:="PendingDate", EmitDefaultValue:=False)>
        Protected m_PendingDate As InsDateTime

        <DataField("approved_date"), DataMember(Name:="ApprovedDate", EmitDefaultValue:=False)>
        Protected m_ApprovedDate As InsDateTime

        <DataField("rejected_date"), DataMember(Name:="RejectedDate", EmitDefaultValue:=False)>
        Protected m_RejectedDate As InsDateTime

        ''' <summary>
        ''' Integer fields use EmitDefaultValue:=False, so a 0 is omitted when written and comes
        ''' back as 0. The serialization hooks below never touch these fields.
        ''' </summary>
        <DataField("adjuster_users_id"), DataMember(Name:="AdjusterUsersId", EmitDefaultValue:=False)>
        Protected m_AdjusterUsersId As Integer

        <DataField("accountingrep_users_id"), DataMember(Name:="AccountingRepUsersId", EmitDefaultValue:=False)>
        Protected m_AccountingRepUsersId As Integer

        <DataField("claimstoppmtreason_id"), DataMember(Name:="ClaimStopPaymentReasonId", EmitDefaultValue:=False)>
        Protected m_ClaimStopPaymentReasonId As Integer

        ''' <summary>
        ''' Remarks and ReverseRemark are the only strings in this class, and each hook below
        ''' converts both between Nothing and String.Empty.
        ''' </summary>
        <DataField("remarks"), DataMember(Name:="Remarks", EmitDefaultValue:=False)>
        Protected m_Remarks As String

        <DataField("claimstoppmtstatus_id"), DataMember(Name:="ClaimStopPaymentStatusId", EmitDefaultValue:=False)>
        Protected m_ClaimStopPaymentStatusId As Integer

        <DataField("workflowqueue_id"), DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)>
        Protected m_WorkflowQueueId As Integer

        ''' <summary>
        ''' This class has six InsDateTime fields, three here and three above, and each of the three
        ''' hooks below normalizes all six. A new date field has to be added to every hook to get
        ''' the same treatment.
        ''' </summary>
        <DataField("reversed_date"), DataMember(Name:="ReversedDate", EmitDefaultValue:=False)>
        Protected m_ReversedDate As InsDateTime

        <DataField("reverse_approved_date"), DataMember(Name:="ReverseApprovedDate", EmitDefaultValue:=False)>
        Protected m_ReverseApprovedDate As InsDateTime

        <DataField("reverse_rejected_date"), DataMember(Name:="ReverseRejectedDate", EmitDefaultValue:=False)>
        Protected m_ReverseRejectedDate As InsDateTime

        <DataField("claimreversestoppmtreason_id"), DataMember(Name:="ClaimReverseStopPaymentReasonId", EmitDefaultValue:=False)>
        Protected m_ClaimReverseStopPaymentReasonId As Integer

        <DataField("reverse_remark"), DataMember(Name:="ReverseRemark", EmitDefaultValue:=False)>
        Protected m_ReverseRemark As String

        <DataField("reverse_adjuster_users_id"), DataMember(Name:="ReverseAdjusterUsersId", EmitDefaultValue:=False)>
        Protected m_ReverseAdjusterUsersId As Integer

        <DataField("reverse_accountingrep_users_id"), DataMember(Name:="ReverseAccountingRepUsersId", EmitDefaultValue:=False)>
        Protected m_ReverseAccountingRepUsersId As Integer

        <DataField("reverse_workflowqueue_id"), DataMember(Name:="ReverseWorkflowQueueId", EmitDefaultValue:=False)>
        Protected m_ReverseWorkflowQueueId As Integer

#End Region

#Region " Properties "

        Public Property ClaimStopPaymentId() As IdValue
            Get
                ' Created on first read, so this getter never returns Nothing. The remaining
                ' getters return their fields unchanged, so the remarks are Nothing on a new
                ' instance until they are set or read from data.
                If m_ClaimStopPaymentId Is Nothing Then m_ClaimStopPaymentId = New IdValue()
                Return m_ClaimStopPaymentId
            End Get
            Set(ByVal value As IdValue)
                ' Every setter in this class passes True. Compare the False passed for the nested
                ' record in ClaimStopPaymentInfo.
                SetFieldValue(m_ClaimStopPaymentId, value, "ClaimStopPaymentId", True)
            End Set
        End Property

        Public Property PendingDate() As InsDateTime
            Get
                Return m_PendingDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_PendingDate, value, "PendingDate", True)
            End Set
        End Property

        Public Property ApprovedDate() As InsDateTime
            Get
                Return m_ApprovedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ApprovedDate, value, "ApprovedDate", True)
            End Set
        End Property

        Public Property RejectedDate() As InsDateTime
            Get
                Return m_RejectedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_RejectedDate, value, "RejectedDate", True)
            End Set
        End Property

        Public Property AdjusterUsersId() As Integer
            Get
                Return m_AdjusterUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AdjusterUsersId, value, "AdjusterUsersId", True)
            End Set
        End Property

        Public Property AccountingRepUsersId() As Integer
            Get
                Return m_AccountingRepUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AccountingRepUsersId, value, "AccountingRepUsersId", True)
            End Set
        End Property

        Public Property ClaimStopPaymentReasonId() As Integer
            Get
                Return m_ClaimStopPaymentReasonId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimStopPaymentReasonId, value, "ClaimStopPaymentReasonId", True)
            End Set
        End Property

        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Remarks, value, "Remarks", True)
            End Set
        End Property

        Public Property ClaimStopPaymentStatusId() As Integer
            Get
                Return m_ClaimStopPaymentStatusId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimStopPaymentStatusId, value, "ClaimStopPaymentStatusId", True)
            End Set
        End Property

        Public Property WorkflowQueueId() As Integer
            Get
                Return m_WorkflowQueueId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_WorkflowQueueId, value, "WorkflowQueueId", True)
            End Set
        End Property

        Public Property ReversedDate() As InsDateTime
            Get
                Return m_ReversedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ReversedDate, value, "ReversedDate", True)
            End Set
        End Property

        Public Property ReverseApprovedDate() As InsDateTime
            Get
                Return m_ReverseApprovedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ReverseApprovedDate, value, "ReverseApprovedDate", True)
            End Set
        End Property

        Public Property ReverseRejectedDate() As InsDateTime
            Get
                Return m_ReverseRejectedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ReverseRejectedDate, value, "ReverseRejectedDate", True)
            End Set
        End Property

        Public Property ClaimReverseStopPaymentReasonId() As Integer
            Get
                Return m_ClaimReverseStopPaymentReasonId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimReverseStopPaymentReasonId, value, "ClaimReverseStopPaymentReasonId", True)
            End Set
        End Property

        Public Property ReverseRemark() As String
            Get
                Return m_ReverseRemark
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ReverseRemark, value, "ReverseRemark", True)
            End Set
        End Property

        Public Property ReverseAdjusterUsersId() As Integer
            Get
                Return m_ReverseAdjusterUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ReverseAdjusterUsersId, value, "ReverseAdjusterUsersId", True)
            End Set
        End Property

        Public Property ReverseAccountingRepUsersId() As Integer
            Get
                Return m_ReverseAccountingRepUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ReverseAccountingRepUsersId, value, "ReverseAccountingRepUsersId", True)
            End Set
        End Property

        Public Property ReverseWorkflowQueueId() As Integer
            Get
                Return m_ReverseWorkflowQueueId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ReverseWorkflowQueueId, value, "ReverseWorkflowQueueId", True)
            End Set
        End Property

#End Region

#Region " Event Methods "

        ''' <summary>
        ''' Before writing, whitespace-only remarks and empty dates are moved to their nothing form;
        ''' for the strings, this lets EmitDefaultValue:=False drop them from the output. Example: a
        ''' Remarks value of two spaces is not written at all.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Remarks) Then m_Remarks = Nothing
            If String.IsNullOrWhiteSpace(m_ReverseRemark) Then m_ReverseRemark = Nothing

            If m_PendingDate.IsEmpty Then
                m_PendingDate.SetToNothing()
            End If

            If m_ApprovedDate.IsEmpty Then
                m_ApprovedDate.SetToNothing()
            End If

            If m_RejectedDate.IsEmpty Then
                m_RejectedDate.SetToNothing()
            End If

            If m_ReversedDate.IsEmpty Then
                m_ReversedDate.SetToNothing()
            End If

            If m_ReverseApprovedDate.IsEmpty Then
                m_ReverseApprovedDate.SetToNothing()
            End If

            If m_ReverseRejectedDate.IsEmpty Then
                m_ReverseRejectedDate.SetToNothing()
            End If

        End Sub

        ''' <summary>
        ''' Restores the live object right after writing so callers keep seeing String.Empty instead
        ''' of Nothing. A whitespace-only remark comes back as String.Empty, not as its original
        ''' spaces. This method must match OnSerializingMethod field for field, or a field left in
        ''' its nothing form would reach callers.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            If m_ReverseRemark Is Nothing Then m_ReverseRemark = String.Empty

            If m_PendingDate.IsNothing Then
                m_PendingDate.SetToEmpty()
            End If

            If m_ApprovedDate.IsNothing Then
                m_ApprovedDate.SetToEmpty()
            End If

            If m_RejectedDate.IsNothing Then
                m_RejectedDate.SetToEmpty()
            End If

            If m_ReversedDate.IsNothing Then
                m_ReversedDate.SetToEmpty()
            End If

            If m_ReverseApprovedDate.IsNothing Then
                m_ReverseApprovedDate.SetToEmpty()
            End If

            If m_ReverseRejectedDate.IsNothing Then
                m_ReverseRejectedDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Runs after reading. Members omitted from the data are left Nothing by the serializer, so
        ''' this step turns them into String.Empty and empty dates, making a read object match one
        ''' that has just been written.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            If m_ReverseRemark Is Nothing Then m_ReverseRemark = String.Empty

            If m_PendingDate.IsNothing Then
                m_PendingDate.SetToEmpty()
            End If

            If m_ApprovedDate.IsNothing Then
                m_ApprovedDate.SetToEmpty()
            End If

            If m_RejectedDate.IsNothing Then
                m_RejectedDate.SetToEmpty()
            End If

            If m_ReversedDate.IsNothing Then
                m_ReversedDate.SetToEmpty()
            End If

            If m_ReverseApprovedDate.IsNothing Then
                m_ReverseApprovedDate.SetToEmpty()
            End If

            If m_ReverseRejectedDate.IsNothing Then
                m_ReverseRejectedDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Wrapper carried as one unit: the stop-payment record plus two ComboData2 lists. KnownType
    ''' declares ComboData2 to the data contract serializer for the items of those collections.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimStopPaymentInfo")>
    <KnownType(GetType(ComboData2))>
    Public Class ClaimStopPaymentInfo
        Inherits InsObject

#Region " Fields "

        <DataMember(Name:="ClaimStopPaymentData", EmitDefaultValue:=False)>
        Protected m_ClaimStopPaymentData As ClaimStopPayment

        ''' <summary>
        ''' Not serialized. It is Nothing on a read copy and is rebuilt by the Children getter.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of ClaimStopPaymentInfo)

#End Region

#Region " Properties "

        Public Property ClaimStopPaymentData() As ClaimStopPayment
            Get
                ' Created on first read, so this property never yields Nothing, even when read
                ' through the Children registry's getter or when the member was omitted from the
                ' data.
                If m_ClaimStopPaymentData Is Nothing Then
                    m_ClaimStopPaymentData = New ClaimStopPayment()
                End If
                Return m_ClaimStopPaymentData
            End Get
            Set(ByVal value As ClaimStopPayment)
                ' Passes False, as the nested-object setters in ClaimTransactionData do.
                SetFieldValue(m_ClaimStopPaymentData, value, "ClaimStopPaymentData", False)
            End Set
        End Property

        ''' <summary>
        ''' DataMember on an auto-property serializes the property itself. Nothing creates the
        ''' collection, so it stays Nothing until assigned or read from data, and assigning it does
        ''' not go through SetFieldValue.
        ''' </summary>
        <DataMember(Name:="ClaimStopPaymentUsers", EmitDefaultValue:=False)>
        Public Property ClaimStopPaymentUsers As InsCollection(Of ComboData2)

        <DataMember(Name:="ClaimStopPaymentWorkflowQueues", EmitDefaultValue:=False)>
        Public Property ClaimStopPaymentWorkflowQueues As InsCollection(Of ComboData2)

        ''' <summary>
        ''' Seeded from the base class's children, then registers the record and both lists by name
        ''' with lambdas over the public properties. Setting the record through the registry goes
        ''' through SetFieldValue, while setting a list is a plain assignment.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of ClaimStopPaymentInfo)(MyBase.Children)
                    m_Children.Add(Of ClaimStopPayment)("ClaimStopPaymentData", Function(x) x.ClaimStopPaymentData, Sub(x, y) x.ClaimStopPaymentData = y)
                    m_Children.Add(Of InsCollection(Of ComboData2))("ClaimStopPaymentUsers", Function(x) x.ClaimStopPaymentUsers, Sub(x, y) x.ClaimStopPaymentUsers = y)
                    m_Children.Add(Of InsCollection(Of ComboData2))("ClaimStopPaymentWorkflowQueues", Function(x) x.ClaimStopPaymentWorkflowQueues, Sub(x, y) x.ClaimStopPaymentWorkflowQueues = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region " Event Methods "

        ''' <summary>
        ''' Empty because this wrapper holds no strings or dates of its own; the wrapped
        ''' ClaimStopPayment normalizes its fields in its own hooks when it is written or read as
        ''' part of this object.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

End Namespace
