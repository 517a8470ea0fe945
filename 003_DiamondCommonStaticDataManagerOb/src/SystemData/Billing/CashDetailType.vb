' Holds one billing cash detail type lookup row whose id is typed as the billing cash detail enum.
' Each constructor passes its row to GenericDescriptionSystemObject, and the
' LoadObjectSpecificFromDataRow override fills only that id.
Imports System.Runtime.Serialization

Namespace SystemData.Billing

#Region "Support"
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CashDetailType
        Inherits GenericDescriptionSystemObject
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The serializer writes this private field under BillingCashDetailTypeId, so that name
        ''' must stay stable for anything reading the serialized data.
        ''' </summary>
        <DataMember(Name:="BillingCashDetailTypeId")> Private m_BillingCashDetailTypeId As Diamond.Common.Enums.Billing.BillingCashDetailType

#Region "Support"
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            ' A numeric id with no matching enum member is still stored as it is, while a DBNull
            ' throws InvalidCastException.
            BillingCashDetailTypeId = CType(dr("billingcashdetailtype_id"), Diamond.Common.Enums.Billing.BillingCashDetailType)

        End Sub
#End Region

        Public Property BillingCashDetailTypeId() As Diamond.Common.Enums.Billing.BillingCashDetailType
            Get
                Return m_BillingCashDetailTypeId
            End Get
            Set(ByVal value As Diamond.Common.Enums.Billing.BillingCashDetailType)
                m_BillingCashDetailTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
