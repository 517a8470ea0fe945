' Holds one billing installment type lookup row whose id is typed as the billing installment type
' enum. The constructors pass the row to GenericDescriptionSystemObject, and the
' LoadObjectSpecificFromDataRow override fills only that id.
Imports System.Runtime.Serialization

Namespace SystemData.Billing

#Region "Support"
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InstallmentType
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
        ''' Serialized as BillingInstallmentTypeId, the same member name InstallmentDetailType uses
        ''' for its installment type.
        ''' </summary>
        <DataMember(Name:="BillingInstallmentTypeId")> Private m_BillingInstallmentTypeId As Diamond.Common.Enums.Billing.BillingInstallmentType

#Region "Support"
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            ' Undefined numeric ids are kept as raw enum values, and DBNull throws
            ' InvalidCastException.
            BillingInstallmentTypeId = CType(dr("billinginstallmenttype_id"), Diamond.Common.Enums.Billing.BillingInstallmentType)
        End Sub
#End Region
        Public Property BillingInstallmentTypeId() As Diamond.Common.Enums.Billing.BillingInstallmentType
            Get
                Return m_BillingInstallmentTypeId
            End Get

            Set(ByVal value As Diamond.Common.Enums.Billing.BillingInstallmentType)
                m_BillingInstallmentTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
