' Holds a single UnitsId in a data contract object; the constructors pass a DataRow or DataRowView
' to GenericVersionObject and the override reads the id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    Public Class NumberOfUnits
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
        <DataMember(Name:="UnitsId")> _
        Private m_UnitsId As Integer
        Public Property UnitsId() As Integer
            Get
                Return Me.m_UnitsId
            End Get
            Set(ByVal Value As Integer)
                Me.m_UnitsId = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' The id comes from the units_id column, not from a column named after the class. The
        ''' column must exist and be non-null, or the indexer or CInt throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            UnitsId = CInt(dr("units_id"))
        End Sub
    End Class
End Namespace
