Imports System
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Utilities
Imports Diamond.Common.Services.Messages.EntityServiceMessages
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Billing


Namespace Objects.Notes
'===============================================================================
'
'  Class: NotesTypeLink
'
'
'===============================================================================

<Serializable(), _
KnownType(GetType(Note)), _
DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
DataTable("Connection_Company", "NotesTypeLink", "", New String() {"note_id", "notestype_id"}), _
[DataSelect]("Connection_Company", "assp_NotesTypeLinks_Load")> _
Public Class NotesTypeLink
    Inherits InsObject

#Region " Data Fields "

    ''' <summary>
    ''' With EmitDefaultValue False a zero id is left out of the serialized data and reads back as
    ''' zero, so the receiver cannot tell zero from an id that was never set.
    ''' </summary>
    <DataField("note_id")> _
    <DataMember(Name:="NoteId", EmitDefaultValue:=False)> _
    Protected m_NoteId As Integer
    <DataField("notestype_id")> _
    <DataMember(Name:="NotesTypeId", EmitDefaultValue:=False)> _
    Protected m_NotesTypeId As Integer
    ''' <summary>
    ''' No serialization callback here touches this string. Nothing is left out of the data and
    ''' reads back as Nothing, while an empty string is written and reads back as empty.
    ''' </summary>
    <DataField("type_dscr", True)> _
    <DataMember(Name:="NotesTypeDescription", EmitDefaultValue:=False)> _
    Protected m_NotesTypeDescription As String

#End Region
#Region " Public Methods "
    ''' <summary>
    ''' Leaves both ids at zero and the description Nothing.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Assigns the fields directly rather than through SetFieldValue, so building a link this way
    ''' skips the setters. The description stays Nothing until it is set through its property.
    ''' </summary>
    Public Sub New(noteId As Integer, notesTypeId As Integer)
        Me.m_NoteId = noteId
        Me.m_NotesTypeId = notesTypeId
    End Sub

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

    Public Property NotesTypeId() As Integer
        Get
            Return m_NotesTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NotesTypeId, value, "NotesTypeId", True)
        End Set
    End Property

    Public Property NotesTypeDescription() As String
        Get
            Return m_NotesTypeDescription
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NotesTypeDescription, value, "NotesTypeDescription", True)
        End Set
    End Property

#End Region
#Region " OnSerializing/d/Deserialized "
    ''' <summary>
    ''' This method is called prior to this object being serialized.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks>Add code to this method as needed.  Make sure to update and re-position the OnSerialized and OnDeserialized methods accordingly.</remarks>
    <System.Runtime.Serialization.OnSerializing() _
    > _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    ''' <summary>
    ''' This method is called after this object has been serialized.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks>Add code to this method as needed.  Make sure to update and re-position the OnDeserialized and OnSerializing methods accordingly.</remarks>
    <System.Runtime.Serialization.OnSerialized() _
    > _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    ''' <summary>
    ''' This method is called after this object has been deserialized.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks>Add code to this method as needed.  Make sure to update and re-position the OnSerializing and OnSerialized methods accordingly.</remarks>
    <System.Runtime.Serialization.OnDeserialized() _
    > _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub

#End Region

End Class
End Namespace
