' Lists the actions that can be requested on a policy, numbered from Submit = 1 with each later
' member one higher, up to CopyQuote at 12. No member has the value 0, so an unset PolicyAction
' field holds a value with no name, which the data contract serializer will not write.
Namespace Enums
    <Serializable()>
    <Runtime.Serialization.DataContract(Name:="PolicyAction")>
    Public Enum PolicyAction
        <Runtime.Serialization.EnumMember(Value:="1")> Submit = 1
        <Runtime.Serialization.EnumMember(Value:="2")> Save
        <Runtime.Serialization.EnumMember(Value:="3")> Rate
        <Runtime.Serialization.EnumMember(Value:="4")> Issue
        <Runtime.Serialization.EnumMember(Value:="5")> Promote
        <Runtime.Serialization.EnumMember(Value:="6")> Demote
        <Runtime.Serialization.EnumMember(Value:="7")> Load
        <Runtime.Serialization.EnumMember(Value:="8")> Change
        <Runtime.Serialization.EnumMember(Value:="9")> Add
        <Runtime.Serialization.EnumMember(Value:="10")> Delete
        <Runtime.Serialization.EnumMember(Value:="11")> WorkflowSaveData
        <Runtime.Serialization.EnumMember(Value:="12")> CopyQuote
    End Enum
End Namespace
