' Lists the name, partial-match and exclusion options for a doing-business-as policy search. Each
' member's EnumMember string equals its number, so the serialized and stored forms both identify
' it.
Namespace Enums.PolicySearch
    <Serializable()> <Runtime.Serialization.DataContract(Name:="DoingBusinessAsSearchField")>
    Public Enum DoingBusinessAsSearchField

        <ComponentModel.Description("Exclude Cancelled Policies")>
        <Runtime.Serialization.EnumMember(Value:="1")>
        ExcludeCancelledPolicies = 1

        <ComponentModel.Description("Exclude Quotes")>
        <Runtime.Serialization.EnumMember(Value:="2")>
        ExcludeQuotes = 2

        ''' <summary>
        ''' These are single values, not bit flags: PartialMatch 3 equals ExcludeCancelledPolicies
        ''' Or ExcludeQuotes, so OR-combining members would read back as PartialMatch.
        ''' </summary>
        <ComponentModel.Description("Partial Match")>
        <Runtime.Serialization.EnumMember(Value:="3")>
        PartialMatch = 3

        <ComponentModel.Description("Name")>
        <Runtime.Serialization.EnumMember(Value:="4")>
        Name = 4

    End Enum
End Namespace
