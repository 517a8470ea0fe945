' Describes one UI configuration object type and ties it to a category, a parent type, a package
' type and an LOB category id. A DataRow or DataRowView is loaded through the inherited
' LoadFromDataRow or LoadFromDataRowView. The class's own seven columns are copied in its override
' of LoadObjectSpecificFromDataRow. Contract serialization carries the same seven fields under
' their DataMember names.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace UIConfigData
    <Serializable(), _
DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UIConfigObjectType
        Inherits UIConfigObjectBase

        ''' <summary>
        ''' The same DataMember name appears on UIConfig and UIConfigCSLPackageTypeOverride, so
        ''' serialized data uses one element name for this id across those types.
        ''' </summary>
        <DataMember(Name:="UIConfigObjectTypeId")> _
        Private m_UIConfigObjectTypeId As Integer
        <DataMember(Name:="UIConfigCategoryTypeId")> _
        Private m_UIConfigCategoryTypeId As Integer
        ''' <summary>
        ''' Stored as a bare integer; no UIConfigParentType object is resolved here.
        ''' </summary>
        <DataMember(Name:="UIConfigParentTypeId")> _
        Private m_UIConfigParentTypeId As Integer
        <DataMember(Name:="Description")> _
        Private m_Description As String
        <DataMember(Name:="UIConfigPackageTypeId")> _
        Private m_UIConfigPackageTypeId As Integer
        <DataMember(Name:="LobCategoryId")> _
        Private m_LobCategoryId As Integer
        <DataMember(Name:="ActiveType")> _
        Private m_ActiveType As Integer

        Public Sub New()
            ' Parameterless constructor for serialization.
        End Sub 'New

        ''' <summary>
        ''' No base constructor is named, so the base parameterless constructor runs before
        ''' LoadFromDataRowView.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            LoadFromDataRowView(drv)
        End Sub 'New

        Public Sub New(ByVal dr As DataRow)
            LoadFromDataRow(dr)
        End Sub 'New

        ''' <summary>
        ''' Each column read is an independent assignment, so the order can change freely. A missing
        ''' column or a DBNull integer stops the load with an exception partway through, and the
        ''' properties assigned before it stay set.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            UIConfigObjectTypeId = CType(dr("uiconfigobjecttype_id"), Integer)
            UIConfigCategoryTypeId = CType(dr("uiconfigcategorytype_id"), Integer)
            UIConfigParentTypeId = CType(dr("uiconfigparenttype_id"), Integer)
            ' A DBNull dscr becomes an empty string rather than Nothing.
            Description = dr("dscr").ToString
            UIConfigPackageTypeId = CType(dr("uiconfigpackagetype_id"), Integer)
            ' ActiveType keeps the raw integer from the column; no range is enforced here.
            ActiveType = CType(dr("activetype"), Integer)
            LobCategoryId = CType(dr("lobcategory_id"), Integer)
        End Sub 'LoadObjectSpecificFromDataRow

        Public Property UIConfigObjectTypeId() As Integer
            Get
                Return m_UIConfigObjectTypeId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigObjectTypeId = value
            End Set
        End Property

        Public Property UIConfigCategoryTypeId() As Integer
            Get
                Return m_UIConfigCategoryTypeId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigCategoryTypeId = value
            End Set
        End Property

        Public Property UIConfigParentTypeId() As Integer
            Get
                Return m_UIConfigParentTypeId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigParentTypeId = value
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

        Public Property UIConfigPackageTypeId() As Integer
            Get
                Return m_UIConfigPackageTypeId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigPackageTypeId = value
            End Set
        End Property

        Public Property LobCategoryId() As Integer
            Get
                Return m_LobCategoryId
            End Get
            Set(ByVal value As Integer)
                m_LobCategoryId = value
            End Set
        End Property

        Public Property ActiveType() As Integer
            Get
                Return m_ActiveType
            End Get
            Set(ByVal value As Integer)
                m_ActiveType = value
            End Set
        End Property

    End Class
End Namespace
