' Holds a major peril row as a serializable static-data object with three integers: its id, a
' separate majorperil value and a status id. A DataRow or DataRowView is passed to the base
' constructor. LoadObjectSpecificFromDataRow then fills the three fields from majorperil_id,
' majorperil and status_id.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MajorPeril : Inherits GenericDescriptionSystemObject

#Region " Private Members "
        <DataMember(Name:="MajorPerilId")> Private m_MajorPerilId As Integer
        ''' <summary>
        ''' Holds its own integer from the majorperil column, separate from the MajorPerilId key.
        ''' </summary>
        <DataMember(Name:="MajorPeril")> Private m_MajorPeril As Integer
        <DataMember(Name:="StatusId")> Private m_StatusId As Integer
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
            ' All three columns convert implicitly to Integer, so a DBNull in majorperil_id,
            ' majorperil or status_id throws InvalidCastException.
            Me.MajorPerilId = dr.Item("majorperil_id")
            Me.MajorPeril = dr.Item("majorperil")
            Me.StatusId = dr.Item("status_id")
        End Sub

#Region " Public Properties "

        Public Property MajorPerilId() As Integer
            Get
                Return m_MajorPerilId
            End Get
            Set(ByVal Value As Integer)
                m_MajorPerilId = Value
            End Set
        End Property

        Public Property MajorPeril() As Integer
            Get
                Return m_MajorPeril
            End Get
            Set(ByVal Value As Integer)
                m_MajorPeril = Value
            End Set
        End Property

        Public Property StatusId() As Integer
            Get
                Return m_StatusId
            End Get
            Set(ByVal Value As Integer)
                m_StatusId = Value
            End Set
        End Property

#End Region

#End Region
    End Class
End Namespace
