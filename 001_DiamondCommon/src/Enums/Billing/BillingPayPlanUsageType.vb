' Gives pay plan usage on a Byte, with None as 0, the value an uninitialized field holds; the
' other three mean new business, renewal, or both.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    <Serializable()>
    <System.Runtime.Serialization.DataContractAttribute(Name:="BillingPayPlanUsageType")>
    Public Enum BillingPayPlanUsageType As Byte
        <EnumMember(Value:="0")>
        None = 0
        <EnumMember(Value:="1")>
        NewBusinessAndRenewal = 1
        <EnumMember(Value:="2")>
        NewBusiness = 2
        <EnumMember(Value:="3")>
        Renewal = 3
    End Enum

End Namespace
