' Wraps a kpitype row as a serializable static-data object that adds only an integer id to its
' base class. A DataRow or DataRowView is passed to the base constructor, and
' LoadObjectSpecificFromDataRow copies kpitype_id into KpiTypeId.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class KpiType
        Inherits GenericDescriptionSystemObject

#Region " Private Members "
        <DataMember(Name:="KpiTypeId")> Private m_KpiTypeId As Integer
#End Region

#Region " Interface "
        Public Sub New()
        End Sub

#Region "Constructors by DataRowView/DataRow"
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Loads object values from DataRow
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The value is converted implicitly to Integer, so DBNull throws InvalidCastException
            ' and a missing column throws ArgumentException.
            Me.KpiTypeId = dr.Item("kpitype_id")
        End Sub

#Region " Public Properties "

        Public Property KpiTypeId() As Integer
            Get
                Return m_KpiTypeId
            End Get
            Set(ByVal Value As Integer)
                m_KpiTypeId = Value
            End Set
        End Property

#End Region

#End Region
    End Class
End Namespace
