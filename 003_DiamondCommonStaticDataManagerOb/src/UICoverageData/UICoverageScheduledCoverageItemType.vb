' Describes one scheduled coverage item type for display: its id, a parent item type, a parent
' type, a source type, and layout and styling values held by the display base class.
' LoadObjectSpecificFromDataRow copies twenty columns from the row into these properties, most of
' which belong to the base. UICoverageItemId is read-only here and returns the scheduled item type
' id. ColSpan and RowSpan always read back as 1, however they are set.
Imports System.Runtime.Serialization

Namespace UICoverageData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UICoverageScheduledCoverageItemType
        Inherits UICoverageDisplayBase

#Region "Private Instance Variables"
        <DataMember(Name:="UICoverageScheduledCoverageItemTypeId")> _
        Private m_UICoverageScheduledCoverageItemTypeId As Integer

        <DataMember(Name:="UICoverageScheduledCoverageParentTypeId")> _
        Private m_UICoverageScheduledCoverageParentTypeId As Integer

        ''' <summary>
        ''' Read from its own column, separate from UICoverageScheduledCoverageParentTypeId; the two
        ''' fields are loaded and stored independently.
        ''' </summary>
        <DataMember(Name:="UICoverageScheduledCoverageItemTypeParent")> _
        Private m_UICoverageScheduledCoverageItemTypeParent As Integer

        <DataMember(Name:="BusinessInterfaceSourceTypeId")> _
        Private m_BusinessInterfaceSourceTypeId As Integer
#End Region

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

#Region "Public Methods"
        ''' <summary>
        ''' Does not call the base override, so every column is read directly here. Each integer and
        ''' Boolean column must be non-null, because CInt, Convert.ToInt32 and Convert.ToBoolean
        ''' throw InvalidCastException on DBNull, after the earlier lines have already been
        ''' assigned.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            UICoverageScheduledCoverageItemTypeId = CInt(dr("uicoveragescheduledcoverageitemtype_id"))
            TableOrder = Convert.ToInt32(dr("tableorder"))
            UICoverageItemCategoryTypeId = CInt(dr("uicoverageitemcategorytype_id"))
            UICoverageItemDataTypeId = CInt(dr("uicoverageitemdatatype_id"))
            ' A null dscr, css_class, label_style or control_style column loads as an empty string
            ' instead of throwing, because DBNull.ToString returns an empty string.
            Description = dr("dscr").ToString()
            Width = CInt(dr("width"))
            Height = CInt(dr("height"))
            UserEntryTag = CInt(dr("user_entry_tag"))
            UserEntryMatch = CInt(dr("user_entry_match"))
            UICoverageMasterCoverageTypeId = CInt(dr("uicoveragemastercoveragetype_id"))
            Row = CInt(dr("row"))
            Col = CInt(dr("col"))
            CoverageCodeId = CInt(dr("coveragecode_id"))
            UICoverageScheduledCoverageItemTypeParent = CInt(dr("uicoveragescheduledcoverageitemtype_parent"))
            UICoverageScheduledCoverageParentTypeId = CInt(dr("uicoveragescheduledcoverageparenttype_id"))
            CssClass = dr("css_class").ToString()
            LabelStyle = dr("label_style").ToString()
            ' Read with Convert.ToInt32 rather than CInt; both throw on DBNull, and both round a
            ' fractional value to the nearest even integer.
            BusinessInterfaceSourceTypeId = Convert.ToInt32(dr("businessinterfacesourcetype_id"))
            ControlStyle = dr("control_style").ToString()
            IsRequired = Convert.ToBoolean(dr("is_required"))

        End Sub
        ''' <summary>
        ''' Id 9, description "Limit", category 2 and data type 3 print
        ''' "UICoverageScheduledCoverageItemTypeId(9), Description(Limit), Category(2),
        ''' DataType(3)".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("UICoverageScheduledCoverageItemTypeId({0}), Description({1}), Category({2}), DataType({3})",
                          UICoverageScheduledCoverageItemTypeId, Description, UICoverageItemCategoryTypeId, UICoverageItemDataTypeId)
        End Function
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' This override is read-only, so the shared id can only be changed through
        ''' UICoverageScheduledCoverageItemTypeId.
        ''' </summary>
        Public Overrides ReadOnly Property UICoverageItemId As Integer
            Get
                Return UICoverageScheduledCoverageItemTypeId
            End Get
        End Property

        Public Property UICoverageScheduledCoverageItemTypeId() As Integer
            Get
                Return m_UICoverageScheduledCoverageItemTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageScheduledCoverageItemTypeId = value
            End Set
        End Property

        Public Property UICoverageScheduledCoverageParentTypeId() As Integer
            Get
                Return m_UICoverageScheduledCoverageParentTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageScheduledCoverageParentTypeId = value
            End Set
        End Property

        Public Property UICoverageScheduledCoverageItemTypeParent() As Integer
            Get
                Return m_UICoverageScheduledCoverageItemTypeParent
            End Get
            Set(ByVal value As Integer)
                m_UICoverageScheduledCoverageItemTypeParent = value
            End Set
        End Property

        ''' <summary>
        ''' The getter ignores the stored value and always returns 1, while the setter still writes
        ''' to the base. Assigning 3 and then reading through this type gives 1, although
        ''' MyBase.ColSpan holds 3.
        ''' </summary>
        Public Overrides Property ColSpan As Integer
            Get
                Return 1
            End Get
            Set(value As Integer)
                MyBase.ColSpan = value
            End Set
        End Property

        ''' <summary>
        ''' Behaves like ColSpan: reads are fixed at 1, and writes go to the base property.
        ''' </summary>
        Public Overrides Property RowSpan As Integer
            Get
                Return 1
            End Get
            Set(value As Integer)
                MyBase.RowSpan = value
            End Set
        End Property

        Public Property BusinessInterfaceSourceTypeId() As Integer
            Get
                Return m_BusinessInterfaceSourceTypeId
            End Get
            Set(ByVal value As Integer)
                m_BusinessInterfaceSourceTypeId = value
            End Set
        End Property
#End Region

    End Class
End Namespace
