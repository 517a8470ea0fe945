Namespace Enums

    ''' <summary>
    ''' The enum is backed by Byte, so any new member must fit in 0 to 255.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(FilingOptionType))>
    Public Enum FilingOptionType As Byte

        <Runtime.Serialization.EnumMember(Value:=CInt(FilingOptionType.NA))>
        NA = 0

        <Runtime.Serialization.EnumMember(Value:=CInt(FilingOptionType.Term))>
        Term = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(FilingOptionType.OpenEnded))>
        OpenEnded = 2

    End Enum

End Namespace
