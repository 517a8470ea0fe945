' Wraps a premium adjustment period type row as a serializable GenericVersionObject whose only own
' state is its integer id. The constructors that take a DataRow or DataRowView pass it to the base
' class, and the parameterless one leaves the id at 0.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PremiumAdjustmentPeriodType : Inherits GenericVersionObject

    <DataMember(Name:="PremiumAdjustmentPeriodTypeId")> Private m_PremiumAdjustmentPeriodTypeId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    ''' <summary>
    ''' If the column is missing, the DataRow indexer throws ArgumentException.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        PremiumAdjustmentPeriodTypeId = dr("premiumadjustmentperiodtype_id")
    End Sub


#Region "Properties"
    Public Property PremiumAdjustmentPeriodTypeId() As Integer
        Get
            Return m_PremiumAdjustmentPeriodTypeId
        End Get
        Set(ByVal Value As Integer)
            m_PremiumAdjustmentPeriodTypeId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
