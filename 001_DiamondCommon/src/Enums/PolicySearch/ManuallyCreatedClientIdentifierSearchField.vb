' Defines the single identifier field for manually created client lookups, serialized as "1".
Namespace Enums.PolicySearch
    <Serializable()> <Runtime.Serialization.DataContract(Name:="ManuallyCreatedClientIdentifierSearchField")>
    Public Enum ManuallyCreatedClientIdentifierSearchField

        <ComponentModel.Description("Identifier")>
        <Runtime.Serialization.EnumMember(Value:="1")>
        Identifier = 1

    End Enum
End Namespace
