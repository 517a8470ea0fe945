Namespace Enums

    ''' <summary>
    ''' Each member is a distinct power of two so that members combine with Or; for example,
    ''' IsChanged Or ShouldSave = 5. The next new flag would be 32.
    ''' </summary>
    <Serializable>
    <Flags>
    <Runtime.Serialization.DataContract(Name:=NameOf(InsObjectFlags))>
    Friend Enum InsObjectFlags

        <Runtime.Serialization.EnumMember(Value:=CInt(InsObjectFlags.IsChanged))>
        IsChanged = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(InsObjectFlags.ShouldLoad))>
        ShouldLoad = 2

        <Runtime.Serialization.EnumMember(Value:=CInt(InsObjectFlags.ShouldSave))>
        ShouldSave = 4

        <Runtime.Serialization.EnumMember(Value:=CInt(InsObjectFlags.SupportTransaction))>
        SupportTransaction = 8
        <Runtime.Serialization.EnumMember(Value:=CInt(InsObjectFlags.ShouldSaveDetermined))>
        ShouldSaveDetermined = 16

    End Enum

End Namespace
