' Pairs a coverage item type with a scheduled coverage parent type as a two-key link row. The
' constructors forward rows to the base class, LoadObjectSpecificFromDataRow fills both keys from
' the row, and ToString prints both.
Imports System.Runtime.Serialization

Namespace UICoverageData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UICoverageItemTypeScheduledCoverageParentTypeLink
        Inherits UICoverageObjectBase

#Region "Private Instance Variables"
        <DataMember(Name:="UICoverageItemTypeId")> _
        Private m_UICoverageItemTypeId As Integer

        ''' <summary>
        ''' Serialized under the same name as the parent id in
        ''' UICoverageScheduledCoverageParentType, so the key travels under one contract name in
        ''' both types.
        ''' </summary>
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
        ''' Both ids are required: a missing column throws ArgumentException, and a DBNull value
        ''' makes CInt throw InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            UICoverageItemTypeId = CInt(dr("uicoverageitemtype_id"))
            UICoverageScheduledCoverageParentTypeId = CInt(dr("uicoveragescheduledcoverageparenttype_id"))
        End Sub

        ''' <summary>
        ''' Item 5 linked to parent 3 prints "UICoverageItemTypeId(5),
        ''' UICoverageScheduledCoverageParentTypeId(3)".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("UICoverageItemTypeId({0}), UICoverageScheduledCoverageParentTypeId({1})",
                      UICoverageItemTypeId, UICoverageScheduledCoverageParentTypeId)
        End Function
#End Region


#Region "Public Properties"

        Public Property UICoverageItemTypeId() As Integer
            Get
                Return m_UICoverageItemTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageItemTypeId = value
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
