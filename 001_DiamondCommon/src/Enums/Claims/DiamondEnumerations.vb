' Defines claim-side enumerations, each usable both as an integer-backed .NET enum and as a data
' contract. DataContractSerializer writes and reads the EnumMember Value text rather than the
' member name, so renaming a member leaves stored or transmitted data readable, while editing a
' Value string changes the wire format. Most Value strings repeat the member's integer, including
' where the integer is implicit and continues from the previous explicit value. Several types also
' carry DescriptionAttribute text, read through System.ComponentModel, for display. Types with no
' zero member leave their default, uninitialised value without a name.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.Claims

    ''' <summary>
    ''' The contract Name is fixed to the type name, so the wire name stays the same only as long as
    ''' this string stays the same, whatever the CLR type is called.
    ''' </summary>
    <DataContract(Name:="EditMode")>
    <Serializable()>
    Public Enum EditMode
        ''' <summary>
        ''' NA sits below zero, so a field of this type that was never assigned defaults to 0, which
        ''' is ReadOnlyMode, not NA.
        ''' </summary>
        <EnumMember(Value:="-1")> NA = -1
        <EnumMember(Value:="0")> ReadOnlyMode = 0
        <EnumMember(Value:="1")> AllowEdit = 1
        <EnumMember(Value:="2")> EditNow = 2
    End Enum

    ''' <summary>
    ''' No member has the value 0, so a default, unassigned value has no EnumMember entry, and
    ''' DataContractSerializer refuses to serialize it; assign a real reason first.
    ''' </summary>
    <DataContract(Name:="EditModeChangeReason")>
    <Serializable()>
    Public Enum EditModeChangeReason
        ''' <summary>
        ''' Values start at 1 and run consecutively to 6, each Value string matching its integer.
        ''' </summary>
        <EnumMember(Value:="1")> SaveClicked = 1
        <EnumMember(Value:="2")> CancelClicked = 2
        <EnumMember(Value:="3")> DeleteClicked = 3
        <EnumMember(Value:="4")> ReissueClicked = 4
        <EnumMember(Value:="5")> EditClicked = 5
        <EnumMember(Value:="6")> StatusChanged = 6
    End Enum

    ''' <summary>
    ''' Members are listed out of numeric order, but every value is explicit, so the listing order
    ''' has no effect on the integers or on the serialized text.
    ''' </summary>
    <DataContract(Name:="En_LoadType")>
    <Serializable()>
    Public Enum En_LoadType
        <EnumMember(Value:="1")> LoadType_ForCSL = 1
        <EnumMember(Value:="2")> LoadType_ForIdVer = 2
        ''' <summary>
        ''' Being 0, this member is the default for any unassigned En_LoadType field, even though it
        ''' is listed last.
        ''' </summary>
        <EnumMember(Value:="0")> LoadType_ForPolicyNo = 0
    End Enum

    ''' <summary>
    ''' Most integers here are implicit: each member is one more than the member before it.
    ''' Inserting a member in the middle would shift every later implicit integer while its Value
    ''' string stayed put, so add new members only at the end or give them explicit values.
    ''' </summary>
    <DataContract(Name:="ExposureLevel")>
    <Serializable()>
    Public Enum ExposureLevel
        ''' <summary>
        ''' As the first member with no explicit value, None is 0. EditorBrowsable Never hides it
        ''' from IntelliSense in referencing projects, but it stays fully usable in code and
        ''' serializes as "0".
        ''' </summary>
        <EnumMember(Value:="0")> <EditorBrowsable(EditorBrowsableState.Never)> None
        ''' <summary>
        ''' Implicit values give Covered_Auto = 1 and Policy_Level = 2. No member has the value 3,
        ''' because Covered_Building jumps explicitly to 4.
        ''' </summary>
        <EnumMember(Value:="1")> Covered_Auto
        <EnumMember(Value:="2")> Policy_Level
        ''' <summary>
        ''' This restarts the count, so Covered_Location is 5, Section_I is 6, and so on by one up
        ''' to PersonalNOC at 155, each matching its Value string.
        ''' </summary>
        <EnumMember(Value:="4")> Covered_Building = 4
        <EnumMember(Value:="5")> Covered_Location
        <EnumMember(Value:="6")> Section_I
        <EnumMember(Value:="7")> Section_II
        <EnumMember(Value:="8")> Additional
        <EnumMember(Value:="9")> Covered_Motor
        <EnumMember(Value:="10")> Farm
        <EnumMember(Value:="11")> Barns_Buildings
        <EnumMember(Value:="12")> SFPP_DescribedMachinery
        <EnumMember(Value:="13")> SFPP_DescribedMachineryOpenPerils
        <EnumMember(Value:="14")> SFPP_MachineryNotDescribed
        <EnumMember(Value:="15")> SFPP_NotDescribedOpenPerils
        <EnumMember(Value:="16")> SFPP_Livestock
        <EnumMember(Value:="17")> SFPP_Poultry
        <EnumMember(Value:="18")> SFPP_HouseholdContents
        <EnumMember(Value:="19")> SFPP_Grain
        <EnumMember(Value:="20")> SFPP_HayInBarn
        <EnumMember(Value:="21")> SFPP_HayInTheOpen
        <EnumMember(Value:="22")> SFPP_FarmProductsAndSupplies
        <EnumMember(Value:="23")> SFPP_Computers
        <EnumMember(Value:="24")> SFPP_WindmillsAndWindchargers
        <EnumMember(Value:="25")> SFPP_Tobacco
        <EnumMember(Value:="26")> SFPP_IrrigationEquipment
        <EnumMember(Value:="27")> SFPP_RentedOrBorrowed
        <EnumMember(Value:="28")> UnScheduledFarmPersonalProperty
        <EnumMember(Value:="29")> AdditionalCoveragesFG
        <EnumMember(Value:="30")> FarmLiability
        <EnumMember(Value:="31")> MedicalPayments
        <EnumMember(Value:="32")> HomeBasedBusiness
        <EnumMember(Value:="33")> InlandMarine_BicyclesAndAccessories
        <EnumMember(Value:="34")> InlandMarine_Boats_Motors_Trailers
        <EnumMember(Value:="35")> InlandMarine_CamerasAndEquipment
        <EnumMember(Value:="36")> InlandMarine_ComputerEquipmentWithoutBusinessUse
        <EnumMember(Value:="37")> InlandMarine_ComputerEquipmentWithBusinessUse
        <EnumMember(Value:="38")> InlandMarine_CoinCollection
        <EnumMember(Value:="39")> InlandMarine_FarmMachinerySelfPropelledCombine
        <EnumMember(Value:="40")> InlandMarine_FarmMachineryOther
        <EnumMember(Value:="41")> InlandMarine_FineArtsWithoutBreakage
        <EnumMember(Value:="42")> InlandMarine_FineArtsWithBreakage
        <EnumMember(Value:="43")> InlandMarine_Furs
        <EnumMember(Value:="44")> InlandMarine_GolfEquipment
        <EnumMember(Value:="45")> InlandMarine_GunsAndAccessories
        <EnumMember(Value:="46")> InlandMarine_Jewelry
        <EnumMember(Value:="47")> InlandMarine_Miscellaneous1
        <EnumMember(Value:="48")> InlandMarine_Miscellaneous2
        <EnumMember(Value:="49")> InlandMarine_Miscellaneous3
        <EnumMember(Value:="50")> InlandMarine_MusicalInstrumentsNonProfessional
        <EnumMember(Value:="51")> InlandMarine_MusicalInstrumentsProfessionsal
        <EnumMember(Value:="52")> InlandMarine_RecreationalMotorVehicles
        <EnumMember(Value:="53")> InlandMarine_SilverwareOrGoldware
        <EnumMember(Value:="54")> InlandMarine_StampCollection
        <EnumMember(Value:="55")> WatercraftPD
        <EnumMember(Value:="56")> WatercraftLiability
        <EnumMember(Value:="57")> ScheduledGlass
        <EnumMember(Value:="58")> CoveredDriver
        <EnumMember(Value:="59")> BlanketFarmMachineryOpenPerils
        <EnumMember(Value:="60")> RecreationalMotorVehicle
        <EnumMember(Value:="61")> Computers
        <EnumMember(Value:="62")> CoveredMotorcycle
        <EnumMember(Value:="63")> CoveredWatercraft
        <EnumMember(Value:="64")> NamedOperator
        <EnumMember(Value:="65")> ScheduledFarmPersonalProperty
        <EnumMember(Value:="66")> Umbrella
        <EnumMember(Value:="67")> HomeBasedBusinessProperty
        <EnumMember(Value:="68")> HomeBasedBusinessLiability
        <EnumMember(Value:="69")> InlandMarine
        <EnumMember(Value:="70")> RVWatercraft
        <EnumMember(Value:="71")> LocationOptionalCoverages
        <EnumMember(Value:="72")> LocationOptionalLiability
        <EnumMember(Value:="73")> LocationIncidentalDwelling
        <EnumMember(Value:="74")> FarmIncidentalLimits
        <EnumMember(Value:="75")> BarnsBuildingsOptionalCoverages
        <EnumMember(Value:="76")> LocationSupplementalSurcharges
        <EnumMember(Value:="77")> BarnsBuildingsAndStructuresSupplementalSurcharges
        <EnumMember(Value:="78")> EarthquakeWISSCoverage
        <EnumMember(Value:="79")> FarmMachineryOpenPerils
        <EnumMember(Value:="80")> PeakSeason
        <EnumMember(Value:="81")> PersonalLiability
        <EnumMember(Value:="82")> AdditionalInterestsAndAdditionalInsureds
        <EnumMember(Value:="83")> LossOfIncome
        <EnumMember(Value:="84")> IM_Trips
        <EnumMember(Value:="85")> IM_Exhibits
        <EnumMember(Value:="86")> ScheduledPersonalProperty
        <EnumMember(Value:="87")> AssistedLivingCare
        <EnumMember(Value:="88")> OtherStructures
        <EnumMember(Value:="89")> PermittedINcidentalOcc_OtherStruct
        <EnumMember(Value:="90")> StructRentedToOthers
        <EnumMember(Value:="91")> Bicycles
        <EnumMember(Value:="92")> Cameras
        <EnumMember(Value:="93")> Coins
        <EnumMember(Value:="94")> CoinsFineArtsIncdBreakage
        <EnumMember(Value:="95")> FineArtsNoBreakage
        <EnumMember(Value:="96")> Furs
        <EnumMember(Value:="97")> GolfEquipment
        <EnumMember(Value:="98")> GunsCollectible
        <EnumMember(Value:="99")> Jewelry
        <EnumMember(Value:="100")> MiscProperty
        <EnumMember(Value:="101")> MusicalInstruments
        <EnumMember(Value:="102")> Silverware
        <EnumMember(Value:="103")> Stamps
        <EnumMember(Value:="104")> Antiques
        <EnumMember(Value:="105")> GunsFired
        <EnumMember(Value:="106")> OtherSportsEquipment
        <EnumMember(Value:="107")> FeedAndSeed
        <EnumMember(Value:="108")> Four_H_FFA
        <EnumMember(Value:="109")> OfficeProfessionalStudioPrivateSchoolOccupancy
        <EnumMember(Value:="110")> InlandMarine_CovA_FarmMach_SelfPropelledCombines
        <EnumMember(Value:="111")> InlandMarine_CovA_FarmMach_SelfPropelledCombines_IncdIntake
        <EnumMember(Value:="112")> InlandMarine_CovA_FarmMach_OtherMachineryEquipment
        <EnumMember(Value:="113")> InlandMarine_CovA_FarmMach_MiscEquip_Blanket
        <EnumMember(Value:="114")> InlandMarine_CovB_FarmMach_OtherMachEquipment_Blanket
        <EnumMember(Value:="115")> LossOfIncomeWithSuffocation
        <EnumMember(Value:="116")> LossOfIncomeWithoutSuffocation
        <EnumMember(Value:="117")> MobileHome
        <EnumMember(Value:="118")> SECTIONI_II
        <EnumMember(Value:="119")> SoundEquipment
        <EnumMember(Value:="120")> JewelryAgreedValue
        <EnumMember(Value:="121")> SportsCards
        <EnumMember(Value:="122")> CampaignButton
        <EnumMember(Value:="123")> MoviePosters
        <EnumMember(Value:="124")> ComicBooks
        <EnumMember(Value:="125")> Other
        <EnumMember(Value:="126")> SchedFarmPersonalPropertyHouseholdContentsCovEReplacementCost
        <EnumMember(Value:="127")> SchedFarmPersonalPropertyLivestockNonowned
        <EnumMember(Value:="128")> MexicoCoverages
        <EnumMember(Value:="129")> SpecialEvents
        <EnumMember(Value:="130")> AirplanesRemotecontrol
        <EnumMember(Value:="131")> AnimalsPetsAndSaddleHorses
        <EnumMember(Value:="132")> AntiqueBuggiesWagonsAndSleighs
        <EnumMember(Value:="133")> AntiqueWithoutBreakage
        <EnumMember(Value:="134")> AVEquipment
        <EnumMember(Value:="135")> CollectorItemsWithoutBreakage
        <EnumMember(Value:="136")> CollectorItemsWithBreakage
        <EnumMember(Value:="137")> GardenTractors
        <EnumMember(Value:="138")> GraveMarkers
        <EnumMember(Value:="139")> HarnessTackSulkeyEquipment
        <EnumMember(Value:="140")> HearingAids
        <EnumMember(Value:="141")> IrrigationEquipmentNamedPerils
        <EnumMember(Value:="142")> LivestockBlanketCoverage
        <EnumMember(Value:="143")> AdditionalPerilsForSheep
        <EnumMember(Value:="144")> MedicalItemsAndEquipment
        <EnumMember(Value:="145")> MotorTruckCargoCoverage
        <EnumMember(Value:="146")> MotorTruckCargoCoverageNamedPerils
        <EnumMember(Value:="147")> RadiosCB
        <EnumMember(Value:="148")> RadiosFM
        <EnumMember(Value:="149")> ReproductiveMaterialsSpecialCoverage
        <EnumMember(Value:="150")> ReproductiveMaterialsNamedPerils
        <EnumMember(Value:="151")> ToolsAndEquipment
        <EnumMember(Value:="152")> TelephonesCarOrMobile
        <EnumMember(Value:="153")> Telescopes
        <EnumMember(Value:="154")> FarmNOC
        <EnumMember(Value:="155")> PersonalNOC
        ''' <summary>
        ''' The count jumps explicitly from 155 to 184, so no member has a value from 156 to 183.
        ''' </summary>
        <EnumMember(Value:="184")> Classification = 184
        ''' <summary>
        ''' Implicitly one more than Classification, so 185, which agrees with its Value string.
        ''' </summary>
        <EnumMember(Value:="185")> PolicyInfoCoverages
        ''' <summary>
        ''' Another explicit jump, leaving 186 to 209 unnamed.
        ''' </summary>
        <EnumMember(Value:="210")> GLClassification = 210
        ''' <summary>
        ''' Dwelling is explicit at 243 and is the largest value in the enum.
        ''' </summary>
        <EnumMember(Value:="243")> Dwelling = 243
    End Enum

    ''' <summary>
    ''' NA = 0 is the default for an unassigned field, and the remaining tabs number 1 to 11 in
    ''' order.
    ''' </summary>
    <DataContract(Name:="FeatureTab")>
    <Serializable()>
    Public Enum FeatureTab
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> Main = 1
        <EnumMember(Value:="2")> ReportedBy = 2
        <EnumMember(Value:="3")> Activity = 3
        <EnumMember(Value:="4")> Forms = 4
        <EnumMember(Value:="5")> NotifyUw = 5
        <EnumMember(Value:="6")> Personnel = 6
        <EnumMember(Value:="7")> EOB = 7
        <EnumMember(Value:="8")> Negotiation = 8
        <EnumMember(Value:="9")> PIPNegotiation = 9
        <EnumMember(Value:="10")> Attachments = 10
        <EnumMember(Value:="11")> Evaluation = 11
    End Enum

    ''' <summary>
    ''' Levels run 1 to 5 with no zero member, so an unassigned FinancialLevel holds 0, which has no
    ''' name and no EnumMember text.
    ''' </summary>
    <DataContract(Name:="FinancialLevel")>
    <Serializable()>
    Public Enum FinancialLevel
        <EnumMember(Value:="1")> ClaimLevel = 1
        <EnumMember(Value:="2")> ClaimantLevel = 2
        <EnumMember(Value:="3")> FeatureLevel = 3
        <EnumMember(Value:="4")> FeatureEOP = 4
        <EnumMember(Value:="5")> TransactionLevel = 5
    End Enum

    ''' <summary>
    ''' Type of impact severity from accident.
    ''' </summary>
    <DataContract(Name:="ImpactSeverityType")>
    <Serializable()>
    Public Enum ImpactSeverityType
        ''' <summary>
        ''' No integers are written, so the members take 0 to 3 in declaration order, matching their
        ''' Value strings. NA is the default, and Description supplies display text such as "N/A",
        ''' which the member name cannot contain.
        ''' </summary>
        <EnumMember(Value:="0")> <Description("N/A")> NA
        <EnumMember(Value:="1")> <Description("Minor")> Minor
        <EnumMember(Value:="2")> <Description("Moderate")> Moderate
        <EnumMember(Value:="3")> <Description("Heavy")> Heavy
    End Enum

    ''' <summary>
    ''' Only one member exists, and it is 1, so a default, unassigned value of 0 falls outside the
    ''' contract.
    ''' </summary>
    <DataContract(Name:="LossNoticeInterfacesSource")>
    <Serializable()>
    Public Enum LossNoticeInterfacesSource
        ''' <summary>
        ''' The Description text here equals the member name, so display code reading
        ''' DescriptionAttribute shows "Submit".
        ''' </summary>
        <EnumMember(Value:="1")> <Description("Submit")> Submit = 1
    End Enum

    ''' <summary>
    ''' Different service types for medical bill line item.
    ''' </summary>
    <DataContract(Name:="MedicalBillServiceType")>
    <Serializable()>
    Public Enum MedicalBillServiceType
        ''' <summary>
        ''' Implicit values give NA = 0, Diagnosis = 1 and Treatment = 2, so an unset service type
        ''' reads as NA with display text "N/A".
        ''' </summary>
        <EnumMember(Value:="0")> <Description("N/A")> NA
        <EnumMember(Value:="1")> <Description("Diagnosis")> Diagnosis
        <EnumMember(Value:="2")> <Description("Treatment")> Treatment
    End Enum

    ''' <summary>
    ''' NA = 0 is the default tab, and the others follow explicitly from 1 to 4.
    ''' </summary>
    <DataContract(Name:="MedicalTab")>
    <Serializable()>
    Public Enum MedicalTab
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> MedicalProvider = 1
        <EnumMember(Value:="2")> MedicalBill = 2
        <EnumMember(Value:="3")> WageInfo = 3
        <EnumMember(Value:="4")> InjuryInfo = 4
    End Enum

    ''' <summary>
    ''' Different Medicare coverage types.
    ''' </summary>
    <DataContract(Name:="MedicareCoverageType")>
    <Serializable()>
    Public Enum MedicareCoverageType
        ''' <summary>
        ''' Implicit values run 0 to 3 in declaration order. Description provides the spaced display
        ''' forms "No Fault" and "Workers Comp" that the member names cannot hold.
        ''' </summary>
        <EnumMember(Value:="0")> <Description("N/A")> NA
        <EnumMember(Value:="1")> <Description("No Fault")> NoFault
        <EnumMember(Value:="2")> <Description("Liability")> Liability
        <EnumMember(Value:="3")> <Description("Workers Comp")> WorkersComp
    End Enum

    ''' <summary>
    ''' Type of negligence.
    ''' </summary>
    <DataContract(Name:="NegligenceType")>
    <Serializable()>
    Public Enum NegligenceType
        ''' <summary>
        ''' Implicit values are 0 for NA, 1 for PureComparative and 2 for ModifiedComparative, so an
        ''' unset value is NA.
        ''' </summary>
        <EnumMember(Value:="0")> <Description("N/A")> NA
        <EnumMember(Value:="1")> <Description("Pure Comparative")> PureComparative
        <EnumMember(Value:="2")> <Description("Modified Comparative")> ModifiedComparative
    End Enum

    ''' <summary>
    ''' Implicit values give NotAllowed = 0, Required = 1 and Allowed = 2. The default, unassigned
    ''' value is therefore NotAllowed, and reordering these lines would change the integers without
    ''' changing the Value strings.
    ''' </summary>
    <DataContract(Name:="PTTOORequired")>
    <Serializable()>
    Public Enum PTTOORequired
        <EnumMember(Value:="0")> NotAllowed
        <EnumMember(Value:="1")> Required
        <EnumMember(Value:="2")> Allowed
    End Enum

    ''' <summary>
    ''' Implicit values 0 to 2 make NotAssigned the default, and reordering the lines would change
    ''' the integers while the Value strings stayed put.
    ''' </summary>
    <DataContract(Name:="RecoveryType")>
    <Serializable()>
    Public Enum RecoveryType
        <EnumMember(Value:="0")> NotAssigned
        <EnumMember(Value:="1")> LumpSum
        <EnumMember(Value:="2")> Installment
    End Enum

    ''' <summary>
    ''' NA is -1 and the other members run 1 to 6, so 0, the default of an unassigned field, has no
    ''' name and no EnumMember text.
    ''' </summary>
    <DataContract(Name:="SaveAttempt")>
    <Serializable()>
    Public Enum SaveAttempt
        <EnumMember(Value:="-1")> NA = -1
        <EnumMember(Value:="1")> First = 1
        <EnumMember(Value:="2")> Last = 2
        <EnumMember(Value:="3")> Save = 3
        <EnumMember(Value:="4")> Regular = 4
        <EnumMember(Value:="5")> Final = 5
        <EnumMember(Value:="6")> FirstAttempt = 6
    End Enum

    ''' <summary>
    ''' Values run consecutively from 1 to 33, and each name combines an optional scope prefix with
    ''' a Yearly, Monthly, Daily or None suffix. No member is 0.
    ''' </summary>
    <DataContract(Name:="SequenceResetType")>
    <Serializable()>
    Public Enum SequenceResetType
        ''' <summary>
        ''' The first four values carry no scope prefix, and Policy = 5 has no period suffix.
        ''' </summary>
        <EnumMember(Value:="1")> Yearly = 1
        <EnumMember(Value:="2")> Monthly = 2
        <EnumMember(Value:="3")> Daily = 3
        <EnumMember(Value:="4")> None = 4
        <EnumMember(Value:="5")> Policy = 5
        <EnumMember(Value:="6")> LOBYearly = 6
        <EnumMember(Value:="7")> LOBNone = 7
        <EnumMember(Value:="8")> LOBMonthly = 8
        <EnumMember(Value:="9")> LOBDaily = 9
        <EnumMember(Value:="10")> StateYearly = 10
        <EnumMember(Value:="11")> StateNone = 11
        <EnumMember(Value:="12")> StateMonthly = 12
        <EnumMember(Value:="13")> StateDaily = 13
        <EnumMember(Value:="14")> CompanyYearly = 14
        <EnumMember(Value:="15")> CompanyNone = 15
        <EnumMember(Value:="16")> CompanyMonthly = 16
        <EnumMember(Value:="17")> CompanyDaily = 17
        <EnumMember(Value:="18")> CompanyStateYearly = 18
        <EnumMember(Value:="19")> CompanyStateNone = 19
        <EnumMember(Value:="20")> CompanyStateMonthly = 20
        <EnumMember(Value:="21")> CompanyStateDaily = 21
        <EnumMember(Value:="22")> CompanyLobYearly = 22
        <EnumMember(Value:="23")> CompanyLobNone = 23
        <EnumMember(Value:="24")> CompanyLobMonthly = 24
        <EnumMember(Value:="25")> CompanyLobDaily = 25
        <EnumMember(Value:="26")> CompanyLobStateYearly = 26
        <EnumMember(Value:="27")> CompanyLobStateNone = 27
        <EnumMember(Value:="28")> CompanyLobStateMonthly = 28
        <EnumMember(Value:="29")> CompanyLobStateDaily = 29
        <EnumMember(Value:="30")> StateLobYearly = 30
        <EnumMember(Value:="31")> StateLobNone = 31
        <EnumMember(Value:="32")> StateLobMonthly = 32
        <EnumMember(Value:="33")> StateLobDaily = 33
    End Enum

    ''' <summary>
    ''' NewPayment = 0 is the default for an unassigned field, and the statuses continue explicitly
    ''' from 1 to 6.
    ''' </summary>
    <DataContract(Name:="StopPaymentStatus")>
    <Serializable()>
    Public Enum StopPaymentStatus
        <EnumMember(Value:="0")> NewPayment = 0
        <EnumMember(Value:="1")> Pending = 1
        <EnumMember(Value:="2")> Approved = 2
        <EnumMember(Value:="3")> Rejected = 3
        <EnumMember(Value:="4")> ReversePending = 4
        <EnumMember(Value:="5")> ReverseApproved = 5
        <EnumMember(Value:="6")> ReverseRejected = 6
    End Enum

    ''' <summary>
    ''' Save = 0, so an unassigned TransactionSaveMode already means Save.
    ''' </summary>
    <DataContract(Name:="TransactionSaveMode")>
    <Serializable()>
    Public Enum TransactionSaveMode
        <EnumMember(Value:="0")> Save = 0
        <EnumMember(Value:="1")> Pend = 1
        <EnumMember(Value:="2")> ClaimTransaction = 2
        <EnumMember(Value:="3")> Edit = 3
    End Enum

    <DataContract(Name:="TransactionTab")>
    <Serializable()>
    Public Enum TransactionTab
        ''' <summary>
        ''' NA = 0 is the default tab for an unassigned field.
        ''' </summary>
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> Main = 1
        <EnumMember(Value:="4")> Forms = 2
    End Enum


End Namespace
