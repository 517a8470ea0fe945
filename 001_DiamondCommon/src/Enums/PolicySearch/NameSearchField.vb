Namespace Enums.PolicySearch
    ''' <summary>
    ''' Values 1 to 3 have the same names and numbers as in FullNameSearchField. No member is 0, so
    ''' an unset value cannot be serialized.
    ''' </summary>
    <Serializable()> <Runtime.Serialization.DataContract(Name:="NameSearchField")>
    Public Enum NameSearchField

        ''' <summary>
        ''' Each EnumMember string is the member's number written as text, so
        ''' ExcludeCancelledPolicies serializes as "1" whatever its name. The Description text is a
        ''' separate label.
        ''' </summary>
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
        ''' FirstName at 4 begins the field members, which follow the three options with no gap up
        ''' to Zip at 8.
        ''' </summary>
        <ComponentModel.Description("First Name")>
        <Runtime.Serialization.EnumMember(Value:="4")>
        FirstName = 4

        <ComponentModel.Description("Middle Name")>
        <Runtime.Serialization.EnumMember(Value:="5")>
        MiddleName = 5

        <ComponentModel.Description("Last Name")>
        <Runtime.Serialization.EnumMember(Value:="6")>
        LastName = 6

        <ComponentModel.Description("Birth Date")>
        <Runtime.Serialization.EnumMember(Value:="7")>
        BirthDate = 7

        ''' <summary>
        ''' Zip at 8 is the highest value. If a number changes, its EnumMember string must change
        ''' with it, or the serialized text will no longer match the numeric value.
        ''' </summary>
        <ComponentModel.Description("Zip")>
        <Runtime.Serialization.EnumMember(Value:="8")>
        Zip = 8

    End Enum
End Namespace
