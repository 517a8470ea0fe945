' Base class for coverage display elements that combines grid layout data with typed default
' values. It holds layout and identifier data in protected fields: description, category and data
' type ids, user-entry values, grid position, spans, size, table order, coverage code and master
' coverage type. It also holds a private set of default values (text, boolean, integer, date,
' currency, decimal, special default type and parent coverage code). Its row loader fills only the
' default-value set. Subclasses must supply the item id. All state is plain fields behind get/set
' properties, serialized under fixed contract names.
Namespace UICoverageData

    ''' <summary>
    ''' The DataMember names below fix the serialized shape. A field can be renamed safely only if
    ''' its Name value is kept. Serializable also makes binary serialization depend on the field
    ''' names themselves.
    ''' </summary>
    <Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public MustInherit Class UICoverageDefaultDisplayBase
        Inherits UICoverageObjectBase

#Region "Member Variables"
        ''' <summary>
        ''' These fields are protected so subclasses can write them directly. The serializer reads
        ''' and writes the fields rather than the properties, so logic added to a setter later would
        ''' not run on deserialization.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Description")> _
        Protected m_Description As String
        <System.Runtime.Serialization.DataMember(Name:="UICoverageItemCategoryTypeId")> _
        Protected m_UICoverageItemCategoryTypeId As Integer
        <System.Runtime.Serialization.DataMember(Name:="UICoverageItemDataTypeId")> _
        Protected m_UICoverageItemDataTypeId As Integer
        <System.Runtime.Serialization.DataMember(Name:="UserEntryTag")> _
        Protected m_UserEntryTag As Integer
        <System.Runtime.Serialization.DataMember(Name:="UserEntryMatch")> _
        Protected m_UserEntryMatch As Integer
        ''' <summary>
        ''' Col, Row, ColSpan, RowSpan, Width and Height are never assigned by this class's own row
        ''' loader. They stay 0 unless a subclass or caller sets them.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Col")> _
        Protected m_Col As Integer
        <System.Runtime.Serialization.DataMember(Name:="Row")> _
        Protected m_Row As Integer
        <System.Runtime.Serialization.DataMember(Name:="ColSpan")> _
        Protected m_ColSpan As Integer
        <System.Runtime.Serialization.DataMember(Name:="RowSpan")> _
        Protected m_RowSpan As Integer
        <System.Runtime.Serialization.DataMember(Name:="Width")> _
        Protected m_Width As Integer
        <System.Runtime.Serialization.DataMember(Name:="Height")> _
        Protected m_Height As Integer
        <System.Runtime.Serialization.DataMember(Name:="TableOrder")> _
        Protected m_TableOrder As Integer
        <System.Runtime.Serialization.DataMember(Name:="CoverageCodeId")> _
        Protected m_CoverageCodeId As Integer
        <System.Runtime.Serialization.DataMember(Name:="UICoverageMasterCoverageTypeId")> _
        Protected m_UICoverageMasterCoverageTypeId As Integer
#End Region

#Region "Properties"

        ''' <summary>
        ''' This property has no storage here. Each concrete subclass must return one of its own
        ''' ids, and code that works against this base type reads the item id only through it.
        ''' </summary>
        Public MustOverride Property UICoverageItemId() As Integer

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        Public Property UICoverageItemCategoryTypeId() As Integer
            Get
                Return m_UICoverageItemCategoryTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageItemCategoryTypeId = value
            End Set
        End Property

        Public Property UICoverageItemDataTypeId() As Integer
            Get
                Return m_UICoverageItemDataTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageItemDataTypeId = value
            End Set
        End Property

        Public Property UserEntryTag() As Integer
            Get
                Return m_UserEntryTag
            End Get
            Set(ByVal value As Integer)
                m_UserEntryTag = value
            End Set
        End Property

        Public Property UserEntryMatch() As Integer
            Get
                Return m_UserEntryMatch
            End Get
            Set(ByVal value As Integer)
                m_UserEntryMatch = value
            End Set
        End Property

        Public Property Col() As Integer
            Get
                Return m_Col
            End Get
            Set(ByVal value As Integer)
                m_Col = value
            End Set
        End Property

        Public Property Row() As Integer
            Get
                Return m_Row
            End Get
            Set(ByVal value As Integer)
                m_Row = value
            End Set
        End Property

        ''' <summary>
        ''' ColSpan and RowSpan are Overridable, so a subclass can compute or limit spans instead of
        ''' storing them. Callers holding the base type then get the subclass's value.
        ''' </summary>
        Public Overridable Property ColSpan() As Integer
            Get
                Return m_ColSpan
            End Get
            Set(ByVal value As Integer)
                m_ColSpan = value
            End Set
        End Property

        Public Overridable Property RowSpan() As Integer
            Get
                Return m_RowSpan
            End Get
            Set(ByVal value As Integer)
                m_RowSpan = value
            End Set
        End Property

        Public Property Width() As Integer
            Get
                Return m_Width
            End Get
            Set(ByVal value As Integer)
                m_Width = value
            End Set
        End Property

        Public Property Height() As Integer
            Get
                Return m_Height
            End Get
            Set(ByVal value As Integer)
                m_Height = value
            End Set
        End Property

        Public Property TableOrder() As Integer
            Get
                Return m_TableOrder
            End Get
            Set(ByVal value As Integer)
                m_TableOrder = value
            End Set
        End Property

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                m_CoverageCodeId = value
            End Set
        End Property

        Public Property UICoverageMasterCoverageTypeId() As Integer
            Get
                Return m_UICoverageMasterCoverageTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageMasterCoverageTypeId = value
            End Set
        End Property

