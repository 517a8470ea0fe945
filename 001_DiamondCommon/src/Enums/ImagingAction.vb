' Names three actions numbered 1 to 3. No member is 0, so an unset field holds a value that has no
' name.
Namespace Enums

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(ImagingAction))>
    Public Enum ImagingAction

        <Runtime.Serialization.EnumMember(Value:="1")>
        Search = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        Import = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        PrintBC = 3

    End Enum

End Namespace
