' Names the categories a scheduled item can be filed under, such as animals, vehicles, pools and
' farm equipment. No member has an explicit number, so each value is its position counted from
' NotAssigned at 0. DataContract writes the EnumMember string, which must stay equal to that
' position.
Imports System.Runtime.Serialization

Namespace Enums
    <Serializable()>
    <DataContract(Name:="ScheduledItemCategory")>
    Public Enum ScheduledItemCategory
        <EnumMember(Value:="0")>
        NotAssigned

        <EnumMember(Value:="1")>
        Animals

        <EnumMember(Value:="2")>
        Coverage

        <EnumMember(Value:="3")>
        CoverageY

        <EnumMember(Value:="4")>
        IrrigationACV

        <EnumMember(Value:="5")>
        IrrigationRC

        <EnumMember(Value:="6")>
        LossHistory

        <EnumMember(Value:="7")>
        MajorRenovations

        <EnumMember(Value:="8")>
        PropertyConditions

        <EnumMember(Value:="9")>
        SomethingZ

        <EnumMember(Value:="10")>
        SpecialEquipment

        <EnumMember(Value:="11")>
        SwimmingPools

        <EnumMember(Value:="12")>
        Unassigned

        <EnumMember(Value:="13")>
        Vehicle

        <EnumMember(Value:="14")>
        VehicleCustomEquipment

        <EnumMember(Value:="15")>
        VehicleElectronicEquipment

        <EnumMember(Value:="16")>
        VehicleX

        <EnumMember(Value:="17")>
        Woodburners

        ''' <summary>
        ''' Declared on one line but numbered like the rest: it is 18 only because eighteen members
        ''' come before it.
        ''' </summary>
        <EnumMember(Value:="18")> FarmMachineryOpenPerils

        ''' <summary>
        ''' Every member from here down to Livestock at 28 gets its number by position. Inserting or
        ''' removing a member above would shift all later values away from their EnumMember strings.
        ''' </summary>
        <EnumMember(Value:="19")>
        Blank

        <EnumMember(Value:="20")>
        Test1

        <EnumMember(Value:="21")>
        Test2

        <EnumMember(Value:="22")>
        Test3

        <EnumMember(Value:="23")>
        SREA

        <EnumMember(Value:="24")>
        SREB

        <EnumMember(Value:="25")>
        Location

        <EnumMember(Value:="26")>
        InlandMarine

        <EnumMember(Value:="27")>
        CottonPickerHarvester

        <EnumMember(Value:="28")>
        Livestock
    End Enum
End Namespace
