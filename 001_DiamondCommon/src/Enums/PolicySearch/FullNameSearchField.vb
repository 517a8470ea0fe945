' Lists the name and option fields of a full-name policy search. Each member serializes as the
' string of its own number.
Namespace Enums.PolicySearch
    <Serializable()> <Runtime.Serialization.DataContract(Name:="FullNameSearchField")>
    Public Enum FullNameSearchField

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
        ''' Name has the same number and description as DoingBusinessAsSearchField.Name, but the
        ''' types are distinct and need an explicit conversion.
        ''' </summary>
        <ComponentModel.Description("Name")>
        <Runtime.Serialization.EnumMember(Value:="4")>
        Name = 4

    End Enum
End Namespace
