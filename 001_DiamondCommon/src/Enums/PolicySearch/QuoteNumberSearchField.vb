' Lists the quote number field and its two exclusion options. The numbering follows
' PhoneNumberSearchField, so the search field itself is 3.
Namespace Enums.PolicySearch
    <Serializable()> <Runtime.Serialization.DataContract(Name:="QuoteNumberSearchField")>
    Public Enum QuoteNumberSearchField

        <ComponentModel.Description("Exclude Cancelled Policies")>
        <Runtime.Serialization.EnumMember(Value:="1")>
        ExcludeCancelledPolicies = 1

        <ComponentModel.Description("Exclude Quotes")>
        <Runtime.Serialization.EnumMember(Value:="2")>
        ExcludeQuotes = 2

        <ComponentModel.Description("Quote Number")>
        <Runtime.Serialization.EnumMember(Value:="3")>
        QuoteNumber = 3

    End Enum
End Namespace
