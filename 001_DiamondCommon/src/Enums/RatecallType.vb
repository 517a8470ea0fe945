' Names rate call variants. RateCall1 is the default 0 and RateCall1_5 is 1, so the member numbers
' do not follow the digits in the names.
Imports System.Runtime.Serialization

Namespace Enums

    <Serializable()>
    <DataContract(Name:="RatecallType")>
    Public Enum RatecallType
        <EnumMember(Value:="0")>
        RateCall1

        <EnumMember(Value:="1")>
        RateCall1_5

        <EnumMember(Value:="2")>
        RateCall2

        <EnumMember(Value:="3")>
        RateCall3
    End Enum

End Namespace
