' Holds status codes for a process log. Undetermined is 0 and so is the default, followed by
' Running, Completed and Failed at 1 to 3.
Namespace Enums

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(GenericProcessLogStatusType))>
    Public Enum GenericProcessLogStatusType

        <Runtime.Serialization.EnumMember(Value:="0")>
        Undetermined = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        Running = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        Completed = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        Failed = 3

    End Enum

End Namespace
