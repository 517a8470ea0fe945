' Wraps one billing pay plan type row as a serializable object holding the base fields plus a
' BillingPayPlanType enum id read from billingpayplantype_id.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Billing

Namespace SystemData.Billing
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class PayPlanType
        Inherits GenericDescriptionSystemObject

        Public Sub New()

        End Sub

        ''' <summary>
        ''' A Nothing view fails with NullReferenceException at drv.Row, before the base constructor
        ''' runs.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub


        ''' <summary>
        ''' The row value converts to the enum on assignment. DBNull throws InvalidCastException,
        ''' while a value with no named member is kept unchanged.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            BillingPayplanTypeId = dr("billingpayplantype_id")
        End Sub

        <DataMember(Name:="BillingPayplanTypeId")> _
        Private m_BillingPayplanTypeId As BillingPayPlanType
        ''' <summary>
        ''' The billing pay plan type id
        ''' </summary>
        Public Property BillingPayplanTypeId() As BillingPayPlanType
            Get
                Return (m_BillingPayplanTypeId)
            End Get
            Set(ByVal Value As BillingPayPlanType)
                m_BillingPayplanTypeId = Value
            End Set
        End Property

    End Class
End Namespace
