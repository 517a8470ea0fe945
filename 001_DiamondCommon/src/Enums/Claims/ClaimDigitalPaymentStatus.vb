' Tracks digital payment states, numbered 0 to 5 in sequence.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims

    <DataContract(Name:="ClaimDigitalPaymentStatus")>
    <Serializable()>
    Public Enum ClaimDigitalPaymentStatus
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> NotSent = 1
        <EnumMember(Value:="2")> Sent = 2
        <EnumMember(Value:="3")> TimedOut = 3
        <EnumMember(Value:="4")> Issued = 4
        <EnumMember(Value:="5")> Voided = 5
        ''' <summary>
        ''' This member breaks the sequence at 24 and serializes as "24", so the values 6 to 23
        ''' belong to no member.
        ''' </summary>
        <EnumMember(Value:="24")> PaymentIssued = 24
    End Enum

End Namespace
