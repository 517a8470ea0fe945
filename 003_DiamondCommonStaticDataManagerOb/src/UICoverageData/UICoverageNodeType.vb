' Node definition that ties an exposure id and a program type id to a description, a parent node
' id, a table order, spans, an expand flag and a source type. It inherits from
' UICoverageObjectBase directly rather than a display base, so it keeps its own TableOrder,
' ColSpan and RowSpan fields. Every value is filled from named columns of a data row and exposed
' through plain properties. The parent id links nodes into a hierarchy by id only. ToString
' reports just the id and description.
Namespace UICoverageData

    <Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UICoverageNodeType
        Inherits UICoverageObjectBase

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

        <System.Runtime.Serialization.DataMember(Name:="CoverageExposureId")> _
        Private m_CoverageExposureId As Integer
        Public Property CoverageExposureId() As Integer
            Get
                Return m_CoverageExposureId
            End Get
            Set(ByVal value As Integer)
                m_CoverageExposureId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ProgramTypeId")> _
        Private m_ProgramTypeId As Integer
        Public Property ProgramTypeId() As Integer
            Get
                Return m_ProgramTypeId
            End Get
            Set(ByVal value As Integer)
                m_ProgramTypeId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="Description")> _
        Private m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        ''' <summary>
        ''' The parent is stored as a bare integer id. Nothing in this class resolves it to another
        ''' node object.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="UICoverageNodeType_Parent")> _
        Private m_UICoverageNodeType_Parent As Integer
        Public Property UICoverageNodeType_Parent() As Integer
            Get
                Return m_UICoverageNodeType_Parent
            End Get
            Set(ByVal value As Integer)
                m_UICoverageNodeType_Parent = value
            End Set
        End Property

        ''' <summary>
        ''' TableOrder, ColSpan and RowSpan are this class's own private fields, not inherited ones.
        ''' All three stay 0 when the object is built without a row.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="TableOrder")> _
        Private m_TableOrder As Integer
        Public Property TableOrder() As Integer
            Get
                Return m_TableOrder
            End Get
            Set(ByVal value As Integer)
                m_TableOrder = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ColSpan")> _
        Private m_ColSpan As Integer
        Public Property ColSpan() As Integer
            Get
                Return m_ColSpan
            End Get
            Set(ByVal value As Integer)
                m_ColSpan = value
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="RowSpan")> _
        Private m_RowSpan As Integer
        Public Property RowSpan() As Integer
            Get
                Return m_RowSpan
            End Get
            Set(ByVal value As Integer)
                m_RowSpan = value
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="ShouldExpand")> _
        Private m_ShouldExpand As Boolean
        Public Property ShouldExpand() As Boolean
            Get
                Return m_ShouldExpand
            End Get
            Set(ByVal value As Boolean)
                m_ShouldExpand = value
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
        ''' Ten columns are read and every one must be present. Ids and spans go through implicit
        ''' Integer conversion, and TableOrder, ShouldExpand and the source type go through Convert.
        ''' Every column except dscr throws when it holds DBNull.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            UICoverageNodeTypeId = dr("uicoveragenodetype_id")
            CoverageExposureId = dr("coverageexposure_id")
            ProgramTypeId = dr("programtype_id")
            ' Convert.ToString returns "" for DBNull, so a missing description does not stop the
            ' load.
            Description = Convert.ToString(dr("dscr"))
            UICoverageNodeType_Parent = dr("uicoveragenodetype_parent")
            ' A tableorder of 2.5 becomes 2 and 3.5 becomes 4, because Convert.ToInt32 rounds to
            ' even. A numeric string such as "5" is parsed.
            TableOrder = Convert.ToInt32(dr("tableorder"))
            ColSpan = dr("colspan")
            RowSpan = dr("rowspan")
            ' A numeric should_expand maps 0 to False and any other value to True. The strings
            ' "True" and "False" parse, but the string "1" throws FormatException.
            ShouldExpand = Convert.ToBoolean(dr("should_expand"))
            BusinessInterfaceSourceTypeId = Convert.ToInt32(dr("businessinterfacesourcetype_id"))

        End Sub
#End Region

#Region " Public Overrides "
        ''' <summary>
        ''' Only the id and description appear in the result. For node 7 named "Vehicles", this
        ''' gives "UICoverageNodeTypeId(7), Description(Vehicles)".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("UICoverageNodeTypeId({0}), Description({1})", UICoverageNodeTypeId, Description)
        End Function

#End Region
    End Class

End Namespace
