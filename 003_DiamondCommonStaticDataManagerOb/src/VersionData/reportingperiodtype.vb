' Holds one lookup entry as a GenericVersionObject plus an integer id. The base constructors take
' the row, and the override reads this type's column.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReportingPeriodType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="ReportingPeriodTypeId")> _
        Private m_ReportingPeriodTypeId As Integer

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' No null handling: DBNull in "reportingperiodtype_id" throws rather than defaulting to 0.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ReportingPeriodTypeId = dr.Item("reportingperiodtype_id")
        End Sub

        Public Property ReportingPeriodTypeId() As Integer
            Get
                Return Me.m_ReportingPeriodTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_ReportingPeriodTypeId = value
            End Set
        End Property
    End Class
End Namespace
