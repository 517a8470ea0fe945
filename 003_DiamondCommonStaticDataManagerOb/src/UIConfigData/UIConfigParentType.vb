' Holds one UI configuration parent type row: an id, a ParentId and a description. It is filled
' from a DataRow by the inherited loaders and its LoadObjectSpecificFromDataRow override, or
' restored by contract serialization.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace UIConfigData
    <Serializable(), _
DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UIConfigParentType
        Inherits UIConfigObjectBase

        <DataMember(Name:="UIConfigParentTypeId")> _
        Private m_UIConfigParentTypeId As Integer
        ''' <summary>
        ''' ParentId is a bare integer with no object reference, so nothing here checks what it
        ''' points to.
        ''' </summary>
        <DataMember(Name:="ParentId")> _
        Private m_ParentId As Integer
        <DataMember(Name:="Description")> _
        Private m_Description As String

        Public Sub New()
            ' Parameterless constructor for serialization.
        End Sub 'New

        ''' <summary>
        ''' No base constructor is named, so the parameterless one runs first and
        ''' LoadFromDataRowView then loads the row.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            LoadFromDataRowView(drv)
        End Sub 'New

        Public Sub New(ByVal dr As DataRow)
            LoadFromDataRow(dr)
        End Sub 'New

        ''' <summary>
        ''' parent_id is required just like the id: a DBNull in either integer column throws
        ''' InvalidCastException, whereas a DBNull dscr simply becomes an empty string.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            UIConfigParentTypeId = CType(dr("uiconfigparenttype_id"), Integer)
            ParentId = CType(dr("parent_id"), Integer)
            Description = dr("dscr").ToString
        End Sub 'LoadObjectSpecificFromDataRow

        Public Property UIConfigParentTypeId() As Integer
            Get
                Return m_UIConfigParentTypeId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigParentTypeId = value
            End Set
        End Property

        Public Property ParentId() As Integer
            Get
                Return m_ParentId
            End Get
            Set(ByVal value As Integer)
                m_ParentId = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

    End Class
End Namespace
