' Lists the loan number field and its options for a policy search. The numbering starts with the
' loan number itself rather than with the exclusion options.
Namespace Enums.PolicySearch
    <Serializable()> <Runtime.Serialization.DataContract(Name:="LoanNumberSearchField")>
    Public Enum LoanNumberSearchField

        <ComponentModel.Description("Loan Number")>
        <Runtime.Serialization.EnumMember(Value:="1")>
        LoanNumber = 1

        ''' <summary>
        ''' 2 means ExcludeCancelledPolicies here but ExcludeQuotes in PolicyNumberSearchField, so
        ''' convert between these enums by member name, never by integer.
        ''' </summary>
        <ComponentModel.Description("Exclude Cancelled Policies")>
        <Runtime.Serialization.EnumMember(Value:="2")>
        ExcludeCancelledPolicies = 2

        <ComponentModel.Description("Show Recent Policies First")>
        <Runtime.Serialization.EnumMember(Value:="3")>
        ShowRecentPoliciesFirst = 3

        <ComponentModel.Description("Partial Match")>
        <Runtime.Serialization.EnumMember(Value:="4")>
        PartialMatch = 4

    End Enum
End Namespace
