' Holds a single OccupancyCodeId in a data contract object; the constructors forward the row to
' GenericVersionObject and LoadObjectSpecificFromDataRow reads the id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    Public Class OccupancyCode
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
        <DataMember(Name:="OccupancyCodeId")> _
        Private m_OccupancyCodeId As Integer
        Public Property OccupancyCodeId() As Integer
            Get
                Return Me.m_OccupancyCodeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_OccupancyCodeId = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' occupancycode_id is required: a missing column throws ArgumentException and DBNull
        ''' throws InvalidCastException from CInt. The setter writes the field directly.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            OccupancyCodeId = CInt(dr("occupancycode_id"))
        End Sub
    End Class
End Namespace
