' Carries one UI configuration row as a serializable object. The DataRow constructors pass the row
' up through UIConfigObjectBase, and LoadObjectSpecificFromDataRow copies fourteen columns into
' the fourteen matching properties. Each private field carries a DataMember name, so a data
' contract serializer reads and writes these fields directly under those names. The public
' properties are plain get/set wrappers with no validation. The object can therefore be filled
' either from a DataRow or from serialized data, and both paths end in the same fields.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace UIConfigData
    ''' <summary>
    ''' Serializable covers field-based formatters keyed by the private m_ names, while DataContract
    ''' with its shared namespace governs contract serialization. Changing that namespace or any
    ''' DataMember name changes what a client sees on the wire.
    ''' </summary>
    <Serializable(), _
DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UIConfig
        Inherits UIConfigObjectBase

        <DataMember(Name:="UIConfigId")> _
        Private m_UIConfigId As Integer
        <DataMember(Name:="CompanyStateLOBId")> _
        Private m_CompanyStateLOBId As Integer
        <DataMember(Name:="UIConfigPackageTypeId")> _
        Private m_UIConfigPackageTypeId As Integer
        <DataMember(Name:="UIConfigPackageFieldTypeId")> _
        Private m_UIConfigPackageFieldTypeId As Integer
        <DataMember(Name:="IsActive")> _
        Private m_IsActive As Boolean
        <DataMember(Name:="CaptionOverride")> _
        Private m_CaptionOverride As String
        ''' <summary>
        ''' StartDate and EndDate are stored as given; nothing in this class checks that EndDate
        ''' falls after StartDate.
        ''' </summary>
        <DataMember(Name:="StartDate")> _
        Private m_StartDate As Date
        <DataMember(Name:="EndDate")> _
        Private m_EndDate As Date
        <DataMember(Name:="ControlOrder")> _
        Private m_ControlOrder As Integer
        <DataMember(Name:="UIConfigObjectTypeId")> _
        Private m_UIConfigObjectTypeId As Integer
        <DataMember(Name:="Field")> _
        Private m_Field As Integer
        <DataMember(Name:="IsActiveDefault")> _
        Private m_IsActiveDefault As Boolean
        <DataMember(Name:="UIConfigPackageFieldTypeParent")> _
        Private m_UIConfigPackageFieldTypeParent As Integer
        <DataMember(Name:="MarkAsRequired")> _
        Private m_MarkAsRequired As Boolean

        Public Sub New()
            ' Parameterless constructor for serialization.
        End Sub 'New

        ''' <summary>
        ''' Unlike the sibling UIConfigData types, which call LoadFromDataRowView or LoadFromDataRow
        ''' themselves, this constructor hands the row to the base constructor chain,
        ''' UIConfigObjectBase and then StaticDataObjectBase.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub 'New

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub 'New

        ''' <summary>
        ''' Fills every field from its snake_case column. A missing column makes the DataRow indexer
        ''' throw. A DBNull in any integer, Boolean or date column makes the conversion throw
        ''' InvalidCastException. The source query must therefore return all fourteen columns, each
        ''' non-null except caption_override.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CType on the boxed column value converts numerically, so a decimal or string column
            ' holding "42" also yields 42 rather than failing.
            UIConfigId = CType(dr("uiconfig_id"), Integer)
            CompanyStateLOBId = CType(dr("companystatelob_id"), Integer)
            UIConfigPackageTypeId = CType(dr("uiconfigpackagetype_id"), Integer)
            UIConfigPackageFieldTypeId = CType(dr("uiconfigpackagefieldtype_id"), Integer)
            ' A numeric bit or integer column converts to True for any nonzero value and to False
            ' for zero.
            IsActive = CType(dr("is_active"), Boolean)
            ' ToString turns a DBNull caption into an empty string rather than Nothing, so an
            ' absent override cannot be told apart from a blank one.
            CaptionOverride = dr("caption_override").ToString
            ' Convert.ToDateTime passes a DateTime column through unchanged and parses a string
            ' column with the current culture.
            StartDate = Convert.ToDateTime(dr("start_date"))
            EndDate = Convert.ToDateTime(dr("end_date"))
            ControlOrder = CType(dr("controlorder"), Integer)
            Field = CType(dr("field"), Integer)
            IsActiveDefault = CType(dr("is_active_default"), Boolean)
            ' The parent link is stored as a plain integer; no lookup against
            ' UIConfigPackageFieldType happens here.
            UIConfigPackageFieldTypeParent = CType(dr("uiconfigpackagefieldtype_parent"), Integer)
            MarkAsRequired = CType(dr("mark_as_required"), Boolean)
            UIConfigObjectTypeId = CType(dr("uiconfigobjecttype_id"), Integer)
        End Sub 'LoadObjectSpecificFromDataRow

        Public Property UIConfigId() As Integer
            Get
                Return m_UIConfigId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigId = value
            End Set
        End Property

        Public Property CompanyStateLOBId() As Integer
            Get
                Return m_CompanyStateLOBId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLOBId = value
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

        Public Property UIConfigPackageFieldTypeId() As Integer
            Get
                Return m_UIConfigPackageFieldTypeId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigPackageFieldTypeId = value
            End Set
        End Property

        Public Property IsActive() As Boolean
            Get
                Return m_IsActive
            End Get
            Set(ByVal value As Boolean)
                m_IsActive = value
            End Set
        End Property

        Public Property CaptionOverride() As String
            Get
                Return m_CaptionOverride
            End Get
            Set(ByVal value As String)
                m_CaptionOverride = value
            End Set
        End Property

        Public Property StartDate() As Date
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As Date)
                m_StartDate = value
            End Set
        End Property

        Public Property EndDate() As Date
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As Date)
                m_EndDate = value
            End Set
        End Property

        Public Property ControlOrder() As Integer
            Get
                Return m_ControlOrder
            End Get
            Set(ByVal value As Integer)
                m_ControlOrder = value
            End Set
        End Property

        Public Property UIConfigObjectTypeId() As Integer
            Get
                Return m_UIConfigObjectTypeId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigObjectTypeId = value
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

        Public Property UIConfigPackageFieldTypeParent() As Integer
            Get
                Return m_UIConfigPackageFieldTypeParent
            End Get
            Set(ByVal value As Integer)
                m_UIConfigPackageFieldTypeParent = value
            End Set
        End Property

        Public Property MarkAsRequired() As Boolean
            Get
                Return m_MarkAsRequired
            End Get
            Set(ByVal value As Boolean)
                m_MarkAsRequired = value
            End Set
        End Property

    End Class
End Namespace
