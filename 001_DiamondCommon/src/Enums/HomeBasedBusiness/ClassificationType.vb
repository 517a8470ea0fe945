' Lists the home based business classifications, numbered from 1 with no 0 member, so an unset
' field of this type holds 0, which matches no member.
Namespace Enums.HomeBasedBusiness
''' <summary>
''' Define the Home Based Business Classification Type
''' </summary>
<Serializable()>
<Runtime.Serialization.DataContract(Name:="ClassificationType")>
Public Enum ClassificationType
    <Runtime.Serialization.EnumMember(Value:="1")>
    Office = 1

    <Runtime.Serialization.EnumMember(Value:="2")>
    Service = 2

    <Runtime.Serialization.EnumMember(Value:="3")>
    Retail = 3

    <Runtime.Serialization.EnumMember(Value:="4")>
    Crafts = 4

    <Runtime.Serialization.EnumMember(Value:="5")>
    Food = 5

End Enum
End Namespace
