' Lists the phone number field and its two exclusion options for a policy search. Unlike the
' name-based search enums, it has no PartialMatch member.
Namespace Enums.PolicySearch
    <Serializable()> <Runtime.Serialization.DataContract(Name:="PhoneNumberSearchField")>
    Public Enum PhoneNumberSearchField

        <ComponentModel.Description("Exclude Cancelled Policies")>
        <Runtime.Serialization.EnumMember(Value:="1")>
        ExcludeCancelledPolicies = 1

        <ComponentModel.Description("Exclude Quotes")>
        <Runtime.Serialization.EnumMember(Value:="2")>
        ExcludeQuotes = 2

        ''' <summary>
        ''' PhoneNumber takes 3, the slot that PartialMatch holds in the name-based search enums.
        ''' </summary>
        <ComponentModel.Description("Phone Number")>
        <Runtime.Serialization.EnumMember(Value:="3")>
        PhoneNumber = 3

    End Enum
End Namespace
