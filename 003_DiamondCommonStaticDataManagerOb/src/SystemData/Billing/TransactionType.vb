' Holds one billing transaction type row as a serializable object: the base fields plus a
' BillingTransactionType enum id taken from billingtransactiontype_id.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Billing

Namespace SystemData.Billing
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
Public Class TransactionType
        Inherits GenericDescriptionSystemObject

        Public Sub New()

        End Sub

        ''' <summary>
        ''' This constructor uses the view's underlying row, so a sorted or filtered view makes no
        ''' difference to what is loaded.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The billingtransactiontype_id column must exist, or the DataRow indexer throws
        ''' ArgumentException. It must also be non-null, or the enum conversion throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            BillingTransactionTypeId = dr("billingtransactiontype_id")
        End Sub

        <DataMember(Name:="BillingTransactionTypeId")> _
        Private m_BillingTransactionTypeId As BillingTransactionType
        ''' <summary>
        ''' The billing transaction type id
        ''' </summary>
        Public Property BillingTransactionTypeId() As BillingTransactionType
            Get
                Return m_BillingTransactionTypeId
            End Get
            Set(ByVal Value As BillingTransactionType)
                m_BillingTransactionTypeId = Value
            End Set
        End Property

    End Class
End Namespace
