' Names the unit an amount is rounded to, each with display text in Description and a matching
' EnumMember string.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Namespace Enums
    <Serializable()>
    <DataContract(Name:="RoundToType")>
    Public Enum RoundToType

        ''' <summary>
        ''' Numbering starts at 1, so the default 0 is no rounding unit. Values follow declaration
        ''' order rather than size: Dime is 2, Penny is 3 and TenPenny is 4.
        ''' </summary>
        <EnumMember(Value:="1")>
        <Description("Dollar")>
        Dollar = 1

        <EnumMember(Value:="2")>
        <Description("Dime")>
        Dime = 2

        <EnumMember(Value:="3")>
        <Description("Penny")>
        Penny = 3

        <EnumMember(Value:="4")>
        <Description("Ten Penny")>
        TenPenny = 4

        <EnumMember(Value:="5")>
        <Description("Ten Dollars")>
        TenDollars = 5
        <EnumMember(Value:="6")>
        <Description("Hundred Dollars")>
        HundredDollars = 6
        <EnumMember(Value:="7")>
        <Description("Thousand Dollars")>
        ThousandDollars = 7
    End Enum
End Namespace
