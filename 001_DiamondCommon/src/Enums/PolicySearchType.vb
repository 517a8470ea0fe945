' Lists the ways a policy search can be keyed. Each member carries a serialized value in
' EnumMember and display text in Description. Under DataContract serialization the EnumMember
' text, not the member name, is what gets written, so each numeric string is kept equal to its
' assigned number.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums

    <Serializable()>
    <DataContract(Name:="PolicySearchType")>
    Public Enum PolicySearchType
        <EnumMember(Value:="0")>
        <Description("Not Assigned")>
        NotAssigned = 0

        <EnumMember(Value:="1")>
        <Description("By Additional PolicyHolder")>
        ByAdditionalPolicyHolder = 1

        <EnumMember(Value:="2")>
        <Description("By Address")>
        ByAddress = 2

        <EnumMember(Value:="3")>
        <Description("By Doing Business As")>
        ByDoingBusinessAs = 3

        <EnumMember(Value:="4")>
        <Description("By Full Name")>
        ByFullName = 4

        <EnumMember(Value:="5")>
        <Description("By Name")>
        ByName = 5

        <EnumMember(Value:="6")>
        <Description("By Phone Number")>
        ByPhoneNumber = 6

        <EnumMember(Value:="7")>
        <Description("By Policy Number")>
        ByPolicyNumber = 7

        <EnumMember(Value:="8")>
        <Description("By Quote Number")>
        ByQuoteNumber = 8

        <EnumMember(Value:="9")>
        <Description("By Manually Created Client Identifier")>
        ByManuallyCreatedClientIdentifier = 9

        <EnumMember(Value:="10")>
        <Description("By Companion Policy Number")>
        ByCompanionPolicyNumber = 10

        ''' <summary>
        ''' Numbering jumps from 10 to 16 here, then to 26 and 255. These values are set explicitly,
        ''' so 11 through 15 have no member, and casting one of them gives an unnamed value.
        ''' </summary>
        <EnumMember(Value:="16")>
        <Description("By Loan Number")>
        ByLoanNumber = 16

        <EnumMember(Value:="26")>
        <Description("By Email Address")>
        ByEmailAddress = 26

        <EnumMember(Value:="255")>
        <Description("By Tail Number")>
        ByTailNumber = 255

    End Enum
End Namespace
