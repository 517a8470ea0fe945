Namespace Enums

    ''' <summary>
    ''' Each member's EnumMember value is its own number turned into text, so the serialized form is
    ''' the number, not the name. Renaming a member leaves the wire format alone, but changing a
    ''' number breaks every peer that still sends or holds the old one. The contract Name comes from
    ''' NameOf, so renaming the enum type renames the contract. No Namespace is set, so the contract
    ''' namespace follows the CLR namespace and changes if the type moves.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(CoverageExposureID))>
    Public Enum CoverageExposureID

        ''' <summary>
        ''' all is 0, which is what an unset CoverageExposureID field holds. An unset field
        ''' therefore cannot be told apart from an explicit all.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.all))>
        all = 0

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.vehicle))>
        vehicle = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.policy))>
        policy = 2

        ''' <summary>
        ''' No member has the value 3. A 3 cast into this type compiles, but it is not a member, and
        ''' DataContractSerializer refuses to serialize it.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.building))>
        building = 4

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.location))>
        location = 5

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.sectionI))>
        sectionI = 6

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.sectionII))>
        sectionII = 7

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.additional))>
        additional = 8

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.unattachedMotor))>
        unattachedMotor = 9

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.farm))>
        farm = 10

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.barnsBuildings))>
        barnsBuildings = 11

        ''' <summary>
        ''' Numbers jump from 11 to 28, so 12 through 27 have no member here. A new member needs an
        ''' unused number, because two members with the same number are the same value and cannot be
        ''' told apart after a round trip.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.unScheduledFarmPersonalProperty))>
        unScheduledFarmPersonalProperty = 28

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.additionalCoveragesFG))>
        additionalCoveragesFG = 29

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.farmLiability))>
        farmLiability = 30

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.homeBasedBusiness))>
        homeBasedBusiness = 32

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.coveredDriver))>
        coveredDriver = 58

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.coveredMotorcycle))>
        coveredMotorcycle = 62

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.coveredWatercraft))>
        coveredWatercraft = 63

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.scheduledFarmPersonalProperty))>
        scheduledFarmPersonalProperty = 65
        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.homeBasedBusinessProperty))>
        homeBasedBusinessProperty = 67

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.homeBasedBusinessLiability))>
        homeBasedBusinessLiability = 68
        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.inlandMarine))>
        inlandMarine = 69

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.rvWatercraft))>
        rvWatercraft = 70

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.locationOptionalCoverages))>
        locationOptionalCoverages = 71

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.locationOptionalLiability))>
        locationOptionalLiability = 72

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.locationIncidentalDwelling))>
        locationIncidentalDwelling = 73

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.farmIncidentalLimits))>
        farmIncidentalLimits = 74

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.barnsBuildingsOptionalCoverages))>
        barnsBuildingsOptionalCoverages = 75

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.locationSupplementalSurcharges))>
        locationSupplementalSurcharges = 76

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.barnsBuildingsAndStructuresSupplementalSurcharges))>
        barnsBuildingsAndStructuresSupplementalSurcharges = 77

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.earthquakeWISSCoverage))>
        earthquakeWISSCoverage = 78

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.farmMachineryOpenPerils))>
        farmMachineryOpenPerils = 79

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.peakSeason))>
        peakSeason = 80

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.lossOfIncome))>
        lossOfIncome = 83

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.imTrips))>
        imTrips = 84

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.imExhibits))>
        imExhibits = 85

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.otherStructures))>
        otherStructures = 88

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.bicycles))>
        bicycles = 91

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.cameras))>
        cameras = 92

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.coins))>
        coins = 93

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.coinsFineArtsIncdBreakage))>
        coinsFineArtsIncdBreakage = 94

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.fineArtsNoBreakage))>
        fineArtsNoBreakage = 95

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.furs))>
        furs = 96

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.golfEquipment))>
        golfEquipment = 97

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.gunsCollectible))>
        gunsCollectible = 98

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.jewelry))>
        jewelry = 99

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.miscProperty))>
        miscProperty = 100

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.musicalInstruments))>
        musicalInstruments = 101

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.silverware))>
        silverware = 102

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.stamps))>
        stamps = 103

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.antiques))>
        antiques = 104

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.gunsFired))>
        gunsFired = 105
        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.otherSportsEquipment))>
        otherSportsEquipment = 106

        ''' <summary>
        ''' sectionI_II = 118 is a separate value, not sectionI combined with sectionII. This enum
        ''' has no Flags attribute, and 6 Or 7 gives 7, which is sectionII.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.sectionI_II))>
        sectionI_II = 118

        ''' <summary>
        ''' Casing changes from here on, and inlandMarine = 69 is a different member. VB identifiers
        ''' ignore case, so a new member spelled InlandMarine would clash with inlandMarine and fail
        ''' to compile.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.InlandMarineLOB))>
        InlandMarineLOB = 175

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.RVWatercraftMotor))>
        RVWatercraftMotor = 176

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.RVWatercraftTrailer))>
        RVWatercraftTrailer = 177

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.RVWatercraftEquipment))>
        RVWatercraftEquipment = 178

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.ScheduledCoverage))>
        ScheduledCoverage = 179

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.Classification))>
        Classification = 184

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.PolicyInformationCoverages))>
        PolicyInformationCoverages = 185

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.GLClassification))>
        GLClassification = 210

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.dwellings))>
        dwellings = 211
        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.Livestock))>
        Livestock = 212
        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.HomeBasedBusinessGeneral))>
        HomeBasedBusinessGeneral = 213

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.HomeBasedBusinessProperty_Liability))>
        HomeBasedBusinessProperty_Liability = 214

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.Aircraft))>
        Aircraft = 215

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.Pilot))>
        Pilot = 216

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.Airport))>
        Airport = 217

        ''' <summary>
        ''' AdditionalInterest = 218 is the highest value. The type is Integer, so any new number up
        ''' to Int32.MaxValue fits.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageExposureID.AdditionalInterest))>
        AdditionalInterest = 218

    End Enum

End Namespace
