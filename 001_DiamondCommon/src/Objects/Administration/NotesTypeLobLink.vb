' Links a notes type to a line of business, the two ids together being the row key named in the
' DataTable attribute. Both ids are IdValue objects created empty on first read, so the getters
' never return Nothing, and writes go through the inherited SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#Region " Diamond.Common.Objects "

Namespace Objects.Administration

#Region " NotesTypeLobLink Class "

    ''' <summary>
    ''' NotesTypeLobLink.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "NotesTypeLobLink", "", "notestype_id", "lob_id")>
    Public Class NotesTypeLobLink : Inherits InsTableObject

#Region " Class Member Declarations "

        <DataField("notestype_id")>
        <DataMember(Name:="NotesTypeId", EmitDefaultValue:=False)>
        Protected m_NotesTypeId As IdValue

        <DataField("lob_id")>
        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As IdValue

#End Region

#Region " Class Property Declarations "

        Public Property NotesTypeId() As IdValue
            Get
                ' The lazy creation assigns the field directly, so reading the property alone
                ' yields an IdValue without calling SetFieldValue; if the setter leaves the field
                ' Nothing, the next read replaces it with a new empty one.
                If m_NotesTypeId Is Nothing Then m_NotesTypeId = New IdValue
                Return Me.m_NotesTypeId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(Me.m_NotesTypeId, Value, "NotesTypeId", True)
            End Set
        End Property

        Public Property LobId() As IdValue
            Get
                If m_LobId Is Nothing Then m_LobId = New IdValue
                Return Me.m_LobId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(Me.m_LobId, Value, "LobId", True)
            End Set
        End Property

#End Region

#Region " Class Method Declarations "

#End Region

    End Class

#End Region

End Namespace

#End Region
