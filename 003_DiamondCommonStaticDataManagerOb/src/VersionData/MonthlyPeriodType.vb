' Holds a single MonthlyPeriodTypeId in a data contract object built from a DataRow or DataRowView
' through GenericVersionObject, with LoadObjectSpecificFromDataRow reading the id column.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    Public Class MonthlyPeriodType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#Region " Public Properties "
        <DataMember(Name:="MonthlyPeriodTypeId")> _
        Private m_MonthlyPeriodTypeId As Integer
        Public Property MonthlyPeriodTypeId() As Integer
            Get
                Return Me.m_MonthlyPeriodTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_MonthlyPeriodTypeId = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' A missing monthlyperiodtype_id column throws ArgumentException and a DBNull throws
        ''' InvalidCastException from CInt. The setter stores the value directly, without
        ''' SetFieldValue2.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            MonthlyPeriodTypeId = CInt(dr("monthlyperiodtype_id"))
        End Sub
    End Class
End Namespace
