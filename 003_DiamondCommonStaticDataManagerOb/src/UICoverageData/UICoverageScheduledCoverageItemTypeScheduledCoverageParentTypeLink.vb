' Pairs a scheduled coverage item type with a scheduled coverage parent type as a two-key link
' row. It has the same shape as UICoverageItemTypeScheduledCoverageParentTypeLink and differs only
' in the item id column it reads and the name it serializes that id under.
Imports System.Runtime.Serialization

Namespace UICoverageData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLink
        Inherits UICoverageObjectBase

#Region "Private Instance Variables"
        ''' <summary>
        ''' The DataMember name matches the one used in UICoverageScheduledCoverageItemType, so this
        ''' id serializes under one name across these types.
        ''' </summary>
        <DataMember(Name:="UICoverageScheduledCoverageItemTypeId")> _
        Private m_UICoverageScheduledCoverageItemTypeId As Integer

        <DataMember(Name:="UICoverageScheduledCoverageParentTypeId")> _
        Private m_UICoverageScheduledCoverageParentTypeId As Integer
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
        ''' Both ids are read with CInt. A missing column throws ArgumentException, a DBNull throws
        ''' InvalidCastException, and a failure on the second line leaves the first id already set.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            UICoverageScheduledCoverageItemTypeId = CInt(dr("uicoveragescheduledcoverageitemtype_id"))
            UICoverageScheduledCoverageParentTypeId = CInt(dr("uicoveragescheduledcoverageparenttype_id"))
        End Sub

        ''' <summary>
        ''' Scheduled item 7 under parent 3 prints "UICoverageScheduledCoverageItemTypeId(7),
        ''' UICoverageScheduledCoverageParentTypeId(3)".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("UICoverageScheduledCoverageItemTypeId({0}), UICoverageScheduledCoverageParentTypeId({1})",
                      UICoverageScheduledCoverageItemTypeId, UICoverageScheduledCoverageParentTypeId)
        End Function
#End Region


#Region "Public Properties"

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
#End Region

    End Class
End Namespace
