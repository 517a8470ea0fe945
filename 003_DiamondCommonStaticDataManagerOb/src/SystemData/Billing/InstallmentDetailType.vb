' Holds one billing installment detail type lookup row: an integer detail type id plus an
' installment type id typed as the billing installment type enum. The constructors pass the row to
' GenericDescriptionSystemObject, and LoadObjectSpecificFromDataRow reads both columns.
Imports System.Runtime.Serialization

Namespace SystemData.Billing

#Region "Support"
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InstallmentDetailType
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
        <DataMember(Name:="BillingInstallmentDetailTypeId")> Private m_BillingInstallmentDetailTypeId As Integer
        ''' <summary>
        ''' Uses the same billinginstallmenttype_id column and enum as InstallmentType, so a detail
        ''' row's value can be compared directly with an InstallmentType id.
        ''' </summary>
        <DataMember(Name:="BillingInstallmentTypeId")> Private m_BillingInstallmentTypeId As Diamond.Common.Enums.Billing.BillingInstallmentType

#Region "Support"
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            ' CInt throws InvalidCastException on DBNull and rounds a fractional value half to
            ' even, so 4.5 becomes 4.
            BillingInstallmentDetailTypeId = CInt(dr("billinginstallmentdetailtype_id"))
            ' A numeric value with no named enum member is kept as a raw enum value rather than
            ' rejected.
            BillingInstallmentTypeId = CType(dr("billinginstallmenttype_id"), Diamond.Common.Enums.Billing.BillingInstallmentType)

        End Sub
#End Region
        Public Property BillingInstallmentDetailTypeId() As Integer
            Get
                Return m_BillingInstallmentDetailTypeId
            End Get
            Set(ByVal value As Integer)
                m_BillingInstallmentDetailTypeId = value
            End Set
        End Property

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
