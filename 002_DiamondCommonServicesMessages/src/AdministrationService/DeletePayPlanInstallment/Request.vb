' Defines the request for deleting one installment of a billing pay plan. RequestData identifies
' the installment by the plan id together with the installment number. Request wraps it as
' DeletePayPlanInstallment.Request.
Imports System.Runtime.Serialization

Namespace AdministrationService.DeletePayPlanInstallment

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Both keys are left out of the message when zero. The receiver then reads 0, exactly as
        ''' if the sender had set 0.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanInstallmentNum", EmitDefaultValue:=False)> _
        Private m_billingpayplaninstallmentnum As Integer

        <DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)> _
        Private m_billingpayplanid As Integer

        Public Property BillingPayPlanInstallmentNum() As Integer
            Get
                Return Me.m_billingpayplaninstallmentnum
            End Get
            Set(ByVal value As Integer)
                Me.m_billingpayplaninstallmentnum = value
            End Set
        End Property

        Public Property BillingPayPlanId() As Integer
            Get
                Return Me.m_billingpayplanid
            End Get
            Set(ByVal value As Integer)
                Me.m_billingpayplanid = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeletePayPlanInstallment.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
