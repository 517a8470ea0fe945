' Concrete group element built from a data row. It adds a node type id, a business interface
' source type id and an auditable flag to the group fields it inherits from
' UICoverageGroupDisplayBase. Its loader fills both its own and the inherited values from named
' columns. It reports its node type as its parent id, and ToString gives the group id and
' description.
Namespace UICoverageData

    <Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UICoverageGroupType
        Inherits UICoverageGroupDisplayBase

#Region " Properties "

        <System.Runtime.Serialization.DataMember(Name:="UICoverageNodeTypeId")> _
        Private m_UICoverageNodeTypeId As Integer
        Public Property UICoverageNodeTypeId() As Integer
            Get
                Return m_UICoverageNodeTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageNodeTypeId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="BusinessInterfaceSourceTypeId")> _
        Private m_BusinessInterfaceSourceTypeId As Integer
        Public Property BusinessInterfaceSourceTypeId() As Integer
            Get
                Return m_BusinessInterfaceSourceTypeId
            End Get
            Set(ByVal value As Integer)
                m_BusinessInterfaceSourceTypeId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="IsAuditable")> _
        Private m_IsAuditable As Boolean
        Public Property IsAuditable() As Boolean
            Get
                Return m_IsAuditable
            End Get
            Set(ByVal value As Boolean)
                m_IsAuditable = value
            End Set
        End Property

        ''' <summary>
        ''' No separate field backs this property. The parent seen through the base type is the node
        ''' type id, so setting UICoverageNodeTypeId changes what this returns.
        ''' </summary>
        Public Overrides ReadOnly Property UICoverageParentTypeId() As Integer
            Get
                Return UICoverageNodeTypeId
            End Get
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
        ''' Every listed column must be present in the row. Implicit conversions into the ids, Row,
        ''' Col and the spans throw InvalidCastException on DBNull, while Convert.ToString and
        ''' ToString turn DBNull into "". The css column must be spelled cssClass here, whereas
        ''' UICoverageItemType reads css_class.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            UICoverageNodeTypeId = dr("uicoveragenodetype_id")
            UICoverageGroupTypeId = dr("uicoveragegrouptype_id")
            UICoverageGroupType_Parent = dr("uicoveragegrouptype_parent")
            Row = dr("row")
            Col = dr("col")
            RowSpan = dr("rowspan")
            ColSpan = dr("colspan")
            Description = Convert.ToString(dr("dscr"))
            TableOrder = Convert.ToInt32(dr("tableorder"))
            CoverageCodeId = dr("coveragecode_id")
            BusinessInterfaceSourceTypeId = Convert.ToInt32(dr("businessinterfacesourcetype_id"))
            CssClass = dr("cssClass").ToString()
            ' Convert.ToBoolean maps a numeric value to True when nonzero and accepts the strings
            ' "True" and "False". It throws on DBNull.
            IsAuditable = Convert.ToBoolean(dr("is_auditable"))
        End Sub
#End Region

        Public Overrides Function ToString() As String
            Return String.Format("UICoverageGroupTypeId({0}), Description({1})", UICoverageGroupTypeId, Description)
        End Function

    End Class

End Namespace
