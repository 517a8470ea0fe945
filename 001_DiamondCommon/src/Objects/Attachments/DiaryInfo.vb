' Carries the settings for a diary: whether one is created automatically from the attachment type,
' the workflow queue and user to assign, remarks, a note title and text, a due date, an urgency
' flag and the ids of associated attachments. Unlike the attachment classes, its setters assign
' the fields directly rather than through SetFieldValue. Serialization callbacks drop blank
' strings and an empty due date from the output, then turn them back into String.Empty and an
' empty date on the sending object afterwards and on the receiving object.
Imports System.Runtime.Serialization

Namespace Objects.Attachments

    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable>
    Public Class DiaryInfo
        Inherits InsObject

        <DataMember(Name:="AutomaticallyCreateDiaryFromAttachmentType", EmitDefaultValue:=False)>
        Private m_AutomaticallyCreateDiaryFromAttachmentType As Boolean = True

        <DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)>
        Private m_WorkflowQueueId As Integer

        <DataMember(Name:="AssignToUsersId", EmitDefaultValue:=False)>
        Private m_AssignToUsersId As Integer

        <DataMember(Name:="DiaryRemarks", EmitDefaultValue:=False)>
        Private m_DiaryRemarks As String

        <DataMember(Name:="NoteTitle", EmitDefaultValue:=False)>
        Private m_NoteTitle As String

        <DataMember(Name:="NoteText", EmitDefaultValue:=False)>
        Private m_NoteText As String

        <DataMember(Name:="DueDate", EmitDefaultValue:=False)>
        Private m_DueDate As InsDateTime

        <DataMember(Name:="Urgent", EmitDefaultValue:=False)>
        Private m_Urgent As Boolean

        <DataMember(Name:="AssociatedAttachmentIds", EmitDefaultValue:=False)>
        Private m_AssociatedAttachmentIds As Integer()

        Public Property AutomaticallyCreateDiaryFromAttachmentType As Boolean
            Get
                Return m_AutomaticallyCreateDiaryFromAttachmentType
            End Get
            Set
                ' Direct assignment: no SetFieldValue call is made by any setter in this class.
                m_AutomaticallyCreateDiaryFromAttachmentType = Value
            End Set
        End Property

        Public Property WorkflowQueueId As Integer
            Get
                Return m_WorkflowQueueId
            End Get
            Set
                m_WorkflowQueueId = Value
            End Set
        End Property

        Public Property AssignToUsersId As Integer
            Get
                Return m_AssignToUsersId
            End Get
            Set
                m_AssignToUsersId = Value
            End Set
        End Property

        Public Property DiaryRemarks As String
            Get
                Return m_DiaryRemarks
            End Get
            Set
                m_DiaryRemarks = Value
            End Set
        End Property

        Public Property NoteTitle As String
            Get
                Return m_NoteTitle
            End Get
            Set
                m_NoteTitle = Value
            End Set
        End Property

        Public Property NoteText As String
            Get
                Return m_NoteText
            End Get
            Set
                m_NoteText = Value
            End Set
        End Property

        Public Property DueDate As InsDateTime
            Get
                Return m_DueDate
            End Get
            Set
                m_DueDate = Value
            End Set
        End Property

        Public Property Urgent As Boolean
            Get
                Return m_Urgent
            End Get
            Set
                m_Urgent = Value
            End Set
        End Property

        Public Property AssociatedAttachmentIds As Integer()
            Get
                Return m_AssociatedAttachmentIds
            End Get
            Set
                m_AssociatedAttachmentIds = Value
            End Set
        End Property

#Region " Pattern Methods "

        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace-only text is set to Nothing so it is omitted; a due date
            ' reporting IsEmpty is put into its Nothing state with SetToNothing.
            If String.IsNullOrWhiteSpace(m_DiaryRemarks) Then m_DiaryRemarks = Nothing
            If String.IsNullOrWhiteSpace(m_NoteTitle) Then m_NoteTitle = Nothing
            If String.IsNullOrWhiteSpace(m_NoteText) Then m_NoteText = Nothing
            If m_DueDate.IsEmpty Then m_DueDate.SetToNothing()
        End Sub

        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Puts this instance back to String.Empty and an empty date after writing, so a new
            ' object whose strings were Nothing also ends up with String.Empty.
            If m_DiaryRemarks Is Nothing Then m_DiaryRemarks = String.Empty
            If m_NoteTitle Is Nothing Then m_NoteTitle = String.Empty
            If m_NoteText Is Nothing Then m_NoteText = String.Empty
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
        End Sub

        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Applies the same defaults to a received object, whose omitted members arrive as
            ' Nothing.
            If m_DiaryRemarks Is Nothing Then m_DiaryRemarks = String.Empty
            If m_NoteTitle Is Nothing Then m_NoteTitle = String.Empty
            If m_NoteText Is Nothing Then m_NoteText = String.Empty
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
