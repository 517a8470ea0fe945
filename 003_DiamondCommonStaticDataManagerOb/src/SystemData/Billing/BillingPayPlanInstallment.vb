' Holds one installment of a billing pay plan: its plan id, installment number, share of total
' premium, two intervals and two service charges. The LoadObjectSpecificFromDataRow override reads
' these from a DataRow. Unlike most classes here, it derives from GenericSystemObject, and its
' DataRowView constructor gives the view itself to the base rather than the view's Row.
Imports System.Runtime.Serialization

Namespace SystemData.Billing

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class BillingPayPlanInstallment
        Inherits GenericSystemObject

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#Region "Properties"
        ''' <summary>
        ''' These fields are Protected rather than Private, so a derived class can write them
        ''' directly without going through the properties. Each DataMember Name is the serialized
        ''' element name.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanId")> Protected m_BillingPayPlanId As Integer
        <DataMember(Name:="BillingPayPlanInstallmentNumber")> Protected m_BillingPayPlanInstallmentNumber As Integer
        ''' <summary>
        ''' Decimal holds the percentage exactly, and no scale is applied here. Whatever the
        ''' percent_of_total_prem column holds, such as 25 or 0.25, is returned unchanged.
        ''' </summary>
        <DataMember(Name:="PercentOfTotalPremium")> Protected m_PercentOfTotalPremium As Decimal
        <DataMember(Name:="InstallmentInterval")> Protected m_InstallmentInterval As Integer
        <DataMember(Name:="ProratedInterval")> Protected m_ProratedInterval As Integer
        <DataMember(Name:="ServiceChargeAmount")> Protected m_ServiceChargeAmount As Decimal
        <DataMember(Name:="AccountServiceChargeAmount")> Protected m_AccountServiceChargeAmount As Decimal

#Region "Construction"
#End Region

#Region "Support"
        ''' <summary>
        ''' Reads seven columns, and each must exist and be non-null, because CInt and CDec throw
        ''' InvalidCastException on DBNull. The order of the assignments does not matter, since each
        ''' property setter only stores its value.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            BillingPayPlanId = CInt(dr("billingpayplan_id"))
            ' CInt rounds a fractional value to the nearest even integer, so a stored 2.5 becomes
            ' 2 and 3.5 becomes 4.
            BillingPayPlanInstallmentNumber = CInt(dr("billingpayplaninstallment_num"))
            PercentOfTotalPremium = CDec(dr("percent_of_total_prem"))
            InstallmentInterval = CInt(dr("installmentinterval"))
            ProratedInterval = CInt(dr("proratedinterval"))
            ' Both service charge columns go through CDec, so amounts keep their decimal places:
            ' 3.50 stays 3.50.
            ServiceChargeAmount = CDec(dr("servicechargeamount"))
            AccountServiceChargeAmount = CDec(dr("accountservicechargeamount"))

        End Sub
#End Region

        Public Property BillingPayPlanId() As Integer
            Get
                Return m_BillingPayPlanId
            End Get
            Set(ByVal value As Integer)
                m_BillingPayPlanId = value
            End Set
        End Property

        Public Property BillingPayPlanInstallmentNumber() As Integer
            Get
                Return m_BillingPayPlanInstallmentNumber
            End Get
            Set(ByVal value As Integer)
                m_BillingPayPlanInstallmentNumber = value
            End Set
        End Property

        Public Property PercentOfTotalPremium() As Decimal
            Get
                Return m_PercentOfTotalPremium
            End Get
            Set(ByVal value As Decimal)
                m_PercentOfTotalPremium = value
            End Set
        End Property

        Public Property InstallmentInterval() As Integer
            Get
                Return m_InstallmentInterval
            End Get
            Set(ByVal value As Integer)
                m_InstallmentInterval = value
            End Set
        End Property

        Public Property ProratedInterval() As Integer
            Get
                Return m_ProratedInterval
            End Get
            Set(ByVal value As Integer)
                m_ProratedInterval = value
            End Set
        End Property

        Public Property ServiceChargeAmount() As Decimal
            Get
                Return m_ServiceChargeAmount
            End Get
            Set(ByVal value As Decimal)
                m_ServiceChargeAmount = value
            End Set
        End Property

        Public Property AccountServiceChargeAmount() As Decimal
            Get
                Return m_AccountServiceChargeAmount
            End Get
            Set(ByVal value As Decimal)
                m_AccountServiceChargeAmount = value
            End Set
        End Property

#End Region

    End Class

End Namespace
