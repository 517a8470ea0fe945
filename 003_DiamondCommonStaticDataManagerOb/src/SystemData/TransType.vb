' Represents one transaction type row, with an id and the two flags RequireTeffTime and Status, on
' top of the description base. The override reads the three columns after the row reaches the base
' constructor.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TransType
        Inherits GenericDescriptionSystemObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            TransTypeId = CType(dr("transtype_id"), Integer)
            ' Convert.ToBoolean accepts nonzero numbers and the strings True and False, and throws
            ' InvalidCastException on DBNull, so both flag columns must be filled.
            RequireTeffTime = Convert.ToBoolean(dr("require_teff_time"))
            Status = Convert.ToBoolean(dr("status"))
        End Sub

        <DataMember(Name:="TransTypeId")> Private m_TransTypeId As Integer
        Public Property TransTypeId() As Integer
            Get
                Return m_TransTypeId
            End Get
            Set(ByVal value As Integer)
                m_TransTypeId = value
            End Set
        End Property

        <DataMember(Name:="RequireTeffTime")> Private m_RequireTeffTime As Boolean
        Public Property RequireTeffTime() As Boolean
            Get
                Return m_RequireTeffTime
            End Get
            Set(ByVal value As Boolean)
                m_RequireTeffTime = value
            End Set
        End Property

        ''' <summary>
        ''' Status is a Boolean, so only two states are held; a numeric status column turns any
        ''' nonzero value into True.
        ''' </summary>
        <DataMember(Name:="Status")> Private m_Status As Boolean
        Public Property Status() As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal value As Boolean)
                m_Status = value
            End Set
        End Property

    End Class

End Namespace
