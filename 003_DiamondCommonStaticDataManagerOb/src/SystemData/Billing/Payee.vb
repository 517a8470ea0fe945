' Holds one billing payee row in a serializable object: the base fields plus the integer id from
' billingpayee_id.
Imports System.Runtime.Serialization

Namespace SystemData.Billing
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
Public Class Payee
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
        ''' A DBNull or non-numeric value throws InvalidCastException during loading.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            BillingPayeeId = dr("billingpayee_id")
        End Sub

        ''' <summary>
        ''' The value is serialized under the name BillingPayeeId, and the private field, not the
        ''' property, is the data member.
        ''' </summary>
        <DataMember(Name:="BillingPayeeId")> _
        Private m_BillingPayeeId As Integer
        Public Property BillingPayeeId() As Integer
            Get
                Return m_BillingPayeeId
            End Get
            Set(ByVal Value As Integer)
                m_BillingPayeeId = Value
            End Set
        End Property

    End Class
End Namespace
