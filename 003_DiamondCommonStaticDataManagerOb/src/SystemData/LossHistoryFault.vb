' Wraps a losshistoryfault row as a serializable static-data object that adds only an integer id
' to its base class. A DataRow or DataRowView goes to the base constructor, and
' LoadObjectSpecificFromDataRow copies losshistoryfault_id into LossHistoryFaultId.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LossHistoryFault
        Inherits GenericDescriptionSystemObject

#Region " Private Members "
        <DataMember(Name:="LossHistoryFaultId")> Private m_LossHistoryFaultId As Integer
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
            Me.LossHistoryFaultId = dr.Item("losshistoryfault_id")
        End Sub

#Region " Public Properties "

        Public Property LossHistoryFaultId() As Integer
            Get
                Return m_LossHistoryFaultId
            End Get
            Set(ByVal Value As Integer)
                m_LossHistoryFaultId = Value
            End Set
        End Property

#End Region
#End Region
    End Class
End Namespace
