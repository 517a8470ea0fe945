' Concrete coverage item definition that sits under a group type and node type. It adds its own
' ids, line number, parent item id, master coverage code and source type to the members it
' inherits from UICoverageDisplayBase. Its loader maps about two dozen named columns onto its own
' and the inherited properties. UICoverageItemId exposes UICoverageItemTypeId to code holding the
' base type, and ToString gives a one-line summary of the key ids.
Namespace UICoverageData

    <Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UICoverageItemType
        Inherits UICoverageDisplayBase

#Region " Properties "
        ''' <summary>
        ''' These fields are protected so derived classes can set them directly;
        ''' BusinessInterfaceSourceTypeId alone is private. The DataMember names fix the serialized
        ''' contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="UICoverageItemTypeId")> _
        Protected m_UICoverageItemTypeId As Integer
        <System.Runtime.Serialization.DataMember(Name:="UICoverageGroupTypeId")> _
        Protected m_UICoverageGroupTypeId As Integer
        <System.Runtime.Serialization.DataMember(Name:="LineNumber")> _
        Protected m_LineNumber As Integer
        <System.Runtime.Serialization.DataMember(Name:="UICoverageItemType_Parent")> _
        Protected m_UICoverageItemType_Parent As Integer
        <System.Runtime.Serialization.DataMember(Name:="MasterCoverageCodeId")> _
        Protected m_MasterCoverageCodeId As Integer
        <System.Runtime.Serialization.DataMember(Name:="UICoverageNodeTypeId")> _
        Protected m_UICoverageNodeTypeId As Integer
        <System.Runtime.Serialization.DataMember(Name:="BusinessInterfaceSourceTypeId")> _
        Private m_BusinessInterfaceSourceTypeId As Integer

        ''' <summary>
        ''' This property is a read-only alias with no storage of its own. The only way to change it
        ''' is to set UICoverageItemTypeId.
        ''' </summary>
        Public Overrides ReadOnly Property UICoverageItemId() As Integer
            Get
                Return UICoverageItemTypeId
            End Get
        End Property

        Public Property UICoverageItemTypeId() As Integer
            Get
                Return m_UICoverageItemTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageItemTypeId = value
            End Set
        End Property

        Public Property UICoverageGroupTypeId() As Integer
            Get
                Return m_UICoverageGroupTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageGroupTypeId = value
            End Set
        End Property

        Public Property LineNumber() As Integer
            Get
                Return m_LineNumber
            End Get
            Set(ByVal value As Integer)
                m_LineNumber = value
            End Set
        End Property

        Public Property UICoverageItemType_Parent() As Integer
            Get
                Return m_UICoverageItemType_Parent
            End Get
            Set(ByVal value As Integer)
                m_UICoverageItemType_Parent = value
            End Set
        End Property

        Public Property MasterCoverageCodeId() As Integer
            Get
                Return m_MasterCoverageCodeId
            End Get
            Set(ByVal value As Integer)
                m_MasterCoverageCodeId = value
            End Set
        End Property

        Public Property UICoverageNodeTypeId() As Integer
            Get
                Return m_UICoverageNodeTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageNodeTypeId = value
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

#Region " Constructors "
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
        ''' Every column named here must exist in the row's table, or the indexer throws
        ''' ArgumentException. Implicit Integer conversions throw InvalidCastException on DBNull and
        ''' round fractions to even. The string targets use Convert.ToString or ToString, both of
        ''' which give "" for DBNull.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            UICoverageNodeTypeId = dr("uicoveragenodetype_id")
            UICoverageGroupTypeId = dr("uicoveragegrouptype_id")
            UICoverageItemTypeId = dr("uicoverageitemtype_id")
            ' Convert.ToString and the .ToString() calls used for the style columns behave the
            ' same on DBNull: both return "".
            Description = Convert.ToString(dr("dscr"))
            UICoverageItemCategoryTypeId = dr("uicoverageitemcategorytype_id")
            UICoverageItemDataTypeId = dr("uicoverageitemdatatype_id")
            ' The user-entry tag and match values go through implicit Integer conversion. A DBNull
            ' in either column therefore stops the load.
            UserEntryTag = dr("user_entry_tag")
            UserEntryMatch = dr("user_entry_match")
            Col = dr("col")
            Row = dr("row")
            ColSpan = dr("colspan")
            RowSpan = dr("rowspan")
            LineNumber = dr("linenumber")
            Width = dr("width")
            Height = dr("height")
            UICoverageItemType_Parent = dr("uicoverageitemtype_parent")
            UICoverageMasterCoverageTypeId = dr("uicoveragemastercoveragetype_id")
            ' Convert.ToInt32 parses a string such as "7" and rounds a Double to even (2.5 becomes
            ' 2). It throws on DBNull.
            TableOrder = Convert.ToInt32(dr("tableorder"))
            CoverageCodeId = dr("coveragecode_id") 'non-uicoverage fields
            ' master_coveragecode_id is kept in its own field, separate from the CoverageCodeId
            ' read on the line above. The two values may differ.
            MasterCoverageCodeId = dr("master_coveragecode_id")
            CssClass = dr("css_class").ToString()
            ControlStyle = dr("control_style").ToString()
            ' Unlike the implicit conversions above, Convert.ToInt32 here rejects a non-numeric
            ' string with FormatException rather than InvalidCastException.
            BusinessInterfaceSourceTypeId = Convert.ToInt32(dr("businessinterfacesourcetype_id"))
            LabelStyle = dr("label_style").ToString()
            ' Convert.ToBoolean treats any nonzero number as True and accepts the strings "True"
            ' and "False". A string such as "1" throws FormatException.
            IsRequired = Convert.ToBoolean(dr("is_required"))
        End Sub
#End Region

#Region " Public Overrides "
        ''' <summary>
        ''' With item 10, code 55, node 1, group 4, description "Limit", category 2 and data type 3,
        ''' this returns "UICoverageItemTypeId(10), CoverageCodeId(55), UICoverageNodeTypeId(1),
        ''' UICoverageGroupTypeId(4), Description(Limit), CategoryType(2), DataType(3)".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("UICoverageItemTypeId({0}), CoverageCodeId({1}), UICoverageNodeTypeId({2}), UICoverageGroupTypeId({3}), Description({4}), CategoryType({5}), DataType({6})", _
                        UICoverageItemTypeId, CoverageCodeId, _
                        UICoverageNodeTypeId, UICoverageGroupTypeId, Description, _
                        UICoverageItemCategoryTypeId, UICoverageItemDataTypeId)
        End Function


#End Region
    End Class
End Namespace
