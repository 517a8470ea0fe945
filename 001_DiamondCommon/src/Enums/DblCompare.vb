' Names the three outcomes of comparing two numbers: LessThan 0, EqualTo 1 and GreaterThan 2. An
' unset field therefore reads as LessThan.
Namespace Enums

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(DblCompare))>
    Public Enum DblCompare
        <Runtime.Serialization.EnumMember(Value:="0")>
        LessThan = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        EqualTo = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        GreaterThan = 2
    End Enum
End Namespace
