' Holds a single OccupationTypeId in a data contract object; the constructors give a DataRow or
' DataRowView to GenericVersionObject and the override reads the id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    Public Class OccupationType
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
        <DataMember(Name:="OccupationTypeId")> _
        Private m_OccupationTypeId As Integer
        Public Property OccupationTypeId() As Integer
            Get
                Return Me.m_OccupationTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_OccupationTypeId = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' occupationtype_id is required: CInt fails with InvalidCastException on DBNull, and the
        ''' row indexer fails with ArgumentException when the column is absent.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            OccupationTypeId = CInt(dr("occupationtype_id"))
        End Sub
    End Class
End Namespace
