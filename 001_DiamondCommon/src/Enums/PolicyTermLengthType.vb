' Names the lengths and rating styles a policy term can have, serialized by DataContract under the
' EnumMember strings.
Imports System.Runtime.Serialization

Namespace Enums
    <Serializable()>
    <DataContract(Name:="PolicyTermLengthType")>
    Public Enum PolicyTermLengthType
        <EnumMember(Value:="0")>
        NotAssigned

        <EnumMember(Value:="1")>
        SixMonth

        <EnumMember(Value:="2")>
        TwelveMonth

        ''' <summary>
        ''' Set to 4 so that 3 is skipped. The members after it count on by one from here, giving
        ''' TwelveMonthProrate 5 through ThreeYearShortTerm 13.
        ''' </summary>
        <EnumMember(Value:="4")>
        SisMonthProrate = 4

        <EnumMember(Value:="5")>
        TwelveMonthProrate

        <EnumMember(Value:="6")>
        ThreeMonth

        <EnumMember(Value:="7")>
        OneMonth

        <EnumMember(Value:="8")>
        TwelveMonthEconomy

        <EnumMember(Value:="9")>
        TwelveMonthSaver

        <EnumMember(Value:="10")>
        ThreeYear

        <EnumMember(Value:="11")>
        OneYear

        <EnumMember(Value:="12")>
        TwelveMonthShortTerm

        <EnumMember(Value:="13")>
        ThreeYearShortTerm

        ''' <summary>
        ''' Jumps from 13 to 21. The members below continue by one each, so TwoMonthProrate ends at
        ''' 27, matching its EnumMember string.
        ''' </summary>
        <EnumMember(Value:="21")>
        SisMonthShortTerm = 21

        <EnumMember(Value:="22")>
        OneMonthEquityTerm

        <EnumMember(Value:="23")>
        ThreeMonthProrate

        <EnumMember(Value:="24")>
        SpecialEvents

        <EnumMember(Value:="25")>
        OneMonthProrate

        <EnumMember(Value:="26")>
        TwoMonth

        <EnumMember(Value:="27")>
        TwoMonthProrate

    End Enum
End Namespace
