' Holds one note type record: an IdValue key, an enabled flag, a description, note template title
' and text, a client-communication flag, a claims exclusion flag, and three child link collections
' tied back by NotesTypeId. Every scalar setter goes through the inherited SetFieldValue with the
' property name and True. The collection setters replace the list directly. Getters for the key
' and the collections create an empty instance on first read, so callers never get Nothing from
' them. Three data-contract hooks omit a blank Description from the output and leave it as
' String.Empty in memory after a save or load.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "NotesType", "notestype_id", "notestype_id")>
<DataFieldMissing("pcadded_date")>
Public Class NotesType
    Inherits InsObject

#Region "Data Fields"
    <DataField("notestype_id")>
    <DataMember(Name:="NotesTypeId", EmitDefaultValue:=False)>
    Protected m_NotesTypeId As IdValue

    <DataField("enabled")>
    <DataMember(Name:="Enabled", EmitDefaultValue:=False)>
    Protected m_Enabled As Boolean

    <DataField("dscr")>
    <DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String = String.Empty

    Public Property NotesTypeId() As IdValue
        Get
            ' The key is created lazily because the data contract serializer runs no field
            ' initializers or constructors. With EmitDefaultValue False, a key absent from the
            ' input leaves this field Nothing after deserialization.
            If m_NotesTypeId Is Nothing Then m_NotesTypeId = New IdValue
            Return m_NotesTypeId
        End Get
        Set(ByVal Value As IdValue)
            SetFieldValue(m_NotesTypeId, Value, "NotesTypeId", True)
        End Set
    End Property

    Public Property Enabled() As Boolean
        Get
            Return m_Enabled
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(m_Enabled, Value, "Enabled", True)
        End Set
    End Property

    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Description, value, "Description", True)
        End Set
    End Property

    <DataMember(Name:="UserCategories", EmitDefaultValue:=False)>
    <Child(GetType(NotesTypeUserCategoryLink), "NotesTypeId")>
    Protected m_UserCategories As InsCollection(Of NotesTypeUserCategoryLink)
    Public Property UserCategories() As InsCollection(Of NotesTypeUserCategoryLink)
        Get
            If m_UserCategories Is Nothing Then m_UserCategories = New InsCollection(Of NotesTypeUserCategoryLink)
            Return m_UserCategories
        End Get
        Set(ByVal Value As InsCollection(Of NotesTypeUserCategoryLink))
            ' The list is assigned directly, not through SetFieldValue. Assigning Nothing makes
            ' the next read of the getter create a fresh empty collection.
            m_UserCategories = Value
        End Set
    End Property

    <DataField("note_template_note")>
    <DataMember(Name:="NoteTemplateNote", EmitDefaultValue:=False)>
    Private m_NoteTemplateNote As String = String.Empty

    ''' <summary>
    ''' Unlike Description, this string and NoteTemplateTitle are not touched by the hooks below. An
    ''' empty value is still written as an empty member rather than omitted, since only Nothing
    ''' counts as the default.
    ''' </summary>
    Public Property NoteTemplateNote() As String
        Get
            Return m_NoteTemplateNote
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NoteTemplateNote, value, "NoteTemplateNote", True)
        End Set
    End Property

    <DataField("note_template_title")>
    <DataMember(Name:="NoteTemplateTitle", EmitDefaultValue:=False)>
    Private m_NoteTemplateTitle As String = String.Empty
    Public Property NoteTemplateTitle() As String
        Get
            Return m_NoteTemplateTitle
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NoteTemplateTitle, value, "NoteTemplateTitle", True)
        End Set
    End Property

    <DataField("include_in_client_communication")>
    <DataMember(Name:="IncludeInClientCommunication", EmitDefaultValue:=False)>
    Private m_IncludeInClientCommunication As Boolean
    Public Property IncludeInClientCommunication() As Boolean
        Get
            Return m_IncludeInClientCommunication
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_IncludeInClientCommunication, value, "IncludeInClientCommunication", True)
        End Set
    End Property

    <DataMember(Name:="NotesAttachLevels", EmitDefaultValue:=False)>
    <Child(GetType(NotesTypeNotesAttachLevelLink), "NotesTypeId")>
    Protected m_NotesAttachLevels As InsCollection(Of NotesTypeNotesAttachLevelLink)
    Public Property NotesAttachLevels() As InsCollection(Of NotesTypeNotesAttachLevelLink)
        Get
            If m_NotesAttachLevels Is Nothing Then m_NotesAttachLevels = New InsCollection(Of NotesTypeNotesAttachLevelLink)
            Return m_NotesAttachLevels
        End Get
        Set(ByVal value As InsCollection(Of NotesTypeNotesAttachLevelLink))
            m_NotesAttachLevels = value
        End Set
    End Property

    <DataMember(Name:="LOBs", EmitDefaultValue:=False)>
    <Child(GetType(NotesTypeLOBLink), "NotesTypeId")>
    Protected m_LOBs As InsCollection(Of NotesTypeLobLink)
    Public Property LOBs() As InsCollection(Of NotesTypeLobLink)
        Get
            If m_LOBs Is Nothing Then m_LOBs = New InsCollection(Of NotesTypeLobLink)
            Return m_LOBs
        End Get
        Set(ByVal value As InsCollection(Of NotesTypeLobLink))
            m_LOBs = value
        End Set
    End Property

    <DataField("exclude_for_claims")>
    <DataMember(Name:="ExcludeForClaims", EmitDefaultValue:=False)>
    Protected m_ExcludeForClaims As Boolean
    Public Property ExcludeForClaims() As Boolean
        Get
            Return m_ExcludeForClaims
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(m_ExcludeForClaims, Value, "ExcludeForClaims", True)
        End Set
    End Property

    ''' <summary>
    ''' Runs just before serialization: an empty or whitespace-only Description becomes Nothing, so
    ''' EmitDefaultValue False leaves it out of the output.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
    End Sub

    ''' <summary>
    ''' Runs after serialization and puts String.Empty back. A Description of three spaces therefore
    ''' comes out of a save as an empty string, not its old value.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Description Is Nothing Then m_Description = String.Empty
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' A Description absent from the input is still Nothing here, because field initializers do
        ' not run on deserialization. This restores the empty-string value the getter otherwise
        ' returns.
        If m_Description Is Nothing Then m_Description = String.Empty
    End Sub

#End Region

End Class
End Namespace
