' Lists the current and legacy policy number fields for a policy search, plus the exclusion,
' ordering and partial-match options. The options come after the two number fields here, so their
' numbers differ from the sibling enums.
Namespace Enums.PolicySearch
    <Serializable()> <Runtime.Serialization.DataContract(Name:="PolicyNumberSearchField")>
    Public Enum PolicyNumberSearchField

        <ComponentModel.Description("Exclude Cancelled Policies")>
        <Runtime.Serialization.EnumMember(Value:="1")>
        ExcludeCancelledPolicies = 1

        <ComponentModel.Description("Exclude Quotes")>
        <Runtime.Serialization.EnumMember(Value:="2")>
        ExcludeQuotes = 2

        <ComponentModel.Description("Policy Number")>
        <Runtime.Serialization.EnumMember(Value:="3")>
        PolicyNumber = 3

        ''' <summary>
        ''' LegacyPolicyNumber is a separate value from PolicyNumber, so a search can name either
        ''' field on its own.
        ''' </summary>
        <ComponentModel.Description("Legacy Policy Number")>
        <Runtime.Serialization.EnumMember(Value:="4")>
        LegacyPolicyNumber = 4

        <ComponentModel.Description("Show Recent Policies First")>
        <Runtime.Serialization.EnumMember(Value:="5")>
        ShowRecentPoliciesFirst = 5

        ''' <summary>
        ''' PartialMatch is 6 here, against 3 in the name searches and 4 in LoanNumberSearchField;
        ''' its serialized text is "6".
        ''' </summary>
        <ComponentModel.Description("Partial Match")>
        <Runtime.Serialization.EnumMember(Value:="6")>
        PartialMatch = 6

    End Enum
End Namespace
