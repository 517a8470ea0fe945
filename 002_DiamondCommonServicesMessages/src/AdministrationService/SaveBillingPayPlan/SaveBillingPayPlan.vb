' Defines the messages for saving a billing pay plan: the request carries a PayPlanDetailData
' object, and the response reports the outcome in OnSuccessfull.
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace AdministrationService.SaveBillingPayPlan
    <DataContract()> _
        Public Class RequestData : Inherits RequestDataBase
        <DataMember(Name:="BillingPayPlan", EmitDefaultValue:=False)> _
            Private m_BillingPayPlan As PayPlanDetailData
        ''' <summary>
        ''' The getter recreates the PayPlanDetailData whenever the field is Nothing. This matters
        ''' after deserialization, where the constructor below does not run, so a request without a
        ''' BillingPayPlan element still yields an empty object on first read rather than Nothing.
        ''' </summary>
        Public Property BillingPayPlan() As PayPlanDetailData
            Get
                If (m_BillingPayPlan Is Nothing) Then m_BillingPayPlan = _
                New PayPlanDetailData
                Return m_BillingPayPlan
            End Get
            Set(ByVal value As PayPlanDetailData)
                m_BillingPayPlan = value
            End Set
        End Property
        ''' <summary>
        ''' The constructor covers the sending side, so a new request writes a BillingPayPlan
        ''' element unless a caller sets it to Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            m_BillingPayPlan = New PayPlanDetailData
        End Sub
    End Class
    <DataContract()> _
      Public Class ResponseData : Inherits ResponseDataBase
        ''' <summary>
        ''' A False value is omitted and read back as False.
        ''' </summary>
        <DataMember(Name:="OnSuccessfull", EmitDefaultValue:=False)> _
            Private m_OnSuccessfull As Boolean
        Public Property OnSuccessfull() As Boolean
            Get
                Return m_OnSuccessfull
            End Get
            Set(ByVal value As Boolean)
                m_OnSuccessfull = value
            End Set
        End Property
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveBillingPayPlan.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveBillingPayPlan.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
