Namespace Enums

    ''' <summary>
    ''' The values are stored as Short, and CInt only widens them for the EnumMember text. An unset
    ''' field holds BarnBuilding, because BarnBuilding is 0.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(FarmBarnBuildingCategory))>
    Public Enum FarmBarnBuildingCategory As Short

        <Runtime.Serialization.EnumMember(Value:=CInt(FarmBarnBuildingCategory.BarnBuilding))>
        BarnBuilding = 0

        <Runtime.Serialization.EnumMember(Value:=CInt(FarmBarnBuildingCategory.Dwelling))>
        Dwelling = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(FarmBarnBuildingCategory.ScheduledStructures))>
        ScheduledStructures = 2

        <Runtime.Serialization.EnumMember(Value:=CInt(FarmBarnBuildingCategory.UnscheduledStructures))>
        UnscheduledStructures = 3

    End Enum

End Namespace
