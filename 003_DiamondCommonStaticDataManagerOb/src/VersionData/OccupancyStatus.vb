' Holds a single OccupancyStatusId in a data contract object; the constructors pass the row to
' GenericVersionObject and the override fills the id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    Public Class OccupancyStatus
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
        ''' <summary>
        ''' Data contract member names are case-sensitive, so this value travels as
        ''' "occupancystatusId" with a lower-case start, unlike the property name.
        ''' </summary>
        <DataMember(Name:="occupancystatusId")> _
        Private m_OccupancyStatusId As Integer
        Public Property OccupancyStatusId() As Integer
            Get
                Return Me.m_OccupancyStatusId
            End Get
            Set(ByVal Value As Integer)
                Me.m_OccupancyStatusId = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Writes the field directly rather than through the property; since the setter only
        ''' assigns, the effect is the same. A missing column or DBNull throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            m_OccupancyStatusId = CInt(dr("occupancystatus_id"))
        End Sub
    End Class
End Namespace
