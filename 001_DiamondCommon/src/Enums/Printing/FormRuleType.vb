' Two form rule kinds. No member is 0, so assign one before serializing, because the data contract
' rejects an undeclared 0.
Namespace Enums.Printing
    <Serializable()> <Runtime.Serialization.DataContract(Name:="FormRuleType")>
    Public Enum FormRuleType
        <Runtime.Serialization.EnumMember(Value:="1")>
        Attach = 1
        <Runtime.Serialization.EnumMember(Value:="2")>
        Suppress = 2
    End Enum
End Namespace
