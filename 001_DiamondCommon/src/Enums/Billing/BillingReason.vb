' Gives reasons attached to billing entries as Integer codes. Values run 0 to 7, then jump to 42
' through 47, so 8 to 41 are not used by this enum, and a new member must not reuse a taken
' number.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    <Serializable()>
    <System.Runtime.Serialization.DataContractAttribute(Name:="BillingReason")>
    Public Enum BillingReason As Integer
        <EnumMember(Value:="0")>
        None = 0
        <EnumMember(Value:="2")>
        Administrative = 2
        <EnumMember(Value:="7")>
        AutoWaiveCreditBal = 7
        ''' <summary>
        ''' The AutoWaive members are listed by name, not value; their codes are 4 through 7.
        ''' </summary>
        <EnumMember(Value:="5")>
        AutoWaiveMChg = 5
        <EnumMember(Value:="6")>
        AutoWaivePrem = 6
        <EnumMember(Value:="4")>
        AutoWaiveSChg = 4
        <EnumMember(Value:="3")>
        ForceManualRefund = 3
        <EnumMember(Value:="1")>
        Nonpay = 1
        <EnumMember(Value:="42")>
        UnclaimedProperty = 42
        <EnumMember(Value:="43")>
        ConversionPayments = 43
        <EnumMember(Value:="44")>
        WaiveMinimumEndtPremium = 44
        <EnumMember(Value:="45")>
        RemovedDueToCancellation = 45
        <EnumMember(Value:="46")>
        ReappliedAtReinstatement = 46
        <EnumMember(Value:="47")>
        PolicyPaidInFull = 47
    End Enum

End Namespace
