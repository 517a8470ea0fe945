' Carries the inputs for applying an agency bill payment: a collection of AgencyBillCommission
' records, a collection of AgencyBillCommissionPaymentLink records and the
' AgencyBillCommissionPayment itself. The three are set independently, and nothing here checks
' that the links match the records or the payment.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.AgencyBill
Imports Diamond.Common.Objects.Commission

Namespace CommissionService.ApplyAgencyBillPayment
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' Neither collection is created up front, so each stays Nothing until assigned. A Nothing
        ''' collection is omitted from the message, while an empty one is written.
        ''' </summary>
        <DataMember(Name:="AgencyBillData", EmitDefaultValue:=False)> _
        Private m_AgencyBillData As InsCollection(Of AgencyBillCommission)
        Public Property AgencyBillData() As InsCollection(Of AgencyBillCommission)
            Get
                Return m_AgencyBillData
            End Get
            Set(ByVal Value As InsCollection(Of AgencyBillCommission))
                m_AgencyBillData = Value
            End Set
        End Property

        <DataMember(Name:="PaymentLinks", EmitDefaultValue:=False)> _
        Private m_PaymentLinks As InsCollection(Of AgencyBillCommissionPaymentLink)
        Public Property PaymentLinks() As InsCollection(Of AgencyBillCommissionPaymentLink)
            Get
                Return m_PaymentLinks
            End Get
            Set(ByVal Value As InsCollection(Of AgencyBillCommissionPaymentLink))
                m_PaymentLinks = Value
            End Set
        End Property

        <DataMember(Name:="Payment", EmitDefaultValue:=False)> _
        Private m_Payment As AgencyBillCommissionPayment
        Public Property Payment() As AgencyBillCommissionPayment
            Get
                Return m_Payment
            End Get
            Set(ByVal Value As AgencyBillCommissionPayment)
                m_Payment = Value
            End Set
        End Property

#End Region
    End Class
End Namespace
