' A serializable link object that pairs a NotesTypeId with a UserCategoryId, both integers whose
' setters go through the inherited SetFieldValue. Its DataTable attribute passes an empty id
' column and lists both id columns separately.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    <Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "NotesTypeUserCategoryLink", "", {"notestype_id", "usercategory_id"})> _
    Public Class NotesTypeUserCategoryLink
        Inherits InsObject
        Public Sub New()

        End Sub

#Region " Private Members "
        ''' <summary>
        ''' Both ids start at 0, and with EmitDefaultValue:=False an id of 0 is left out of
        ''' serialized output.
        ''' </summary>
        <DataField("notestype_id"), DataMember(Name:="NotesTypeId", EmitDefaultValue:=false)> _
        Protected m_NotesTypeId As Integer

        <DataField("usercategory_id"), DataMember(Name:="UserCategoryId", EmitDefaultValue:=false)> _
        Protected m_UserCategoryId As Integer
#End Region

#Region " Public Properties "
        Public Property NotesTypeId() As Integer
            Get
                Return Me.m_NotesTypeId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Me.m_NotesTypeId, Value, "NotesTypeId", True)
            End Set
        End Property

        Public Property UserCategoryId() As Integer
            Get
                Return Me.m_UserCategoryId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Me.m_UserCategoryId, Value, "UserCategoryId", True)
            End Set
        End Property
#End Region

    End Class
End Namespace
