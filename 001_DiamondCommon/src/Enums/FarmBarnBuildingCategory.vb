Namespace Enums

    ''' <summary>
    ''' The values are stored as Short; each EnumMember text is the member's number. An unset
    ''' field holds BarnBuilding, because BarnBuilding is 0.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(FarmBarnBuildingCategory))>
    Public Enum FarmBarnBuildingCategory As Short

        <Runtime.Serialization.EnumMember(Value:="0")>
        BarnBuilding = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        Dwelling = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        ScheduledStructures = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        UnscheduledStructures = 3

    End Enum

End Namespace
