Imports System.Runtime.Serialization

Namespace UICoverageData

    ''' <summary>
    ''' Display fields shared by the coverage item types and the scheduled coverage item types.
    ''' Each subclass reads its own columns and names its own id through UICoverageItemId.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public MustInherit Class UICoverageDisplayBase
        Inherits UICoverageObjectBase

#Region "Member Variables"
        ''' <summary>
        ''' Each field has an explicit DataMember name, so renaming the field leaves the serialized
        ''' element name unchanged. Changing a Name string, however, breaks reading of data written
        ''' under the old name. DataContractSerializer includes these fields even though they are
        ''' Protected, because the attribute, not the access level, decides what is serialized.
        ''' </summary>
        <DataMember(Name:="Description")>
        Protected m_Description As String
        ''' <summary>
        ''' The integer ids are stored exactly as given, and nothing here checks them against any
        ''' list. A serialized copy that lacks one of these elements leaves the field at 0, because
        ''' DataContractSerializer does not run constructors.
        ''' </summary>
        <DataMember(Name:="UICoverageItemCategoryTypeId")>
        Protected m_UICoverageItemCategoryTypeId As Integer
        <DataMember(Name:="UICoverageItemDataTypeId")>
        Protected m_UICoverageItemDataTypeId As Integer
        <DataMember(Name:="UserEntryTag")>
        Protected m_UserEntryTag As Integer
        <DataMember(Name:="UserEntryMatch")>
        Protected m_UserEntryMatch As Integer
        <DataMember(Name:="Col")>
        Protected m_Col As Integer
        <DataMember(Name:="Row")>
        Protected m_Row As Integer
        <DataMember(Name:="ColSpan")>
        Protected m_ColSpan As Integer
        <DataMember(Name:="RowSpan")>
        Protected m_RowSpan As Integer
        <DataMember(Name:="Width")>
        Protected m_Width As Integer
        <DataMember(Name:="Height")>
        Protected m_Height As Integer
        <DataMember(Name:="TableOrder")>
        Protected m_TableOrder As Integer
        <DataMember(Name:="CoverageCodeId")>
        Protected m_CoverageCodeId As Integer
        <DataMember(Name:="UICoverageMasterCoverageTypeId")>
        Protected m_UICoverageMasterCoverageTypeId As Integer
        ''' <summary>
        ''' All three style strings start as Nothing, and their properties return them unchanged.
        ''' Callers building markup from them must therefore handle Nothing as well as an empty
        ''' string.
        ''' </summary>
        <DataMember(Name:="CssClass")>
        Protected m_CssClass As String
        <DataMember(Name:="ControlStyle")>
        Protected m_ControlStyle As String
        <DataMember(Name:="LabelStyle")>
        Protected m_LabelStyle As String
        ''' <summary>
        ''' IsRequired defaults to False. So an item read from data that omits this member counts as
        ''' not required.
        ''' </summary>
        <DataMember(Name:="IsRequired")>
        Protected m_IsRequired As Boolean
#End Region

#Region "Constructors"
        ''' <summary>
        ''' This constructor does no work of its own and only implicitly calls the base class's
        ''' parameterless constructor. Every field declared in this class keeps its default: Nothing
        ''' for the strings, 0 for the integers, False for IsRequired.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Only the row view is handed to the base constructor, and nothing here reads from it. Any
        ''' code that fills the fields declared in this class must therefore run after this call.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' The DataRow overload also just forwards to the base constructor. The two overloads
        ''' behave alike only as far as the base class treats a DataRow and a DataRowView alike.
        ''' </summary>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' This class declares no backing field or DataMember for the item id. Each subclass both
        ''' supplies the value and decides whether it is serialized.
        ''' </summary>
        Public MustOverride ReadOnly Property UICoverageItemId() As Integer

        ''' <summary>
        ''' Like the other plain properties below, Description stores any value, Nothing included,
        ''' with no validation or change notification. Setting it has no effect beyond the field.
        ''' </summary>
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
        ''' ColSpan and RowSpan are the only Overridable properties here, so a subclass may change
        ''' how they read or store. Code in this class or a subclass that writes m_ColSpan directly
        ''' bypasses any such override.
        ''' </summary>
        Public Overridable Property ColSpan() As Integer
            Get
                Return m_ColSpan
            End Get
            Set(ByVal value As Integer)
                m_ColSpan = value
            End Set
        End Property

        ''' <summary>
        ''' The same holds for RowSpan: writing m_RowSpan directly skips an overriding setter.
        ''' Reading the field directly can also disagree with an overriding getter.
        ''' </summary>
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

        ''' <summary>
        ''' TableOrder is only stored. Nothing here sorts items by it or prevents two items from
        ''' sharing a value.
        ''' </summary>
        Public Property TableOrder() As Integer
            Get
                Return m_TableOrder
            End Get
            Set(ByVal value As Integer)
                m_TableOrder = value
            End Set
        End Property

        ''' <summary>
        ''' CoverageCodeId and UICoverageMasterCoverageTypeId are kept as plain integers. Nothing in
        ''' this class links them to each other or to the item id.
        ''' </summary>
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

        Public Property CssClass() As String
            Get
                Return m_CssClass
            End Get
            Set(ByVal value As String)
                m_CssClass = value
            End Set
        End Property

        Public Property ControlStyle() As String
            Get
                Return m_ControlStyle
            End Get
            Set(ByVal value As String)
                m_ControlStyle = value
            End Set
        End Property

        Public Property LabelStyle() As String
            Get
                Return m_LabelStyle
            End Get
            Set(ByVal value As String)
                m_LabelStyle = value
            End Set
        End Property

        Public Property IsRequired() As Boolean
            Get
                Return m_IsRequired
            End Get
            Set(ByVal value As Boolean)
                m_IsRequired = value
            End Set
        End Property
#End Region

    End Class

End Namespace
