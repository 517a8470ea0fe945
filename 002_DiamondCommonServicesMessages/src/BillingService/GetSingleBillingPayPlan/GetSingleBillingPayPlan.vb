' Defines the messages for fetching one billing pay plan by id. RequestData takes the pay plan id.
' ResponseData returns a single PayPlanDetailData object with no separate success flag. Request
' and Response bind these payloads to their wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing

Namespace BillingService.GetSingleBillingPayPlan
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
     KnownType(GetType(PayPlanDetailData))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Created with the response and read-only, so the service fills this one object in place.
        ''' Because it is never Nothing on the sender, it is always written.
        ''' </summary>
        <DataMember(Name:="PayPlanDetailData", EmitDefaultValue:=False)> Private m_PayPlanDetailData As New PayPlanDetailData
        Public ReadOnly Property PayPlanDetailData() As PayPlanDetailData
            Get
                Return m_PayPlanDetailData
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="GetSingleBillingPayPlan.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetSingleBillingPayPlan.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
