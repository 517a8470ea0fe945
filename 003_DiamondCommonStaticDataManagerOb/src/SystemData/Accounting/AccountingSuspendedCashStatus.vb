' Maps one accounting suspended cash status row to a single integer id on top of
' GenericDescriptionSystemObject. The constructors forward the row to the base, and the override
' reads accountingsuspendedcashstatus_id into the one field that the property wraps.
Imports System.Runtime.Serialization

Namespace SystemData.Accounting
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class AccountingSuspendedCashStatus
        Inherits GenericDescriptionSystemObject

#Region "  Private Variables"
        ''' <summary>
        ''' Serialized as "AccountingSuspendedCashStatus" and holds the
        ''' accountingsuspendedcashstatus_id value. The property AccountingSuspendedCashStatusId reads and writes this same
        ''' field.
        ''' </summary>
        <DataMember(Name:="AccountingSuspendedCashStatus")> Private m_AccountingSuspendedCashStatus As Integer

#End Region

#Region "   Constructors"
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

#Region "   Private/Protected Methods"
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Implicit conversion to Integer through the property setter, so a DBNull in this
            ' column throws InvalidCastException.
            AccountingSuspendedCashStatusId = dr("accountingsuspendedcashstatus_id")

        End Sub
#End Region

#Region "  Public Properties"
        ''' <summary>
        ''' Code uses this Id-suffixed name; only serialized payloads see the field's member name.
        ''' </summary>
        Public Property AccountingSuspendedCashStatusId() As Integer
            Get
                Return m_AccountingSuspendedCashStatus
            End Get

            Set(ByVal value As Integer)
                m_AccountingSuspendedCashStatus = value
            End Set
        End Property

#End Region


    End Class
End Namespace
