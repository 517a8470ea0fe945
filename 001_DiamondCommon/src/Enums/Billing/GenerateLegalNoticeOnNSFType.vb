' Gives the Byte choice for a legal notice on NSF: 0 none, 1 ignoring the carry date, 2 taking it
' into account.
Imports System.Runtime.Serialization

Namespace Enums.Billing
    <Serializable()>
    <DataContractAttribute(Name:="GenerateLegalNoticeOnNSFType")>
    Public Enum GenerateLegalNoticeOnNSFType As Byte
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> GenerateLegalOnNSFDisregardCarryDate = 1
        <EnumMember(Value:="2")> GenerateLegalOnNSFConsiderCarryDate = 2
    End Enum
End Namespace
