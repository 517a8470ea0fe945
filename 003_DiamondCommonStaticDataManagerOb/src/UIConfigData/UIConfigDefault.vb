' Holds a default activation setting for one package field, keyed by the field type id, the
' package type id and the field number. LoadObjectSpecificFromDataRow fills four of the six
' DataMember fields from a row; it does not read UIConfigParentTypeId or UIConfigCategoryTypeId.
' Unlike most of the UIConfigData files, this one sets no Option Strict, so the project default
' governs its conversions.
Imports System.Runtime.Serialization

Namespace UIConfigData
    <Serializable(), _
   DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class UIConfigDefault
        Inherits UIConfigObjectBase

        ''' <summary>
        ''' These DataMember names also appear on UIConfigPackageFieldType and UIConfig, so the
        ''' overlapping values serialize under the same element names in all three types.
        ''' </summary>
        <DataMember(Name:="UIConfigPackageFieldTypeId")> _
        Private m_UIConfigPackageFieldTypeId As Integer
        <DataMember(Name:="UIConfigPackageTypeId")> _
        Private m_UIConfigPackageTypeId As Integer
        <DataMember(Name:="Field")> _
        Private m_Field As Integer
        <DataMember(Name:="IsActiveDefault")> _
        Private m_IsActiveDefault As Boolean
        <DataMember(Name:="UIConfigParentTypeId")> _
        Private m_UIConfigParentTypeId As Integer
        <DataMember(Name:="UIConfigCategoryTypeId")> _
        Private m_UIConfigCategoryTypeId As Integer

        Public Sub New()
            ' Parameterless constructor for serialization.
        End Sub 'New

        ''' <summary>
        ''' The base parameterless constructor runs implicitly before the inherited
        ''' LoadFromDataRowView reads the row.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            LoadFromDataRowView(drv)
        End Sub 'New

        Public Sub New(ByVal dr As DataRow)
            LoadFromDataRow(dr)
        End Sub 'New

        ''' <summary>
        ''' Reads four columns. A missing column or a DBNull in any of them throws, because CType
        ''' rejects DBNull for Integer and Boolean targets.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            UIConfigPackageFieldTypeId = CType(dr("uiconfigpackagefieldtype_id"), Integer)
            UIConfigPackageTypeId = CType(dr("uiconfigpackagetype_id"), Integer)
            Field = CType(dr("field"), Integer)
            ' A nonzero is_active_default value converts to True, and zero converts to False.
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

        Public Property IsActiveDefault() As Boolean
            Get
                Return m_IsActiveDefault
            End Get
            Set(ByVal value As Boolean)
                m_IsActiveDefault = value
            End Set
        End Property

        ''' <summary>
        ''' LoadObjectSpecificFromDataRow reads neither this value nor UIConfigCategoryTypeId, so
        ''' after a row load both keep whatever value their fields already held.
        ''' </summary>
        Public Property UIConfigParentTypeId() As Integer
            Get
                Return m_UIConfigParentTypeId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigParentTypeId = value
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
    End Class
End Namespace
