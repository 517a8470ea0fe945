' Defines the messages that load one pay plan renewal group by id. The request sends the id and
' the response returns the group object, or leaves it out when it is Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing

Namespace BillingService.LoadBillingPayPlanRenewalGroup
    ''' <summary>
    ''' KnownType for BillingPayPlanRenewalGroup sits on the request type. The response field below
    ''' is declared with that type, so the response contract includes it directly.
    ''' </summary>
    <DataContract(), KnownType(GetType(BillingPayPlanRenewalGroup))> _
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' An id of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanRenewalGroupId", EmitDefaultValue:=False)> _
        Private m_BillingPayPlanRenewalGroupId As Integer

        Public Property BillingPayPlanRenewalGroupId() As Integer
            Get
                Return m_BillingPayPlanRenewalGroupId
            End Get
            Set(ByVal Value As Integer)
                m_BillingPayPlanRenewalGroupId = Value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Omitted when Nothing, so a missing group in the response arrives as Nothing and callers
        ''' must check for that before use.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanRenewalGroup", EmitDefaultValue:=False)> _
            Private m_BillingPayPlanRenewalGroup As BillingPayPlanRenewalGroup

        Public Property BillingPayPlanRenewalGroup() As BillingPayPlanRenewalGroup
            Get
                Return m_BillingPayPlanRenewalGroup
            End Get
            Set(ByVal Value As BillingPayPlanRenewalGroup)
                m_BillingPayPlanRenewalGroup = Value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadBillingPayPlanRenewalGroup.Request")> _
        Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadBillingPayPlanRenewalGroup.Response")> _
        Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
