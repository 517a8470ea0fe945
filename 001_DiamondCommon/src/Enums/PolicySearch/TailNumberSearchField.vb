Namespace Enums.PolicySearch
    ''' <summary>
    ''' Numbered exactly like LoanNumberSearchField: the searched field is 1 and the options are 2
    ''' to 4.
    ''' </summary>
    <Serializable()> <Runtime.Serialization.DataContract(Name:="TailNumberSearchField")>
    Public Enum TailNumberSearchField

        ''' <summary>
        ''' The wire form is the number as text, "1" here, so renaming TailNumber leaves what is
        ''' serialized unchanged.
        ''' </summary>
        <ComponentModel.Description("Tail Number")>
        <Runtime.Serialization.EnumMember(Value:="1")>
        TailNumber = 1

        <ComponentModel.Description("Exclude Cancelled Policies")>
        <Runtime.Serialization.EnumMember(Value:="2")>
        ExcludeCancelledPolicies = 2

        <ComponentModel.Description("Show Recent Policies First")>
        <Runtime.Serialization.EnumMember(Value:="3")>
        ShowRecentPoliciesFirst = 3

        ''' <summary>
        ''' PartialMatch is 4 here but 3 in NameSearchField, and ExcludeCancelledPolicies is 2 here
        ''' but 1 there. The same option name carries different numbers across these enums.
        ''' </summary>
        <ComponentModel.Description("Partial Match")>
        <Runtime.Serialization.EnumMember(Value:="4")>
        PartialMatch = 4

    End Enum
End Namespace
