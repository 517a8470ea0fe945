' Models a claim control status lookup row with an id and an enabled flag, both serialized under
' their DataMember names. Building from a row or a view passes the row to the base class, and the
' override reads the two extra columns.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimControlStatus

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimControlStatusId")> _
        Private m_ClaimControlStatusId As Integer

        <DataMember(Name:="Enabled")> _
        Private m_Enabled As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' An Int64 cell holding 9 converts to 9; a value above Int32.MaxValue throws
            ' OverflowException.
            ClaimControlStatusId = dr("claimcontrolstatus_id")
            ' A DBNull in enabled makes Convert.ToBoolean throw InvalidCastException.
            Enabled = Convert.ToBoolean(dr("enabled"))
        End Sub

        Public Property ClaimControlStatusId() As Integer
            Get
                Return m_ClaimControlStatusId
            End Get

            Set(ByVal value As Integer)
                m_ClaimControlStatusId = value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get

            Set(ByVal value As Boolean)
                m_Enabled = value
            End Set
        End Property

    End Class
End Namespace
