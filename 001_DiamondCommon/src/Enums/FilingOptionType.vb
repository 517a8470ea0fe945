' Backed by Byte, so values are limited to 0 to 255. NA is 0 and is what an unset field holds.
Namespace Enums

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(FilingOptionType))>
    Public Enum FilingOptionType As Byte

        <Runtime.Serialization.EnumMember(Value:="0")>
        NA = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        Term = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        OpenEnded = 2

    End Enum

End Namespace
