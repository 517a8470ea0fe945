' Maps one lookup row into a serializable object that adds an integer id to the inherited
' description fields. The row constructors hand the row to the base, and the load override reads
' only the miborderstatus_id column.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MIBOrderStatus
        Inherits GenericDescriptionSystemObject


        ''' <summary>
        ''' DataContractSerializer writes this private field under the contract name
        ''' MIBOrderStatusId.
        ''' </summary>
        <DataMemberAttribute(Name:="MIBOrderStatusId")> _
        Private m_MIBOrderStatusId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A DBNull id throws InvalidCastException, and a missing column throws
            ' ArgumentException.
            MIBOrderStatusId = CType(dr("miborderstatus_id"), Integer)
        End Sub

        Public Property MIBOrderStatusId() As Integer
            Get
                Return m_MIBOrderStatusId
            End Get
            Set(ByVal value As Integer)
                m_MIBOrderStatusId = value
            End Set
        End Property
    End Class
End Namespace
