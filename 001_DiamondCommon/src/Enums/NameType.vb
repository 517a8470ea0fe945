' Classifies a name as personal or commercial. Implicit values 0 to 2 match the EnumMember
' strings, and Unassigned is the default.
Namespace Enums

    <Serializable()> <Runtime.Serialization.DataContract(Name:="NameType")> Public Enum NameType
        <Runtime.Serialization.EnumMember(Value:="0")> Unassigned
        <Runtime.Serialization.EnumMember(Value:="1")> Personal
        <Runtime.Serialization.EnumMember(Value:="2")> Commercial
    End Enum

End Namespace
