' Defines one companion policy number search field; the data contract carries it as "1", and the
' Description attribute supplies its display text.
Namespace Enums.PolicySearch
    <Serializable()> <Runtime.Serialization.DataContract(Name:="CompanionPolicyNumberSearchField")>
    Public Enum CompanionPolicyNumberSearchField

        <ComponentModel.Description("Companion Policy Number")>
        <Runtime.Serialization.EnumMember(Value:="1")>
        CompanionPolicyNumber = 1

    End Enum
End Namespace
