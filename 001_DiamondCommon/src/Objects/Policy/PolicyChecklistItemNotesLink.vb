' Links a policy checklist entry to a note, holding the two link ids, the note's title and text,
' and a collection of NotesTypeLink items. The class is Partial, and its KnownType attribute
' registers NotesTypeLink with the data contract serializer. Setters go through the inherited
' SetFieldValue; PolicyChecklistID and NotesTypeLinks are created on first read. The callbacks
' send blank titles and details as Nothing so they are left out, then set them back to
' String.Empty after writing or reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.Notes

Namespace Objects.Policy

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "PolicyChecklistNotesLink", "", New String() {"policychecklist_id", "note_id"})>
    <KnownType(GetType(NotesTypeLink))>
    Partial Public Class PolicyChecklistItemNotesLink
        Inherits InsTableObject


#Region "Fields"

        <DataField("policychecklist_id"), DataMember(Name:="PolicyChecklistID", EmitDefaultValue:=False)>
        Protected m_PolicyChecklistId As IdValue

        <DataField("note_id"), DataMember(Name:="NoteId", EmitDefaultValue:=False)>
        Protected m_NoteId As Int32

        <DataField("title", True), DataMember(Name:="NoteTitle", EmitDefaultValue:=False)>
        Protected m_NoteTitle As String

        ''' <summary>
        ''' Title and details pass True as a second DataField argument, unlike the id fields.
        ''' </summary>
        <DataField("note", True), DataMember(Name:="NoteDetails", EmitDefaultValue:=False)>
        Protected m_NoteDetails As String
        ''' <summary>
        ''' The collection has a DataMember but no DataField attribute. An empty collection that
        ''' exists is still written, because here only Nothing counts as the default value.
        ''' </summary>
        <DataMember(Name:="NotesTypeLinks", EmitDefaultValue:=False)>
        Protected m_NotesTypeLinks As InsCollection(Of NotesTypeLink)

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub


#End Region

#Region "Properties"

        Public Property PolicyChecklistID As IdValue
            Get
                If m_PolicyChecklistId Is Nothing Then m_PolicyChecklistId = New IdValue
                Return m_PolicyChecklistId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_PolicyChecklistId, value, "PolicyChecklistID", True)
            End Set
        End Property

        Public Property NoteId As Int32
            Get
                Return m_NoteId
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_NoteId, value, "NoteId", True)
            End Set
        End Property

        Public Property NoteTitle As String
            Get
                Return m_NoteTitle
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_NoteTitle, value, "NoteTitle", True)
            End Set
        End Property

        Public Property NoteDetails As String
            Get
                Return m_NoteDetails
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_NoteDetails, value, "NoteDetails", True)
            End Set
        End Property

        Public Property NotesTypeLinks As InsCollection(Of NotesTypeLink)
            Get
                ' Creates the collection on first read so callers can add items without checking
                ' for Nothing. This skips SetFieldValue, and reading the property before
                ' serialization makes an empty collection appear in the output.
                If m_NotesTypeLinks Is Nothing Then m_NotesTypeLinks = New InsCollection(Of NotesTypeLink)
                Return m_NotesTypeLinks
            End Get
            Set(value As InsCollection(Of NotesTypeLink))
                SetFieldValue(Of InsCollection(Of NotesTypeLink))(m_NotesTypeLinks, value, "NotesTypeLinks", True)
            End Set
        End Property

#End Region

#Region "Methods"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Whitespace-only details such as " " are sent as Nothing and come back as
            ' String.Empty, not as the original spaces.
            If String.IsNullOrWhiteSpace(m_NoteDetails) Then
                m_NoteDetails = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_NoteTitle) Then
                m_NoteTitle = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_NoteDetails Is Nothing Then
                m_NoteDetails = String.Empty
            End If

            If m_NoteTitle Is Nothing Then
                m_NoteTitle = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Covers notes whose title or details were missing from the input, so neither string
            ' is Nothing after reading.
            If m_NoteDetails Is Nothing Then
                m_NoteDetails = String.Empty
            End If

            If m_NoteTitle Is Nothing Then
                m_NoteTitle = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
