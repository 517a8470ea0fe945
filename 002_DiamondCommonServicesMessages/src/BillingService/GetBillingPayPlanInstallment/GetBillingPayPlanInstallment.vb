' Defines the messages for fetching the installments of one billing pay plan. RequestData takes
' the pay plan id. ResponseData returns a list of PayPlanInstallment records. Request and Response
' bind these payloads to their wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing

Namespace BillingService.GetBillingPayPlanInstallment
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)> Private m_BillingPayPlanId As Integer
        Public Property BillingPayPlanId() As Integer
            Get
                Return m_BillingPayPlanId
            End Get
            Set(ByVal value As Integer)
                m_BillingPayPlanId = value
            End Set
        End Property
    End Class

    <DataContract(), _
     KnownType(GetType(PayPlanInstallment))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Unlike most lists in these messages, this one has a setter. A caller can swap in another
        ''' collection, or Nothing, in which case the member is omitted from the message.
        ''' </summary>
        <DataMember(Name:="PayPlanInstallments", EmitDefaultValue:=False)> Private m_PayPlanInstallments As New Objects.InsCollection(Of PayPlanInstallment)
        Public Property PayPlanInstallments() As Objects.InsCollection(Of PayPlanInstallment)
            Get
                Return m_PayPlanInstallments
            End Get
            Set(ByVal value As Objects.InsCollection(Of PayPlanInstallment))
                m_PayPlanInstallments = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="GetBillingPayPlanInstallment.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetBillingPayPlanInstallment.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
