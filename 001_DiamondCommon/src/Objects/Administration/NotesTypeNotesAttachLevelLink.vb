' Links a notes type to a notes attach level, the pair of ids forming the row key in the DataTable
' attribute. Both ids are IdValue objects created on first read so the getters never return
' Nothing; writes go through the inherited SetFieldValue, and both fields are serialized under
' their DataMember names.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

#Region " Diamond.Common.Objects "

Namespace Objects.Administration

#Region " NotesTypeNotesAttachLevelLink Class "

    ''' <summary>
    ''' NotesTypeNotesAttachLevelLink.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "NotesTypeNotesAttachLevelLink", "", "notestype_id", "notesattachlevel_id")> _
    Public Class NotesTypeNotesAttachLevelLink : Inherits InsTableObject

#Region " Class Member Declarations "

        ''' <summary>
        ''' Until a getter runs, a field can still be Nothing, and EmitDefaultValue:=False then
        ''' leaves it out of the serialized output.
        ''' </summary>
        <DataField("notestype_id")> _
        <DataMember(Name:="NotesTypeId", EmitDefaultValue:=False)> _
        Protected m_NotesTypeId As IdValue

        <DataField("notesattachlevel_id")> _
        <DataMember(Name:="NotesAttachLevelId", EmitDefaultValue:=False)> _
        Protected m_NotesAttachLevelId As IdValue

#End Region

#Region " Class Property Declarations "

        Public Property NotesTypeId() As IdValue
            Get
                If m_NotesTypeId Is Nothing Then m_NotesTypeId = New IdValue
                Return Me.m_NotesTypeId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(Me.m_NotesTypeId, Value, "NotesTypeId", True)
            End Set
        End Property

        Public Property NotesAttachLevelId() As IdValue
            Get
                ' Assigns the new IdValue straight to the field, bypassing SetFieldValue; if the
                ' setter leaves the field Nothing, the next read replaces it.
                If m_NotesAttachLevelId Is Nothing Then m_NotesAttachLevelId = New IdValue
                Return Me.m_NotesAttachLevelId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(Me.m_NotesAttachLevelId, Value, "NotesAttachLevelId", True)
            End Set
        End Property

#End Region

#Region " Class Method Declarations "

#End Region

    End Class

#End Region

End Namespace

#End Region