#End Region

#Region " Constructors "
        ''' <summary>
        ''' The parameterless form leaves every field at its type default: 0, Nothing, False, or
        ''' DateTime.MinValue for the date. The row overloads hand the row straight to
        ''' UICoverageObjectBase and read no column themselves.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv)
        End Sub
        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub
#End Region


#Region " Private Methods "
        ''' <summary>
        ''' Nine columns are read, and each must exist in the row's table or the DataRow indexer
        ''' throws ArgumentException. Integer, Boolean, Double and Decimal targets get VB's implicit
        ''' conversion, so DBNull in any of those columns throws InvalidCastException. A fractional
        ''' value going into an Integer is rounded to even: 2.5 becomes 2 and 3.5 becomes 4.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            UICoverageDefaultId = dr("uicoveragedefault_id")
            ' DBNull.ToString returns an empty string, so a null default_text is stored as ""
            ' rather than Nothing.
            DefaultText = dr("default_text").ToString()
            DefaultBool = dr("default_bool")
            DefaultInt = dr("default_int")
            ' Convert.ToDateTime throws InvalidCastException on DBNull, so a row with no default
            ' date fails here. A string value is parsed using the current culture.
            DefaultDate = Convert.ToDateTime(dr("default_date"))
            ' The currency default is held as a Double, so a value such as 0.1 is stored only
            ' approximately. The decimal default on the next line keeps exact digits.
            DefaultCurrency = dr("default_currency")
            DefaultDecimal = dr("default_decimal")
            UICoverageSpecialDefaultTypeId = dr("uicoveragespecialdefaulttype_id")
            ' The parent_coveragecode_id column feeds DefaultingParentCoverageCodeId. Columns are
            ' matched by exact name, not by property name.
            DefaultingParentCoverageCodeId = dr("parent_coveragecode_id")
        End Sub
#End Region

#Region "Uncovered Default Properties"
        ''' <summary>
        ''' These default-value fields are private, unlike the layout fields above, so subclasses
        ''' reach them only through the public properties. They are still serialized under their
        ''' DataMember names.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="UICoverageDefaultId")> _
        Private m_UICoverageDefaultId As Integer
        Public Property UICoverageDefaultId() As Integer
            Get
                Return m_UICoverageDefaultId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageDefaultId = value
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="DefaultText")> _
        Private m_DefaultText As String
        Public Property DefaultText() As String
            Get
                Return m_DefaultText
            End Get
            Set(ByVal value As String)
                m_DefaultText = value
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="DefaultBool")> _
        Private m_DefaultBool As Boolean
        Public Property DefaultBool() As Boolean
            Get
                Return m_DefaultBool
            End Get
            Set(ByVal value As Boolean)
                m_DefaultBool = value
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="DefaultInt")> _
        Private m_DefaultInt As Integer
        Public Property DefaultInt() As Integer
            Get
                Return m_DefaultInt
            End Get
            Set(ByVal value As Integer)
                m_DefaultInt = value
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="DefaultDate")> _
        Private m_DefaultDate As DateTime
        Public Property DefaultDate() As DateTime
            Get
                Return m_DefaultDate
            End Get
            Set(ByVal value As DateTime)
                m_DefaultDate = value
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="DefaultCurrency")> _
        Private m_DefaultCurrency As Double
        Public Property DefaultCurrency() As Double
            Get
                Return m_DefaultCurrency
            End Get
            Set(ByVal value As Double)
                m_DefaultCurrency = value
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="DefaultDecimal")> _
        Private m_DefaultDecimal As Decimal
        Public Property DefaultDecimal() As Decimal
            Get
                Return m_DefaultDecimal
            End Get
            Set(ByVal value As Decimal)
                m_DefaultDecimal = value
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="UICoverageSpecialDefaultTypeId")> _
        Private m_UICoverageSpecialDefaultTypeId As Integer
        Public Property UICoverageSpecialDefaultTypeId() As Integer
            Get
                Return m_UICoverageSpecialDefaultTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageSpecialDefaultTypeId = value
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="DefaultingParentCoverageCodeId")> _
        Private m_DefaultingParentCoverageCodeId As Integer
        Public Property DefaultingParentCoverageCodeId() As Integer
            Get
                Return m_DefaultingParentCoverageCodeId
            End Get
            Set(ByVal value As Integer)
                m_DefaultingParentCoverageCodeId = value
            End Set
        End Property
#End Region

    End Class

End Namespace
