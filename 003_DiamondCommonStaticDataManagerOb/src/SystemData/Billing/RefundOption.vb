' Wraps one billing refund option row in a serializable object holding the base fields plus a
' BillingRefundOption enum id from billingrefundoption_id.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Billing


Namespace SystemData.Billing
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class RefundOption
        Inherits GenericDescriptionSystemObject

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub


        ''' <summary>
        ''' The value converts implicitly to the enum. DBNull throws InvalidCastException, and a
        ''' number with no named member is stored unchanged.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            BillingRefundOptionId = dr("billingrefundoption_id")
        End Sub

        ''' <summary>
        ''' The field itself is the data member, serialized as BillingRefundOptionId.
        ''' </summary>
        <DataMember(Name:="BillingRefundOptionId")> _
        Private m_BillingRefundOptionId As BillingRefundOption
        ''' <summary>
        ''' The billing Refund Option id
        ''' </summary>
        Public Property BillingRefundOptionId() As BillingRefundOption
            Get
                Return (m_BillingRefundOptionId)
            End Get
            Set(ByVal Value As BillingRefundOption)
                m_BillingRefundOptionId = Value
            End Set
        End Property

    End Class
End Namespace
