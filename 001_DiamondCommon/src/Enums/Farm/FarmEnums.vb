' Value lists and load-order positions used by the farm line. The first group holds coverage,
' liability, fire-protection, scheduled-item, restoration, RV and watercraft, motor and territory
' choices, all with explicit numbers. The later group holds ordering enums whose members have no
' explicit numbers, so each member gets 0, 1, 2 and so on by its position, matching its serialized
' string. Reordering or inserting a member in those ordering enums changes the value of every
' member after it.
Imports System.Runtime.Serialization

Namespace Enums.Farm
    ''' <summary>
    ''' None is 0, and Type1 to Type4 map one-to-one onto 1 to 4.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="CoverageEType")>
    Public Enum CoverageEType
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> Type1 = 1
        <EnumMember(Value:="2")> Type2 = 2
        <EnumMember(Value:="3")> Type3 = 3
        <EnumMember(Value:="4")> Type4 = 4
    End Enum

    ''' <summary>
    ''' Options are numbered 1 to 8 with None at 0; the two AgGL options sit at 7 and 8, after
    ''' No_Liability_Coverage.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="LiabilityOptionID")>
    Public Enum LiabilityOptionID
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> Farm_Personal = 1
        <EnumMember(Value:="2")> Farm_Commercial = 2
        <EnumMember(Value:="3")> Personal_Liability = 3
        <EnumMember(Value:="4")> Dwelling_Premises_Liability = 4
        <EnumMember(Value:="5")> Farm_Premises_Liability = 5
        <EnumMember(Value:="6")> No_Liability_Coverage = 6
        <EnumMember(Value:="7")> AgGL_Farm_Commercial_Liability = 7
        <EnumMember(Value:="8")> AgGL_Agribusiness_Commercial_General_Liability = 8
    End Enum

    ''' <summary>
    ''' Each ClassN member equals N, from 1 to 10, so the number itself identifies the class; None
    ''' is 0.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="FireProtectionClass")>
    Public Enum FireProtectionClass
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> Class1 = 1
        <EnumMember(Value:="2")> Class2 = 2
        <EnumMember(Value:="3")> Class3 = 3
        <EnumMember(Value:="4")> Class4 = 4
        <EnumMember(Value:="5")> Class5 = 5
        <EnumMember(Value:="6")> Class6 = 6
        <EnumMember(Value:="7")> Class7 = 7
        <EnumMember(Value:="8")> Class8 = 8
        <EnumMember(Value:="9")> Class9 = 9
        <EnumMember(Value:="10")> Class10 = 10
    End Enum

    ''' <summary>
    ''' Holds only None at 0 and Unassigned at 1.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ScheduledItemsCategory")>
    Public Enum ScheduledItemsCategory
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> Unassigned = 1

    End Enum

    ''' <summary>
    ''' Sixteen scheduled-item kinds are numbered 1 to 16 in declaration order, with None at 0.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="NumScheduledItems")>
    Public Enum NumScheduledItems
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> DescribedMachinery = 1
        <EnumMember(Value:="2")> DescribedMachineryOpenPerils = 2
        <EnumMember(Value:="3")> MachineryNotDescribed = 3
        <EnumMember(Value:="4")> MachineryNotDescribedOpenPerils = 4
        <EnumMember(Value:="5")> Livestock = 5
        <EnumMember(Value:="6")> Poultry = 6
        <EnumMember(Value:="7")> HouseholdContents = 7
        <EnumMember(Value:="8")> Grain = 8
        <EnumMember(Value:="9")> HayInBarn = 9
        <EnumMember(Value:="10")> HayInTheOpen = 10
        <EnumMember(Value:="11")> FarmProductsAndSupplies = 11
        <EnumMember(Value:="12")> Computers = 12
        <EnumMember(Value:="13")> WindmillsAndWindchargers = 13
        <EnumMember(Value:="14")> Tobacco = 14
        <EnumMember(Value:="15")> IrrigationEquipment = 15
        <EnumMember(Value:="16")> RentedOrBorrowed = 16

    End Enum

    ''' <summary>
    ''' Seven limitation choices are numbered 1 to 7 in declaration order, so a member's number is
    ''' not the figure in its name; for example, MonthlyLimitation_1_3 is 1.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="NumMonthsRestoration")>
    Public Enum NumMonthsRestoration
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> MonthlyLimitation_1_3 = 1
        <EnumMember(Value:="2")> MonthlyLimitation_1_4 = 2
        <EnumMember(Value:="3")> MonthlyLimitation_1_5 = 3
        <EnumMember(Value:="4")> MonthlyLimitation_1_6 = 4
        <EnumMember(Value:="5")> MonthlyLimitation_1_7 = 5
        <EnumMember(Value:="6")> MonthlyLimitation_1_8 = 6
        <EnumMember(Value:="7")> MonthlyLimitation_1_9 = 7
    End Enum

    ''' <summary>
    ''' Eleven RV and watercraft kinds are numbered 1 to 11, plus None at 0. The brackets around
    ''' None only escape the identifier and do not change the member.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="RVWatercraftType")>
    Public Enum RVWatercraftType
        <EnumMember(Value:="0")> [None] = 0
        <EnumMember(Value:="1")> GolfCart = 1
        <EnumMember(Value:="2")> AllTerrainVehicle = 2
        <EnumMember(Value:="3")> Snowmobile = 3
        <EnumMember(Value:="4")> Sailboat = 4
        <EnumMember(Value:="5")> OtherRV = 5
        <EnumMember(Value:="6")> Motorboat = 6
        <EnumMember(Value:="7")> PersonalWatercraft = 7
        <EnumMember(Value:="8")> Trailer = 8
        <EnumMember(Value:="9")> MiscellaneousRVEquipment = 9
        <EnumMember(Value:="10")> MiscellaneousWatercraftEquipment = 10
        <EnumMember(Value:="11")> Motor = 11
    End Enum
    ''' <summary>
    ''' NA is 0, and the three motor placements take 1 to 3.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="MotorType")>
    Public Enum MotorType
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> Inboard = 1
        <EnumMember(Value:="2")> Outboard = 2
        <EnumMember(Value:="3")> InboardOutboard = 3
    End Enum

    ''' <summary>
    ''' Zones run 1 to 3. No member is 0, so an uninitialized TerritoryZone field holds a value that
    ''' has no name.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="TerritoryZone")>
    Public Enum TerritoryZone
        <EnumMember(Value:="1")> Territory_Zone1 = 1
        <EnumMember(Value:="2")> Territory_Zone2 = 2
        <EnumMember(Value:="3")> Territory_Zone3 = 3
    End Enum
    ''' <summary>
    ''' This Enum defines conversion order for each dependency that should be converted in LoadPolicyforRenewal of Farm
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="FarmLoadConvertPolicyForRenewalOrder")>
    Public Enum FarmLoadConvertPolicyForRenewalOrder
        ''' <summary>
        ''' PolicyImage is 0 and FirstEffDate is 7; each value is the member's position, so the
        ''' sequence follows declaration order.
        ''' </summary>
        <EnumMember(Value:="0")> PolicyImage
        <EnumMember(Value:="1")> Account
        <EnumMember(Value:="2")> CommFarm
        <EnumMember(Value:="3")> Location
        <EnumMember(Value:="4")> LocationCoverageLink
        <EnumMember(Value:="5")> Coverage
        <EnumMember(Value:="6")> InflationGuard
        <EnumMember(Value:="7")> FirstEffDate
    End Enum
    ''' <summary>
    ''' This Enum defines conversion order for each dependency that should be Loaded in LoadForRating of Farm
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="FarmLoadForRatingOrder")>
    Public Enum FarmLoadForRatingOrder
        ''' <summary>
        ''' The single member is 0; members added after it would take 1, 2 and so on.
        ''' </summary>
        <EnumMember(Value:="0")> RatingComments
    End Enum


    <Serializable()>
    <DataContract(Name:="SectionCoverageLoadOrder")>
    Public Enum SectionCoverageLoadOrder
        ''' <summary>
        ''' Coverage, its link and its data come first, followed by the address entries and then the
        ''' name entries, with each link placed before its target; MaxNum ends the sequence at 7.
        ''' </summary>
        <EnumMember(Value:="0")> Coverage
        <EnumMember(Value:="1")> CoverageLink
        <EnumMember(Value:="2")> Data
        <EnumMember(Value:="3")> AddressLink
        <EnumMember(Value:="4")> Address
        <EnumMember(Value:="5")> NameLink
        <EnumMember(Value:="6")> Name
        <EnumMember(Value:="7")> MaxNum
    End Enum
    ''' <summary>
    ''' This is the loading order for all children inside a Section Coverage
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="BarnBuildingLoadOrder")>
    Public Enum BarnBuildingLoadOrder
        ''' <summary>
        ''' The main coverage entries take 0 to 3, ending with Max_num, and the optional-coverage
        ''' entries repeat that pattern at 4 to 7.
        ''' </summary>
        <EnumMember(Value:="0")> Coverage
        <EnumMember(Value:="1")> CoverageLink
        <EnumMember(Value:="2")> Data
        <EnumMember(Value:="3")> Max_num
        <EnumMember(Value:="4")> OptionalCoverages
        <EnumMember(Value:="5")> OptionalCovLink
        <EnumMember(Value:="6")> OptionalCovsData
        <EnumMember(Value:="7")> OptionalCovsMaxNum
    End Enum

    <Serializable()>
    <DataContract(Name:="LossOfIncomeLoadOrder")>
    Public Enum LossOfIncomeLoadOrder
        ''' <summary>
        ''' These four positions match the first four of SectionCoverageLoadOrder: Coverage 0,
        ''' CoverageLink 1, Data 2 and MaxNum 3.
        ''' </summary>
        <EnumMember(Value:="0")> Coverage
        <EnumMember(Value:="1")> CoverageLink
        <EnumMember(Value:="2")> Data
        <EnumMember(Value:="3")> MaxNum
    End Enum
    <Serializable()>
    <DataContract(Name:="RvWatercraftLoadStaticOrder")>
    Public Enum RvWatercraftLoadStaticOrder
        ''' <summary>
        ''' RVWatercraftType and MotorType here are members at positions 3 and 4, distinct from the
        ''' enums of the same names in this namespace, so qualify them when referring to either.
        ''' </summary>
        <EnumMember(Value:="0")> CoverageCodeVersion
        <EnumMember(Value:="1")> CoverageLimits
        <EnumMember(Value:="2")> PDetailTables
        <EnumMember(Value:="3")> RVWatercraftType
        <EnumMember(Value:="4")> MotorType
    End Enum

    ''' <summary>
    '''This Enum defines the loading sequence of every child of a section coverage.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="RvWatercraftLoadOrder")>
    Public Enum RvWatercraftLoadOrder
        ''' <summary>
        ''' Unlike the section-coverage order, Data comes first at 0 and Coverage third at 2; Motors
        ''' and Trailers close the sequence at 7 and 8.
        ''' </summary>
        <EnumMember(Value:="0")> Data
        <EnumMember(Value:="1")> CoverageLink
        <EnumMember(Value:="2")> Coverage
        <EnumMember(Value:="3")> OperatorLink
        <EnumMember(Value:="4")> OtherOwnerNameLink
        <EnumMember(Value:="5")> OtherOwnerName
        <EnumMember(Value:="6")> MaxNums
        <EnumMember(Value:="7")> Motors
        <EnumMember(Value:="8")> Trailers
    End Enum

    <Serializable()>
    <DataContract(Name:="OptionalPropertyCoverageStaticLoadOrder")>
    Public Enum OptionalPropertyCoverageStaticLoadOrder
        ''' <summary>
        ''' EarthquakeZone is last at 3, after the three optional property coverage entries at 0 to
        ''' 2.
        ''' </summary>
        <EnumMember(Value:="0")> OptionalPropertyCoverageType
        <EnumMember(Value:="1")> OptionalPropertyCoverageIncludedLimits
        <EnumMember(Value:="2")> OptionalPropertyCoverageIncreasedLimits
        <EnumMember(Value:="3")> EarthquakeZone

    End Enum

End Namespace
