' Lists the email address and option fields of a policy search. The EnumMember strings match the
' numbers, so data-contract text and stored integers decode the same way.
Namespace Enums.PolicySearch
    <Serializable()> <Runtime.Serialization.DataContract(Name:="EmailAddressSearchField")>
    Public Enum EmailAddressSearchField

        <ComponentModel.Description("Exclude Cancelled Policies")>
        <Runtime.Serialization.EnumMember(Value:="1")>
        ExcludeCancelledPolicies = 1

        <ComponentModel.Description("Exclude Quotes")>
        <Runtime.Serialization.EnumMember(Value:="2")>
        ExcludeQuotes = 2

        <ComponentModel.Description("Partial Match")>
        <Runtime.Serialization.EnumMember(Value:="3")>
        PartialMatch = 3

        ''' <summary>
        ''' Keep the string "4" and the number 4 equal, or serialized and integer forms of
        ''' EmailAddress would stop agreeing.
        ''' </summary>
        <ComponentModel.Description("Email Address")>
        <Runtime.Serialization.EnumMember(Value:="4")>
        EmailAddress = 4

    End Enum
End Namespace
