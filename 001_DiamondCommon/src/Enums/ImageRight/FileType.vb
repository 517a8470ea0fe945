' A byte enum with only 1 and 2 defined, so its default 0 names no member.
Namespace Enums.ImageRight
<Serializable()>
<Runtime.Serialization.DataContract(Name:="ImageRight.FileType")>
Public Enum FileType As Byte

    <Runtime.Serialization.EnumMember(Value:="1")>
    AFUP = 1

    <Runtime.Serialization.EnumMember(Value:="2")>
    FUP = 2

End Enum
End Namespace
