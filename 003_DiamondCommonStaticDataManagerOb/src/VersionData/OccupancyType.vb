' Holds a single OccupancyTypeId in a data contract object. Unlike its neighbours, it derives from
' ACORDGenericVersionObject, which receives the DataRow or DataRowView from the constructors.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    Public Class OccupancyType
        Inherits ACORDGenericVersionObject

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
        <DataMember(Name:="OccupancyTypeId")> _
        Private m_OccupancyTypeId As Integer
        Public Property OccupancyTypeId() As Integer
            Get
                Return Me.m_OccupancyTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_OccupancyTypeId = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' The occupancytype_id column must exist and be non-null: the indexer throws
        ''' ArgumentException when it is missing, and CInt throws InvalidCastException on DBNull.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            OccupancyTypeId = CInt(dr("occupancytype_id"))
        End Sub
    End Class
End Namespace
