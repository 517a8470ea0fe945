' Two enums name search fields, each with explicit values starting at 1 that match its EnumMember
' strings, plus a Description for display. Both give values 1 to 3 to the same exclude and
' partial-match options, then diverge, so value 4 is ApartmentOrSuiteNumber in one and Name in the
' other. Neither enum has a member at 0, so an unset field names no member.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.PolicySearch

    <Serializable()> _
    <DataContractAttribute(Name:="AddressSearchField")> _
    Public Enum AddressSearchField
        <EnumMember(Value:="1")> <Description("Exclude Cancelled Policies")> ExcludeCancelledPolicies = 1
        <EnumMember(Value:="2")> <Description("Exclude Quotes")> ExcludeQuotes = 2
        <EnumMember(Value:="3")> <Description("Partial Match")> PartialMatch = 3
        ''' <summary>
        ''' The Description joins Apartment and Suite with a backslash, while the member name joins
        ''' them with Or.
        ''' </summary>
        <EnumMember(Value:="4")> <Description("Apartment\Suite Number")> ApartmentOrSuiteNumber = 4
        <EnumMember(Value:="5")> <Description("City")> City = 5
        <EnumMember(Value:="6")> <Description("Country")> Country = 6
        <EnumMember(Value:="7")> <Description("House Number")> HouseNumber = 7
        <EnumMember(Value:="8")> <Description("Post Office Box")> PostOfficeBox = 8
        <EnumMember(Value:="9")> <Description("State")> State = 9
        <EnumMember(Value:="10")> <Description("Street")> Street = 10
        <EnumMember(Value:="11")> <Description("Zip")> Zip = 11
        <EnumMember(Value:="12")> <Description("Address Source")> AddressSource = 12
        <EnumMember(Value:="13")> <Description("County")> County = 13
    End Enum

    ''' <summary>
    ''' This enum repeats the first three options of AddressSearchField with the same values and
    ''' labels, so values 1 to 3 mean the same in both.
    ''' </summary>
    <Serializable()> _
    <DataContractAttribute(Name:="AdditionalPolicyholderSearchField")> _
    Public Enum AdditionalPolicyholderSearchField
        <EnumMember(Value:="1")> <Description("Exclude Cancelled Policies")> ExcludeCancelledPolicies = 1
        <EnumMember(Value:="2")> <Description("Exclude Quotes")> ExcludeQuotes = 2
        <EnumMember(Value:="3")> <Description("Partial Match")> PartialMatch = 3
        <EnumMember(Value:="4")> <Description("Name")> Name = 4
    End Enum

End Namespace
