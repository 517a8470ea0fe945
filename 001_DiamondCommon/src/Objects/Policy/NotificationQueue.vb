Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' A collection of information that will be used when a Notification e-mail message is built.
    ''' </summary>
    ''' <remarks>There is a record in this collection for each PolicyImage or claim that an e-mail
    ''' message will be sent for.</remarks>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "NotificationQueue")> _
    <DataTable("Connection_Company", "NotificationQueue", "notificationqueue_id", "notificationqueue_id")> _
    Public Class NotificationQueue
        Inherits InsTableObject

#Region " Members "

        ''' <summary>
        ''' ID of the Policy associated with this record.
        ''' </summary>
        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' PolicyImageNum of the Policy associated with this record.
        ''' </summary>
        <DataField("policyimage_num")> _
        <DataMember(Name:="PolicyImageNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNumber As Integer

        ''' <summary>
        ''' ID of the Claim associated with this record.
        ''' </summary>
        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' The ID of the NotificationType associated with this record.
        ''' </summary>
        <DataField("notificationtype_id")> _
        <DataMember(Name:="NotificationTypeId", EmitDefaultValue:=False)> _
        Protected m_NotificationTypeId As Integer

        ''' <summary>
        ''' ID of this record in the splice.NotificationQueue table.
        ''' </summary>
        <DataField("notificationqueue_id")> _
        <DataMember(Name:="SpliceNotificationQueueId", EmitDefaultValue:=False)> _
        Protected m_NotificationQueueId As Integer

        ''' <summary>
        ''' The ID of the NotificationStatus on this NotificationQueue record.
        ''' </summary>
        <DataField("notificationstatus_id")> _
        <DataMember(Name:="NotificationStatusId", EmitDefaultValue:=False)> _
        Protected m_NotificationStatusId As Integer

        ''' <summary>
        ''' The key of the Diamond Report Agent record that the associated process is running under.
        ''' </summary>
        <DataField("run_key")> _
        <DataMember(Name:="RunKey", EmitDefaultValue:=False)> _
        Protected m_RunKey As String

        ''' <summary>
        ''' The Date that the associated process completed.
        ''' </summary>
        <DataField("processed_date")> _
        <DataMember(Name:="ProcessedDate", EmitDefaultValue:=False)> _
        Protected m_ProcessedDate As InsDateTime

        ''' <summary>
        ''' The Policy number
        ''' </summary>
        <DataField("policy", True)> _
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As String

        ''' <summary>
        ''' The Claim number, if this is a claim.
        ''' </summary>
        <DataField("claim_number", True)> _
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
        Protected m_ClaimNumber As String

        ''' <summary>
        ''' T/F value of whether or not the PHONE (NOT email) number associated
        ''' with this was opted in for text messaging.
        ''' </summary>
        <DataField("opt_in_status", True)> _
        <DataMember(Name:="OptIn", EmitDefaultValue:=False)> _
        Protected m_OptIn As Boolean

        ''' <summary>
        ''' the text message for this QueueItem.
        ''' I considered setting up inheritance for this class, my thought
        ''' was that this class inherits Email types and I create a new NotificationTextQueueItem
        ''' class that inherits the "normal" QueueItem properties. I decided the inheritance
        ''' would make this MORE difficult and less readable in other applications so I set 
        ''' this up to store EITHER email addresses OR phone numbers.
        ''' </summary>
        <DataField("text_message", True)> _
        <DataMember(Name:="TextMessage", EmitDefaultValue:=False)> _
        Protected m_TextMessage As String

        ''' <summary>
        ''' The ID / Primary Key of the dbo.FormVersion record
        ''' </summary>
        ''' <remarks>
        ''' <para>This is the record in the dbo.FormVersion table in the 
        ''' <see cref="Constants.LookupsDatabaseName"/> database repository.
        ''' </para>
        ''' </remarks>
        <DataField("formversion_id")>
        <DataMember(Name:="FormVersionId", EmitDefaultValue:=False)>
        Protected m_FormVersionId As Integer

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' ID of the Policy associated with this record.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                ' An id of 0 is not sent with EmitDefaultValue False. A record is for a
                ' PolicyImage or a claim, so either this or ClaimControlId may be 0.
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        ''' <summary>
        ''' PolicyImageNum of the Policy associated with this record.
        ''' </summary>
        Public Property PolicyImageNumber() As Integer
            Get
                Return m_PolicyImageNumber
            End Get
            Set(ByVal value As Integer)
                ' Stored in the policyimage_num column; the data member is named
                ' PolicyImageNumber.
                SetFieldValue(Of Integer)(Me.m_PolicyImageNumber, value, "PolicyImageNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' ID of the Claim associated with this record.
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                ' An id of 0 is left out of the message and reads back as 0.
                SetFieldValue(Of Integer)(Me.m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        ''' <summary>
        ''' The ID of the NotificationType associated with this record.
        ''' </summary>
        Public Property NotificationTypeId() As Integer
            Get
                Return m_NotificationTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_NotificationTypeId, value, "NotificationTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' ID of this record in the splice.NotificationQueue table.
        ''' </summary>
        Public Property NotificationQueueId() As Integer
            Get
                Return m_NotificationQueueId
            End Get
            Set(ByVal value As Integer)
                ' The data member is named SpliceNotificationQueueId, while the property and the
                ' name passed here are NotificationQueueId. The wire name comes from the
                ' DataMember attribute, so renaming the property does not change the contract, and
                ' renaming the DataMember does.
                SetFieldValue(Of Integer)(Me.m_NotificationQueueId, value, "NotificationQueueId", True)
            End Set
        End Property

        ''' <summary>
        ''' The ID of the NotificationStatus on this NotificationQueue record.
        ''' </summary>
        Public Property NotificationStatusId() As Integer
            Get
                Return m_NotificationStatusId
            End Get
            Set(ByVal value As Integer)
                ' A status id of 0 is left out of the message and reads back as 0.
                SetFieldValue(Of Integer)(Me.m_NotificationStatusId, value, "NotificationStatusId", True)
            End Set
        End Property

        ''' <summary>
        ''' The key of the Diamond Report Agent record that the associated process is running under.
        ''' </summary>
        Public Property RunKey() As String
            Get
                Return m_RunKey
            End Get
            Set(ByVal value As String)
                ' Whitespace-only keys are sent as absent, and this instance holds "" afterwards.
                ' An omitted key arrives as "".
                SetFieldValue(Of String)(Me.m_RunKey, value, "RunKey", True)
            End Set
        End Property

        ''' <summary>
        ''' The Date that the associated process completed.
        ''' </summary>
        Public Property ProcessedDate() As InsDateTime
            Get
                Return m_ProcessedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(Me.m_ProcessedDate, value, "ProcessedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The Policy number.
        ''' </summary>
        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                ' Whitespace-only values end as "" on both sides after a call.
                SetFieldValue(Of String)(Me.m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' The Claim number, if this is a claim.
        ''' </summary>
        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' T/F value of whether or not the PHONE (NOT email) number associated
        ''' with this was opted in for text messaging.
        ''' </summary>
        Public Property OptIn() As Boolean
            Get
                Return Me.m_OptIn
            End Get
            Set(ByVal value As Boolean)
                ' False is the default and is not sent, so a receiver cannot tell False from an
                ' omitted member.
                SetFieldValue(Of Boolean)(Me.m_OptIn, value, "OptIn", True)
            End Set
        End Property

        ''' <summary>
        ''' the text message for this QueueItem.
        ''' I considered setting up inheritance for this class, my thought
        ''' was that this class inherits Email types and I create a new NotificationTextQueueItem
        ''' class that inherits the "normal" QueueItem properties. I decided the inheritance
        ''' would make this MORE difficult and less readable in other applications so I set 
        ''' this up to store EITHER email addresses OR phone numbers.
        ''' </summary>
        Public Property TextMessage() As String
            Get
                Return Me.m_TextMessage
            End Get
            Set(ByVal value As String)
                ' The serialization callbacks do not handle this field, unlike RunKey,
                ' PolicyNumber and ClaimNumber. Whitespace is sent as it is, and an omitted value
                ' arrives as Nothing, not "".
                SetFieldValue(Of String)(Me.m_TextMessage, value, "TextMessage", True)
            End Set
        End Property

        ''' <summary>
        ''' The ID / Primary Key of the dbo.FormVersion record
        ''' </summary>
        ''' <remarks>
        ''' <para>This is the record in the dbo.FormVersion table in the 
        ''' <see cref="Constants.LookupsDatabaseName"/> database repository.
        ''' </para>
        ''' </remarks>
        Public Property FormVersionId() As Integer
            Get
                Return m_FormVersionId
            End Get
            Set(ByVal value As Integer)
                ' An id of 0 is left out of the message and reads back as 0.
                SetFieldValue(Of Integer)(m_FormVersionId, value, "FormVersionId", True)
            End Set
        End Property

#End Region

#Region " On Serializing "

        ''' <summary>
        ''' <para>Called to prepare this instance of <see cref="NotificationQueue"/></para>
        ''' <para>This method is specifically called during serialization.</para>
        ''' <para>This method is called by WCF when serializing.</para>
        ''' </summary>
        ''' <param name="context">The <see cref="StreamingContext"/>.</param>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Set empty strings to null for Description / Elements
            If String.IsNullOrWhiteSpace(m_RunKey) Then m_RunKey = Nothing
            ' Whitespace-only text is nulled too. Nulled values are left out of the message with
            ' EmitDefaultValue False.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
        End Sub

#End Region

#Region " OnSerialized "

        ''' <summary>
        ''' <para>Called after serialization completes.</para>
        ''' <para>This method is called by WCF when serializing.</para>
        ''' </summary>
        ''' <param name="context">The <see cref="StreamingContext"/>.</param>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' reset the nulls to empty strings after serialization
            If m_RunKey Is Nothing Then m_RunKey = String.Empty
            ' Fields that were Nothing before serializing also become "". After a call, this
            ' instance holds "" for any of these three that were Nothing or whitespace. Example: a
            ' PolicyNumber of "  " ends as "".
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
        End Sub

#End Region

#Region " OnDeserialized "

        ''' <summary>
        ''' <para>Called to prepare this instance of <see cref="NotificationQueue"/></para>
        ''' <para>This method is specifically called during deserialization.</para>
        ''' <para>This method is called by WCF when de-serializing.</para>
        ''' </summary>
        ''' <param name="context">The <see cref="StreamingContext"/>.</param>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' reset the nulls to empty strings after deserialization
            If m_RunKey Is Nothing Then m_RunKey = String.Empty
            ' Constructors and initializers do not run during data contract deserialization, so
            ' members that were left out arrive as Nothing. This makes them "" instead.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
        End Sub

#End Region

    End Class

End Namespace
