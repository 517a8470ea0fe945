' Codes run from 0 to 6 without gaps: None is 0 and is what an unset field holds, and Min through
' Exhibit take 1 to 6. CType on any integer above 6 still succeeds but gives a value with no
' member.
Namespace Enums

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(InlandMarineCoverageTypeId))>
    Public Enum InlandMarineCoverageTypeId

        <Runtime.Serialization.EnumMember(Value:="0")>
        None = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        Min = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        Other = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        GeneralFloater = 3

        <Runtime.Serialization.EnumMember(Value:="4")>
        Farm = 4

        <Runtime.Serialization.EnumMember(Value:="5")>
        PersonalArticles = 5

        <Runtime.Serialization.EnumMember(Value:="6")>
        Exhibit = 6

    End Enum

End Namespace
