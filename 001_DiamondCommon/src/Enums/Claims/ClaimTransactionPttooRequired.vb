' Says whether a claim transaction must, may or must not carry a Pttoo value.
Imports System.Runtime.Serialization

Namespace Enums.Claims
    <Serializable(), DataContract(Name:="ClaimTransactionPttooRequired")>
    Public Enum ClaimTransactionPttooRequired
        ''' <summary>
        ''' Same 0/1/2 layout as ClaimTransactionPayeeRequired, with Allowed numerically above
        ''' Required.
        ''' </summary>
        <EnumMember(Value:="0")>
        NotAllowed = 0
        <EnumMember(Value:="1")>
        Required = 1
        <EnumMember(Value:="2")>
        Allowed = 2
    End Enum
End Namespace
