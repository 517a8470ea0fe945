' Describes one field within a UI configuration package: its id, the package type it belongs to, a
' field number, a description, an active-by-default flag and a parent field type id. Rows are
' loaded through the inherited DataRow loaders plus this class's override of
' LoadObjectSpecificFromDataRow. Contract serialization carries the same six fields.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace UIConfigData
    <Serializable(), _
DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UIConfigPackageFieldType
        Inherits UIConfigObjectBase

        <DataMember(Name:="UIConfigPackageFieldTypeId")> _
        Private m_UIConfigPackageFieldTypeId As Integer
        <DataMember(Name:="UIConfigPackageTypeId")> _
        Private m_UIConfigPackageTypeId As Integer
        <DataMember(Name:="Field")> _
        Private m_Field As Integer
        <DataMember(Name:="Description")> _
        Private m_Description As String
        <DataMember(Name:="IsActiveDefault")> _
        Private m_IsActiveDefault As Boolean
        ''' <summary>
        ''' Stored as a plain integer read from uiconfigpackagefieldtype_parent; no parent object is
        ''' resolved or checked here. The same DataMember name appears on UIConfig.
        ''' </summary>
        <DataMember(Name:="UIConfigPackageFieldTypeParent")> _
        Private m_UIConfigPackageFieldTypeParent As Integer

        Public Sub New()
            ' Parameterless constructor for serialization.
        End Sub 'New

        ''' <summary>
        ''' Implicitly runs the base parameterless constructor, then the inherited
        ''' LoadFromDataRowView fills the object.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            LoadFromDataRowView(drv)
        End Sub 'New

        Public Sub New(ByVal dr As DataRow)
            LoadFromDataRow(dr)
        End Sub 'New

        ''' <summary>
        ''' Each of the six columns must exist, and every one except dscr must be non-null, because
        ''' CType throws InvalidCastException on DBNull for Integer and Boolean.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            UIConfigPackageFieldTypeId = CType(dr("uiconfigpackagefieldtype_id"), Integer)
            UIConfigPackageTypeId = CType(dr("uiconfigpackagetype_id"), Integer)
            Field = CType(dr("field"), Integer)
            ' dscr is converted with ToString, so DBNull yields an empty string instead of
            ' throwing.
            Description = dr("dscr").ToString
            UIConfigPackageFieldTypeParent = CType(dr("uiconfigpackagefieldtype_parent"), Integer)
            ' A nonzero numeric is_active_default becomes True.
            IsActiveDefault = CType(dr("is_active_default"), Boolean)
        End Sub 'LoadObjectSpecificFromDataRow

        Public Property UIConfigPackageFieldTypeId() As Integer
            Get
                Return m_UIConfigPackageFieldTypeId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigPackageFieldTypeId = value
            End Set
        End Property

        Public Property UIConfigPackageTypeId() As Integer
            Get
                Return m_UIConfigPackageTypeId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigPackageTypeId = value
            End Set
        End Property

        Public Property Field() As Integer
            Get
                Return m_Field
            End Get
            Set(ByVal value As Integer)
                m_Field = value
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

        Public Property IsActiveDefault() As Boolean
            Get
                Return m_IsActiveDefault
            End Get
            Set(ByVal value As Boolean)
                m_IsActiveDefault = value
            End Set
        End Property

        Public Property UIConfigPackageFieldTypeParent() As Integer
            Get
                Return m_UIConfigPackageFieldTypeParent
            End Get
            Set(ByVal value As Integer)
                m_UIConfigPackageFieldTypeParent = value
            End Set
        End Property

    End Class
End Namespace
