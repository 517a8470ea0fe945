' Declares bit flags visible only inside this assembly. Each member is a distinct power of two, so
' members combine with Or and are tested with And or HasFlag; for example, IsChanged Or ShouldSave
' is 5. Zero, meaning no flags set, has no named member.
Namespace Enums

    <Serializable>
    <Flags>
    <Runtime.Serialization.DataContract(Name:=NameOf(InsObjectFlags))>
    Friend Enum InsObjectFlags

        <Runtime.Serialization.EnumMember(Value:="1")>
        IsChanged = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        ShouldLoad = 2

        <Runtime.Serialization.EnumMember(Value:="4")>
        ShouldSave = 4

        <Runtime.Serialization.EnumMember(Value:="8")>
        SupportTransaction = 8
        <Runtime.Serialization.EnumMember(Value:="16")>
        ShouldSaveDetermined = 16

    End Enum

End Namespace
