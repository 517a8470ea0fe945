Imports System.Runtime.Serialization

Namespace Enums.Claims
    ''' <summary>
    ''' Zero, None, is the value of an unset field, so no vendor is chosen until one is set.
    ''' </summary>
    <Serializable(), DataContract(Name:="DigitalPaymentVendor")>
    Public Enum DigitalPaymentVendor
        <EnumMember(Value:="0")>
        None = 0
        <EnumMember(Value:="1")>
        ClaimsPayV3 = 1 'At time of writing 3/7/2025 DP was developing new platform for payments.  Hence the CPV1 V2 V3 denotations.
        <EnumMember(Value:="2")>
        DreamPayments = 2 'VWCs "push" to DreamPayments when claim payments are made.  You must contact DreamPayments to determine what claimants choose.
    End Enum
End Namespace
