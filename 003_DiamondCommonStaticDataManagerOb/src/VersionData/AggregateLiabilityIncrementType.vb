' Turns a row's aggregateliabilityincrementtype_id into an AggregateLiabilityIncrementType object
' that can be serialized. The DataRow and DataRowView constructors pass the row to
' GenericVersionObject before anything else.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class AggregateLiabilityIncrementType
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="AggregateLiabilityIncrementTypeId")> Private m_AggregateLiabilityIncrementTypeId As Integer
#End Region

#Region "Construtors"
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The value is converted implicitly to Integer, so the column must be present and
            ' non-null.
            AggregateLiabilityIncrementTypeId = dr("aggregateliabilityincrementtype_id")
        End Sub

        Public Property AggregateLiabilityIncrementTypeId() As Integer
            Get
                Return m_AggregateLiabilityIncrementTypeId
            End Get
            Set(ByVal value As Integer)
                m_AggregateLiabilityIncrementTypeId = value
            End Set
        End Property
    End Class
End Namespace
