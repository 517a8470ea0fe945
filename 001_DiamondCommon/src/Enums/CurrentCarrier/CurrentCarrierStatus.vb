' Transmission states of a current-carrier record, 0 to 4, each serialized as its own number, with
' NA as the default.
Imports System.Runtime.Serialization

Namespace Enums.CurrentCarrier
<Serializable()> _
<DataContractAttribute(Name:="CurrentCarrierStatus")> _
Public Enum CurrentCarrierStatus As Integer

    <EnumMember(Value:="0")> NA = 0

    <EnumMember(Value:="1")> Ready = 1

    <EnumMember(Value:="2")> Transmitted = 2

    <EnumMember(Value:="3")> NotTransmitted = 3

    <EnumMember(Value:="4")> SuppressedTransmission = 4

End Enum

End Namespace
