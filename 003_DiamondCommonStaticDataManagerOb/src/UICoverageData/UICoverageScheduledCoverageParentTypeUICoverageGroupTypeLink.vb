' Link entry that ties a scheduled coverage parent type to a group type, reusing the group layout
' members of UICoverageGroupDisplayBase. Its loader fills the link id plus the inherited group id,
' parent group, grid position, spans, description, order and coverage code from a row. It reports
' the scheduled parent type id as its parent.
Namespace UICoverageData

    <Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink
        Inherits UICoverageGroupDisplayBase


#Region " Properties "
        <System.Runtime.Serialization.DataMember(Name:="UICoverageScheduledCoverageParentTypeId")> _
        Private m_UICoverageScheduledCoverageParentTypeId As Integer
        Public Property UICoverageScheduledCoverageParentTypeId() As Integer
            Get
                Return m_UICoverageScheduledCoverageParentTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageScheduledCoverageParentTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' No separate field backs this property. The parent id seen through the base type is the
        ''' scheduled coverage parent type id, not a node type as in UICoverageGroupType.
        ''' </summary>
        Public Overrides ReadOnly Property UICoverageParentTypeId() As Integer
            Get
                Return UICoverageScheduledCoverageParentTypeId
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
        ''' Unlike UICoverageGroupType, this loader reads no css class, node type, source type or
        ''' auditable column, so the row need not carry them. DBNull in any converted integer column
        ''' throws; dscr becomes "".
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            UICoverageScheduledCoverageParentTypeId = dr("uicoveragescheduledcoverageparenttype_id")
            UICoverageGroupTypeId = dr("uicoveragegrouptype_id")
            UICoverageGroupType_Parent = dr("uicoveragegrouptype_parent")
            Row = dr("row")
            Col = dr("col")
            RowSpan = dr("rowspan")
            ColSpan = dr("colspan")
            Description = Convert.ToString(dr("dscr"))
            TableOrder = Convert.ToInt32(dr("tableorder"))
            CoverageCodeId = dr("coveragecode_id") 'non-uicoverage fields
        End Sub
#End Region

        ''' <summary>
        ''' Given parent type 5 and group type 12, this returns
        ''' "UICoverageScheduledCoverageParentTypeId(5), UICoverageGroupTypeId(12)". The description
        ''' is not included.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("UICoverageScheduledCoverageParentTypeId({0}), UICoverageGroupTypeId({1})", UICoverageScheduledCoverageParentTypeId, UICoverageGroupTypeId)
        End Function

    End Class
End Namespace
