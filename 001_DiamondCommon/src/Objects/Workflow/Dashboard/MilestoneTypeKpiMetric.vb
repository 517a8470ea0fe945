' Carries one row of dashboard figures for a milestone type: an id, a percent, a completed count
' and a total, all Integer. Each value maps to a result column through DataField and to a wire
' member through DataMember. Each setter passes through the inherited SetFieldValue rather than
' writing its field directly. The serialization hooks change nothing, so the values that are
' stored are the values that are sent.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace Objects.Workflow.Dashboard
''' <summary>
''' Every member is an Integer with EmitDefaultValue False, so a zero count or percent is left out
''' of the serialized form and reads back as zero on the receiving side.
''' </summary>
<Serializable()> _
    <DataContract(Name:="MilestoneTypeKpiMetric", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MilestoneTypeKpiMetric
        Inherits InsObject

#Region "Fields"
        <DataField("milestonetype_id")> _
        <DataMember(Name:="MilestoneTypeId", EmitDefaultValue:=False)> _
        Protected m_MilestoneTypeId As Integer

        <DataField("kpi_metric_percent")> _
        <DataMember(Name:="KpiMetricPercent", EmitDefaultValue:=False)> _
        Protected m_KpiMetricPercent As Integer

        <DataField("completed")> _
        <DataMember(Name:="Completed", EmitDefaultValue:=False)> _
        Protected m_Completed As Integer

        <DataField("total")> _
        <DataMember(Name:="Total", EmitDefaultValue:=False)> _
        Protected m_Total As Integer
#End Region

#Region "Constructor"
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region "Properties"
        Public Property MilestoneTypeId() As Integer
            Get
                Return m_MilestoneTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MilestoneTypeId, value, "MilestoneTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The percent is stored as given, not computed. Nothing in this class keeps it in step
        ''' with Completed and Total, so whoever fills the row must supply all three values.
        ''' </summary>
        Public Property KpiMetricPercent() As Integer
            Get
                Return m_KpiMetricPercent
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_KpiMetricPercent, value, "KpiMetricPercent", True)
            End Set
        End Property

        Public Property Completed() As Integer
            Get
                Return m_Completed
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Completed, value, "Completed", True)
            End Set
        End Property

        Public Property Total() As Integer
            Get
                Return m_Total
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Total, value, "Total", True)
            End Set
        End Property

#End Region

#Region "Serialization Methods"
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region
    End Class
End Namespace
