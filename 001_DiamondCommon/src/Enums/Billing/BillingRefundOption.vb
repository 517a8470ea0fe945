' Gives refund handling choices as Integer codes, with None at 0 as the unset state and three
' options numbered 1 to 3 in declaration order.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    <Serializable()>
    <System.Runtime.Serialization.DataContractAttribute(Name:="BillingRefundOption")>
    Public Enum BillingRefundOption As Integer
        <EnumMember(Value:="0")>
        None = 0
        <EnumMember(Value:="1")>
        ProcessRefundImmediately = 1
        <EnumMember(Value:="2")>
        ProcessRefundPerCriteria = 2
        <EnumMember(Value:="3")>
        StopAutomaticRefunds = 3
    End Enum

End Namespace
