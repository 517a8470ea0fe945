' Defines the integer codes for what a coverage is attached to, for use both in code and in data
' contracts. Each member's EnumMember text is its own number, so the serialized form is that
' number as a string. Renaming a member leaves stored and transmitted data unchanged, but changing
' a number changes what existing data means. The numbers are sparse, so code must not assume that
' every integer in a range is a member.
Namespace Enums

    ''' <summary>
    ''' Serializable lets the value go through runtime serialization as its underlying Integer. The
    ''' data contract name is taken with NameOf, so renaming the enum also renames the contract.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(CoverageExposureID))>
    Public Enum CoverageExposureID

        ''' <summary>
        ''' all is 0, so a field of this type that was never set reads as all, and code cannot tell
        ''' a deliberate all from an unset one.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="0")>
        all = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        vehicle = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        policy = 2

        ''' <summary>
        ''' The number 3 is skipped. CType(3, CoverageExposureID) still compiles and holds 3, but
        ''' Enum.IsDefined returns False for it, and DataContractSerializer throws rather than write
        ''' a value that no EnumMember carries.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="4")>
        building = 4

        <Runtime.Serialization.EnumMember(Value:="5")>
        location = 5

        <Runtime.Serialization.EnumMember(Value:="6")>
        sectionI = 6

        <Runtime.Serialization.EnumMember(Value:="7")>
        sectionII = 7

        <Runtime.Serialization.EnumMember(Value:="8")>
        additional = 8

        <Runtime.Serialization.EnumMember(Value:="9")>
        unattachedMotor = 9

        <Runtime.Serialization.EnumMember(Value:="10")>
        farm = 10

        <Runtime.Serialization.EnumMember(Value:="11")>
        barnsBuildings = 11

        ''' <summary>
        ''' The numbers jump from 11 to 28. A new member must take an unused number, because reusing
        ''' one would change the meaning of data already stored with it.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="28")>
        unScheduledFarmPersonalProperty = 28

        <Runtime.Serialization.EnumMember(Value:="29")>
        additionalCoveragesFG = 29

        <Runtime.Serialization.EnumMember(Value:="30")>
        farmLiability = 30

        <Runtime.Serialization.EnumMember(Value:="32")>
        homeBasedBusiness = 32

        <Runtime.Serialization.EnumMember(Value:="58")>
        coveredDriver = 58

        <Runtime.Serialization.EnumMember(Value:="62")>
        coveredMotorcycle = 62

        <Runtime.Serialization.EnumMember(Value:="63")>
        coveredWatercraft = 63

        <Runtime.Serialization.EnumMember(Value:="65")>
        scheduledFarmPersonalProperty = 65
        <Runtime.Serialization.EnumMember(Value:="67")>
        homeBasedBusinessProperty = 67

        <Runtime.Serialization.EnumMember(Value:="68")>
        homeBasedBusinessLiability = 68
        ''' <summary>
        ''' Visual Basic names are not case-sensitive, so a new member spelled InlandMarine would
        ''' clash with inlandMarine. Names that only look alike, such as InlandMarineLOB (175)
        ''' beside this one, or RVWatercraftMotor (176) beside rvWatercraft (70), are separate
        ''' members with separate values.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="69")>
        inlandMarine = 69

        <Runtime.Serialization.EnumMember(Value:="70")>
        rvWatercraft = 70

        <Runtime.Serialization.EnumMember(Value:="71")>
        locationOptionalCoverages = 71

        <Runtime.Serialization.EnumMember(Value:="72")>
        locationOptionalLiability = 72

        <Runtime.Serialization.EnumMember(Value:="73")>
        locationIncidentalDwelling = 73

        <Runtime.Serialization.EnumMember(Value:="74")>
        farmIncidentalLimits = 74

        <Runtime.Serialization.EnumMember(Value:="75")>
        barnsBuildingsOptionalCoverages = 75

        <Runtime.Serialization.EnumMember(Value:="76")>
        locationSupplementalSurcharges = 76

        <Runtime.Serialization.EnumMember(Value:="77")>
        barnsBuildingsAndStructuresSupplementalSurcharges = 77

        <Runtime.Serialization.EnumMember(Value:="78")>
        earthquakeWISSCoverage = 78

        <Runtime.Serialization.EnumMember(Value:="79")>
        farmMachineryOpenPerils = 79

        <Runtime.Serialization.EnumMember(Value:="80")>
        peakSeason = 80

        <Runtime.Serialization.EnumMember(Value:="83")>
        lossOfIncome = 83

        <Runtime.Serialization.EnumMember(Value:="84")>
        imTrips = 84

        <Runtime.Serialization.EnumMember(Value:="85")>
        imExhibits = 85

        <Runtime.Serialization.EnumMember(Value:="88")>
        otherStructures = 88

        <Runtime.Serialization.EnumMember(Value:="91")>
        bicycles = 91

        <Runtime.Serialization.EnumMember(Value:="92")>
        cameras = 92

        <Runtime.Serialization.EnumMember(Value:="93")>
        coins = 93

        <Runtime.Serialization.EnumMember(Value:="94")>
        coinsFineArtsIncdBreakage = 94

        <Runtime.Serialization.EnumMember(Value:="95")>
        fineArtsNoBreakage = 95

        <Runtime.Serialization.EnumMember(Value:="96")>
        furs = 96

        <Runtime.Serialization.EnumMember(Value:="97")>
        golfEquipment = 97

        <Runtime.Serialization.EnumMember(Value:="98")>
        gunsCollectible = 98

        <Runtime.Serialization.EnumMember(Value:="99")>
        jewelry = 99

        <Runtime.Serialization.EnumMember(Value:="100")>
        miscProperty = 100

        <Runtime.Serialization.EnumMember(Value:="101")>
        musicalInstruments = 101

        <Runtime.Serialization.EnumMember(Value:="102")>
        silverware = 102

        <Runtime.Serialization.EnumMember(Value:="103")>
        stamps = 103

        <Runtime.Serialization.EnumMember(Value:="104")>
        antiques = 104

        <Runtime.Serialization.EnumMember(Value:="105")>
        gunsFired = 105
        <Runtime.Serialization.EnumMember(Value:="106")>
        otherSportsEquipment = 106

        ''' <summary>
        ''' sectionI_II is its own value, 118, and not a combination of sectionI (6) and sectionII
        ''' (7). The enum has no Flags attribute, and 6 Or 7 would give 7, which is sectionII.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="118")>
        sectionI_II = 118

        <Runtime.Serialization.EnumMember(Value:="175")>
        InlandMarineLOB = 175

        <Runtime.Serialization.EnumMember(Value:="176")>
        RVWatercraftMotor = 176

        <Runtime.Serialization.EnumMember(Value:="177")>
        RVWatercraftTrailer = 177

        <Runtime.Serialization.EnumMember(Value:="178")>
        RVWatercraftEquipment = 178

        <Runtime.Serialization.EnumMember(Value:="179")>
        ScheduledCoverage = 179

        ''' <summary>
        ''' Classification (184) and GLClassification (210) are distinct values, so a Select Case on
        ''' one does not match the other.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="184")>
        Classification = 184

        <Runtime.Serialization.EnumMember(Value:="185")>
        PolicyInformationCoverages = 185

        <Runtime.Serialization.EnumMember(Value:="210")>
        GLClassification = 210

        <Runtime.Serialization.EnumMember(Value:="211")>
        dwellings = 211
        <Runtime.Serialization.EnumMember(Value:="212")>
        Livestock = 212
        <Runtime.Serialization.EnumMember(Value:="213")>
        HomeBasedBusinessGeneral = 213

        ''' <summary>
        ''' HomeBasedBusinessProperty_Liability (214) is separate from homeBasedBusinessProperty
        ''' (67) and homeBasedBusinessLiability (68).
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="214")>
        HomeBasedBusinessProperty_Liability = 214

        <Runtime.Serialization.EnumMember(Value:="215")>
        Aircraft = 215

        <Runtime.Serialization.EnumMember(Value:="216")>
        Pilot = 216

        <Runtime.Serialization.EnumMember(Value:="217")>
        Airport = 217

        ''' <summary>
        ''' AdditionalInterest is the highest value, 218. Enum.GetValues sorts members by value, so
        ''' a member added below it in the source would still be listed before it if its number were
        ''' smaller.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="218")>
        AdditionalInterest = 218

    End Enum

End Namespace
