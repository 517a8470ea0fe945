Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Salvage

    ''' <summary>
    ''' Represents the current points under IAA Impact Point Type
    ''' </summary>

    <Serializable(), DataContract(Name:="IAAImpactPointType")>
    Public Enum IAAImpactPointType
        ''' <summary>
        ''' Represents NA An inspection is not done on a vehicle.
        ''' </summary>
        <Description("NA"), EnumMember(Value:="0")>
        NA = 0

        ''' <summary>
        '''Represents All damaged in one area, such as a roof damaged in a tornado or a rear end low-speed impact.
        '''</summary>
        <Description("All Over"), EnumMember(Value:="1")>
        AllOver = 1

        ''' <summary>
        ''' Represents Vehicles that has been exposed to hazardous materials such as nuclear or toxic chemicals
        ''' </summary>
        <Description("Biohazard"), EnumMember(Value:="2")>
        Biohazard = 2

        ''' <summary>
        ''' Represents Impact is to both Front and Rear regions.
        ''' </summary>
        <Description("Front & Rear"), EnumMember(Value:="3")>
        FrontAndRear = 3

        ''' <summary>
        ''' Represents Impact is to both Left and Right Side. (Broadside or “T Bone”)
        ''' </summary>
        <Description("Left & Right Side"), EnumMember(Value:="4")>
        LeftAndRightSide = 4

        ''' <summary>
        ''' Represents The vehicle will be saved only by request of the State. 
        ''' </summary>
        <Description("Cash for Clunkers"), EnumMember(Value:="5")>
        CashForClunkers = 5

        ''' <summary>
        ''' Represents There is significant partial burn damage in the engine compartment and to the electrical system.
        ''' </summary>
        <Description("Engine Burn"), EnumMember(Value:="6")>
        EngineBurn = 6

        ''' <summary>
        ''' Represents There is significant damage to the engine, consistent with a spun main bearing.
        ''' </summary>
        <Description("Engine Damage"), EnumMember(Value:="7")>
        EngineDamage = 7

        ''' <summary>
        ''' Represents There is significant damage to the electrical system.
        ''' </summary>
        <Description("Electrical"), EnumMember(Value:="8")>
        Electrical = 8

        ''' <summary>
        ''' Represents Has damage to Front End.
        ''' </summary>
        <Description("Front End"), EnumMember(Value:="9")>
        FrontEnd = 9

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Flood"), EnumMember(Value:="10")>
        Flood = 10

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Frame"), EnumMember(Value:="11")>
        Frame = 11

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Fresh Water"), EnumMember(Value:="12")>
        FreshWater = 12

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Hail"), EnumMember(Value:="13")>
        Hail = 13

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Interior Burn"), EnumMember(Value:="14")>
        InteriorBurn = 14

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Left Front"), EnumMember(Value:="15")>
        LeftFront = 15

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Left Rear"), EnumMember(Value:="16")>
        LeftRear = 16

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Left Side"), EnumMember(Value:="17")>
        LeftSide = 17

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Mechanical"), EnumMember(Value:="18")>
        Mechanical = 18

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("None"), EnumMember(Value:="19")>
        None = 19

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Roof"), EnumMember(Value:="20")>
        Roof = 20

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("CAT Management Damage"), EnumMember(Value:="21")>
        CATManagementDamage = 21

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Rear"), EnumMember(Value:="22")>
        Rear = 22

        ''' <summary>
        ''' Represents TThe Salvage damage.
        ''' </summary>
        <Description("Right Front"), EnumMember(Value:="23")>
        RightFront = 23

        ''' <summary>
        ''' Represents TThe Salvage damage.
        ''' </summary>
        <Description("Rollover"), EnumMember(Value:="24")>
        Rollover = 24

        ''' <summary>
        ''' Represents TThe Salvage damage.
        ''' </summary>
        <Description("Repossession"), EnumMember(Value:="25")>
        Repossession = 25

        ''' <summary>
        ''' Represents TThe Salvage damage.
        ''' </summary>
        <Description("Right Rear"), EnumMember(Value:="26")>
        RightRear = 26

        ''' <summary>
        ''' Represents TThe Salvage damage.
        ''' </summary>
        <Description("Right Side"), EnumMember(Value:="27")>
        RightSide = 27

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Strip"), EnumMember(Value:="28")>
        Strip = 28

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Storm Damage"), EnumMember(Value:="29")>
        StormDamage = 29

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Suspension"), EnumMember(Value:="30")>
        Suspension = 30

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Salt Water"), EnumMember(Value:="31")>
        SaltWater = 31

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Total Burn"), EnumMember(Value:="32")>
        TotalBurn = 32

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Transmission Damage"), EnumMember(Value:="33")>
        TransmissionDamage = 33

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Theft"), EnumMember(Value:="34")>
        Theft = 34

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Undercarriage"), EnumMember(Value:="35")>
        Undercarriage = 35

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Unknown"), EnumMember(Value:="36")>
        Unknown = 36

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Vandalized"), EnumMember(Value:="37")>
        Vandalized = 37

        ''' <summary>
        ''' Represents the Salvage damage.
        ''' </summary>
        <Description("Exterior Burn"), EnumMember(Value:="38")>
        ExteriorBurn = 38
    End Enum

End Namespace
