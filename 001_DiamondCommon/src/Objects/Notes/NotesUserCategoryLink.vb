' Maps a note to a user category as one row of a link table on the company connection, with the
' two ids together forming the row's key; both setters go through the inherited SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Notes
    ''' <summary>
    ''' The key column array lists note_id and usercategory_id, so a row is identified only by the
    ''' pair and the same note can link to several categories.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "NotesUserCategoryLink", "", New String() {"note_id", "usercategory_id"})> _
    Public Class NotesUserCategoryLink
        Inherits InsObject

#Region " Data fields "

        <DataField("note_id")> _
        <DataMember(Name:="NoteId", EmitDefaultValue:=False)> _
        Protected m_NoteId As Integer
        <DataField("usercategory_id")> _
        <DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)> _
        Protected m_UserCategoryId As Integer

#End Region

#Region " Interface "

        Public Property NoteId() As Integer
            Get
                Return m_NoteId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NoteId, value, "NoteId", True)
            End Set
        End Property

        Public Property UserCategoryId() As Integer
            Get
                Return m_UserCategoryId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UserCategoryId, value, "UserCategoryId", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
