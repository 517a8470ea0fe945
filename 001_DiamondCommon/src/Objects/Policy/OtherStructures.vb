#Region " Imports "

Imports System.Runtime.Serialization
Imports System.Runtime.CompilerServices
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

#End Region

Namespace Objects.Policy

#Region " OtherStructures class "

    ''' <summary>
    ''' Represents a OtherStructures of a risk
    ''' </summary>
    ''' 
    <Serializable()> _
    <KnownType(GetType(AdditionalInterest))> _
    <KnownType(GetType(OtherStructuresProtectiveDevices))> _
    <KnownType(GetType(OtherStructuresCreditsAndDebits))> _
    <KnownType(GetType(Coverage))> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "OtherStructures", "", "policy_id", "policyimage_num", "otherstructures_num", "location_num")> _
    Public Class OtherStructures
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum, IPDetObjWithAddedDeletedImageNum


#Region " Fields "

        ''' <summary>
        ''' Each field pairs a DataField column name with a DataMember wire name, and the two often
        ''' differ. Renaming a DataMember changes the message shape other parties read. The
        ''' DataField text has to match the table column. EmitDefaultValue:=False means 0, False and
        ''' Nothing are not written, and a value-typed member that is left out arrives as the same
        ''' default.
        ''' </summary>
        <DataField("otherstructures_num")> _
        <DataMember(Name:="OtherStructuresNum", EmitDefaultValue:=False)> _
        Protected m_OtherStructuresNum As Objects.IdValue

        ''' <summary>
        ''' Together with policy_id, policyimage_num and otherstructures_num, this column forms the
        ''' key named in the DataTable attribute. So an other-structures number identifies a row
        ''' only within its location and policy image.
        ''' </summary>
        <DataField("location_num")> _
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
        Protected m_LocationNum As Objects.IdValue

        ''' <summary>
        ''' The display number is a separate column from otherstructures_num, and nothing in this
        ''' class keeps the two equal.
        ''' </summary>
        <DataField("otherstructures_display_num")> _
        <DataMember(Name:="OtherStructuresDisplayNum", EmitDefaultValue:=False)> _
        Protected m_OtherStructuresDisplayNum As Integer

        ''' <summary>
        ''' The column name packagepart_num also appears in the second list of both LinkTable
        ''' attributes further down. A rename here should be checked against those lists as well.
        ''' This value is a plain Integer, unlike PackageUnitNum, which is an IdValue whose getter
        ''' creates an object when none is set.
        ''' </summary>
        <DataField("packagepart_num")> _
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' Like the other IdValue fields, Nothing is left out of the message. The PackageUnitNum
        ''' getter then supplies a fresh IdValue, so readers never see Nothing.
        ''' </summary>
        <DataField("package_unit_num")> _
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
        Protected m_PackageUnitNum As Objects.IdValue

        ''' <summary>
        ''' Stored as an Integer id with no lookup or range check in this class, so any value a
        ''' caller passes is kept as given. Zero is not written, so 0 and an id that was never set
        ''' arrive alike.
        ''' </summary>
        <DataField("occupancytype_id")> _
        <DataMember(Name:="OccupancyTypeId", EmitDefaultValue:=False)> _
        Protected m_OccupancyTypeId As Integer

        ''' <summary>
        ''' Kept apart from the Unoccupied flag declared below. Nothing in this class keeps the
        ''' status id and that flag consistent, so code that sets one has to decide about the other
        ''' itself.
        ''' </summary>
        <DataField("occupancystatus_id")> _
        <DataMember(Name:="OccupancyStatusId", EmitDefaultValue:=False)> _
        Protected m_OccupancyStatusId As Integer

        ''' <summary>
        ''' As with every Boolean here, False is not written. A receiver therefore cannot tell an
        ''' unset flag from one set to False.
        ''' </summary>
        <DataField("unoccupied")> _
        <DataMember(Name:="Unoccupied", EmitDefaultValue:=False)> _
        Protected m_Unoccupied As Boolean

        ''' <summary>
        ''' An Integer id that the FormTypeId property passes through unchanged. No value is checked
        ''' or translated here.
        ''' </summary>
        <DataField("formtype_id")> _
        <DataMember(Name:="FormTypeId", EmitDefaultValue:=False)> _
        Protected m_FormTypeId As Integer

        ''' <summary>
        ''' Holds whole numbers only because the field is an Integer. A distance such as 250.5 feet
        ''' has to be rounded by the caller before it can be stored. No lower bound is enforced, so
        ''' a negative number is stored and sent as given.
        ''' </summary>
        <DataField("feet_from_fire_hydrant")> _
        <DataMember(Name:="FeetFromFireHydrant", EmitDefaultValue:=False)> _
        Protected m_FeetFromFireHydrant As Integer

        ''' <summary>
        ''' Also an Integer, so it holds whole miles only, unlike the Decimal amount fields further
        ''' down. Zero miles is left out of the message and arrives as 0, the same as a distance
        ''' that was never entered.
        ''' </summary>
        <DataField("miles_from_fire_station")> _
        <DataMember(Name:="MilesFromFireStation", EmitDefaultValue:=False)> _
        Protected m_MilesFromFireStation As Integer

        ''' <summary>
        ''' The territory is held as a plain number, not an IdValue. Its getter therefore returns 0
        ''' when nothing is set, rather than creating an object the way the UnitNum and LocationNum
        ''' getters do.
        ''' </summary>
        <DataField("territory_num")> _
        <DataMember(Name:="TerritoryNum", EmitDefaultValue:=False)> _
        Protected m_TerritoryNum As Integer

        ''' <summary>
        ''' One of many id columns stored as plain Integers. This class attaches no meaning to any
        ''' particular value and compares it with nothing.
        ''' </summary>
        <DataField("protectionclass_id")> _
        <DataMember(Name:="ProtectionClassId", EmitDefaultValue:=False)> _
        Protected m_ProtectionClassId As Integer

        ''' <summary>
        ''' No check that the year is plausible is made here. A value of 0 means both "not set" and
        ''' "not written". Any other Integer, including one in the future, is stored and sent
        ''' unchanged.
        ''' </summary>
        <DataField("year_built")> _
        <DataMember(Name:="YearBuilt", EmitDefaultValue:=False)> _
        Protected m_YearBuilt As Integer

        ''' <summary>
        ''' Text fields like this one start as Nothing on a freshly built object, because no
        ''' initializer here assigns them. The serialization callbacks are the only code in this
        ''' class that turns Nothing into an empty string.
        ''' </summary>
        <DataField("make")> _
        <DataMember(Name:="Make", EmitDefaultValue:=False)> _
        Protected m_Make As String

        ''' <summary>
        ''' Covered by all three serialization callbacks, like Make. A model made only of whitespace
        ''' is dropped from the message and reads back as an empty string.
        ''' </summary>
        <DataField("model")> _
        <DataMember(Name:="Model", EmitDefaultValue:=False)> _
        Protected m_Model As String

        ''' <summary>
        ''' Being text, a serial number keeps its exact characters, for example the leading zeros in
        ''' "00123". Only a value made entirely of whitespace is changed, and only by the
        ''' serialization callbacks.
        ''' </summary>
        <DataField("serial_number")> _
        <DataMember(Name:="SerialNumber", EmitDefaultValue:=False)> _
        Protected m_SerialNumber As String

        ''' <summary>
        ''' Length and Width are stored as text, not numbers. They go through the whitespace
        ''' blanking and empty-string restoring in the serialization callbacks, and this class
        ''' enforces no numeric range on them.
        ''' </summary>
        <DataField("length")> _
        <DataMember(Name:="Length", EmitDefaultValue:=False)> _
        Protected m_Length As String    ' DR 9970 02022010

        ''' <summary>
        ''' Text, like Length, so a value such as "12 ft" is stored exactly as given. Only an
        ''' all-whitespace width is blanked before writing.
        ''' </summary>
        <DataField("width")> _
        <DataMember(Name:="Width", EmitDefaultValue:=False)> _
        Protected m_Width As String     ' DR 9970 02022010

        ''' <summary>
        ''' A separate column from StructureUsageId and UsageId. This class does not relate the
        ''' three, and setting one leaves the others as they were.
        ''' </summary>
        <DataField("structuretype_id")> _
        <DataMember(Name:="StructureTypeId", EmitDefaultValue:=False)> _
        Protected m_StructureTypeId As Integer

        ''' <summary>
        ''' An Integer id with no range check here. Zero is not written and arrives as 0.
        ''' </summary>
        <DataField("numberoffamilies_id")> _
        <DataMember(Name:="NumberOfFamiliesId", EmitDefaultValue:=False)> _
        Protected m_NumberOfFamiliesId As Integer

        ''' <summary>
        ''' Stored separately from StructureUsageId further down, in its own usage_id column.
        ''' Nothing in this class copies one value into the other.
        ''' </summary>
        <DataField("usage_id")> _
        <DataMember(Name:="UsageId", EmitDefaultValue:=False)> _
        Protected m_UsageId As Integer

        ''' <summary>
        ''' This flag is independent of the AdditionalInterests collection. Nothing here sets it
        ''' when interests are added or clears it when the collection is empty, so the flag and the
        ''' list can disagree.
        ''' </summary>
        <DataField("additional_interest")> _
        <DataMember(Name:="AdditionalInterest", EmitDefaultValue:=False)> _
        Protected m_AdditionalInterest As Boolean

        ''' <summary>
        ''' Decimal amounts equal to 0 are not written and arrive as 0. A zero amount and one never
        ''' set look the same to the receiver.
        ''' </summary>
        <DataField("replacement_cost")> _
        <DataMember(Name:="ReplacementCost", EmitDefaultValue:=False)> _
        Protected m_ReplacementCost As Decimal

        ''' <summary>
        ''' Kept apart from ReplacementCost. Neither amount is derived from the other in this class,
        ''' and both are set only through their own properties.
        ''' </summary>
        <DataField("market_value")> _
        <DataMember(Name:="MarketValue", EmitDefaultValue:=False)> _
        Protected m_MarketValue As Decimal

        ''' <summary>
        ''' A text field handled by all three serialization callbacks. An all-whitespace name is not
        ''' sent and afterwards reads as an empty string.
        ''' </summary>
        <DataField("fire_district_name")> _
        <DataMember(Name:="FireDistrictName", EmitDefaultValue:=False)> _
        Protected m_FireDistrictName As String

        ''' <summary>
        ''' A Boolean with EmitDefaultValue:=False, so only True is ever written for this flag.
        ''' </summary>
        <DataField("inside_city")> _
        <DataMember(Name:="InsideCity", EmitDefaultValue:=False)> _
        Protected m_InsideCity As Boolean

        ''' <summary>
        ''' Same rule as InsideCity: True is sent, while False is left out and arrives as False.
        ''' </summary>
        <DataField("permitted_occupancy")> _
        <DataMember(Name:="PermittedOccupancy", EmitDefaultValue:=False)> _
        Protected m_PermittedOccupancy As Boolean

        ''' <summary>
        ''' BCEG and BCEGTypeId below are two separate Integer columns. Nothing here derives one
        ''' from the other.
        ''' </summary>
        <DataField("bceg")> _
        <DataMember(Name:="BCEG", EmitDefaultValue:=False)> _
        Protected m_BCEG As Integer

        ''' <summary>
        ''' The second of the BCEG pair, stored and sent independently of BCEG.
        ''' </summary>
        <DataField("bcegtype_id")> _
        <DataMember(Name:="BCEGTypeId", EmitDefaultValue:=False)> _
        Protected m_BCEGTypeId As Integer

        ''' <summary>
        ''' An Integer id with no lookup here. RoofDeckConstructionId, declared further down, is a
        ''' separate column.
        ''' </summary>
        <DataField("constructiontype_id")> _
        <DataMember(Name:="ConstructionTypeId", EmitDefaultValue:=False)> _
        Protected m_ConstructionTypeId As Integer

        ''' <summary>
        ''' Wiring, Plumbing, Heating and Roof are plain Integers, not IdValues. Their getters
        ''' return 0 when the value is unset rather than creating an object.
        ''' </summary>
        <DataField("wiring")> _
        <DataMember(Name:="Wiring", EmitDefaultValue:=False)> _
        Protected m_Wiring As Integer

        ''' <summary>
        ''' Same handling as Wiring: stored as given and omitted from the message when 0.
        ''' </summary>
        <DataField("plumbing")> _
        <DataMember(Name:="Plumbing", EmitDefaultValue:=False)> _
        Protected m_Plumbing As Integer

        ''' <summary>
        ''' Same handling as Wiring: stored as given and omitted from the message when 0.
        ''' </summary>
        <DataField("heating")> _
        <DataMember(Name:="Heating", EmitDefaultValue:=False)> _
        Protected m_Heating As Integer

        ''' <summary>
        ''' A different column from RoofTypeId and HurricaneRoofTypeId, which are declared later.
        ''' The three roof values are set and read independently.
        ''' </summary>
        <DataField("roof")> _
        <DataMember(Name:="Roof", EmitDefaultValue:=False)> _
        Protected m_Roof As Integer

        ''' <summary>
        ''' Pairs with StructureUsageDscr below, but nothing in this class fills the description
        ''' from the id or checks that the two match.
        ''' </summary>
        <DataField("structureusage_id")> _
        <DataMember(Name:="StructureUsageId", EmitDefaultValue:=False)> _
        Protected m_StructureUsageId As Integer

        ''' <summary>
        ''' A text description handled by the serialization callbacks. It is not rebuilt when
        ''' StructureUsageId changes.
        ''' </summary>
        <DataField("structureusage_dscr")> _
        <DataMember(Name:="StructureUsageDscr", EmitDefaultValue:=False)> _
        Protected m_StructureUsageDscr As String

        ''' <summary>
        ''' The base-calc and calc values for fire, EC and VMM are held as text, not numbers, and
        ''' this class does no arithmetic on them. They are only stored, blanked when they are all
        ''' whitespace, and restored to empty strings after a serialization pass.
        ''' </summary>
        <DataField("fire_basecalc")> _
        <DataMember(Name:="FireBaseCalc", EmitDefaultValue:=False)> _
        Protected m_FireBaseCalc As String

        ''' <summary>
        ''' Same text handling as FireBaseCalc.
        ''' </summary>
        <DataField("ec_basecalc")> _
        <DataMember(Name:="ECBaseCalc", EmitDefaultValue:=False)> _
        Protected m_ECBaseCalc As String

        ''' <summary>
        ''' Same text handling as FireBaseCalc.
        ''' </summary>
        <DataField("vmm_basecalc")> _
        <DataMember(Name:="VMMBaseCalc", EmitDefaultValue:=False)> _
        Protected m_VMMBaseCalc As String

        ''' <summary>
        ''' The calc strings, like the base-calc strings, are kept exactly as entered. A caller that
        ''' reads them as numbers has to parse them itself.
        ''' </summary>
        <DataField("fire_calc")> _
        <DataMember(Name:="FireCalc", EmitDefaultValue:=False)> _
        Protected m_FireCalc As String

        ''' <summary>
        ''' Same text handling as FireCalc.
        ''' </summary>
        <DataField("ec_calc")> _
        <DataMember(Name:="ECCalc", EmitDefaultValue:=False)> _
        Protected m_ECCalc As String

        ''' <summary>
        ''' Same text handling as FireCalc.
        ''' </summary>
        <DataField("vmm_calc")> _
        <DataMember(Name:="VMMCalc", EmitDefaultValue:=False)> _
        Protected m_VMMCalc As String

        ''' <summary>
        ''' A Decimal, so a limit of 0 is not written and arrives as 0, the same as a limit that was
        ''' never set.
        ''' </summary>
        <DataField("limit")> _
        <DataMember(Name:="Limit", EmitDefaultValue:=False)> _
        Protected m_Limit As Decimal

        ''' <summary>
        ''' Each peril here (fire, EC, VMM) carries three Decimal amounts: the premium, an annual
        ''' figure and a guaranteed-rate-period figure. This class stores them side by side and
        ''' computes none of them from another.
        ''' </summary>
        <DataField("fire_premium")> _
        <DataMember(Name:="FirePremium", EmitDefaultValue:=False)> _
        Protected m_FirePremium As Decimal

        ''' <summary>
        ''' Not derived from FirePremium in this class. Each amount is set on its own through its
        ''' own property.
        ''' </summary>
        <DataField("fire_premium_annual")> _
        <DataMember(Name:="FirePremiumAnnual", EmitDefaultValue:=False)> _
        Protected m_FirePremiumAnnual As Decimal

        ''' <summary>
        ''' The third fire amount, stored independently of the other two.
        ''' </summary>
        <DataField("fire_premium_guaranteed_rate_period")> _
        <DataMember(Name:="FirePremiumGuaranteedRatePeriod", EmitDefaultValue:=False)> _
        Protected m_FirePremiumGuaranteedRatePeriod As Decimal

        ''' <summary>
        ''' The EC amounts follow the same three-field pattern as the fire amounts above.
        ''' </summary>
        <DataField("ec_premium")> _
        <DataMember(Name:="ECPremium", EmitDefaultValue:=False)> _
        Protected m_ECPremium As Decimal

        ''' <summary>
        ''' Set independently of ECPremium.
        ''' </summary>
        <DataField("ec_premium_annual")> _
        <DataMember(Name:="ECPremiumAnnual", EmitDefaultValue:=False)> _
        Protected m_ECPremiumAnnual As Decimal

        ''' <summary>
        ''' The third EC amount, stored independently of the other two.
        ''' </summary>
        <DataField("ec_premium_guaranteed_rate_period")> _
        <DataMember(Name:="ECPremiumGuaranteedRatePeriod", EmitDefaultValue:=False)> _
        Protected m_ECPremiumGuaranteedRatePeriod As Decimal

        ''' <summary>
        ''' The VMM amounts follow the same three-field pattern as the fire and EC amounts.
        ''' </summary>
        <DataField("vmm_premium")> _
        <DataMember(Name:="VMMPremium", EmitDefaultValue:=False)> _
        Protected m_VMMPremium As Decimal

        ''' <summary>
        ''' Set independently of VMMPremium.
        ''' </summary>
        <DataField("vmm_premium_annual")> _
        <DataMember(Name:="VMMPremiumAnnual", EmitDefaultValue:=False)> _
        Protected m_VMMPremiumAnnual As Decimal

        ''' <summary>
        ''' The third VMM amount, stored independently of the other two.
        ''' </summary>
        <DataField("vmm_premium_guaranteed_rate_period")> _
        <DataMember(Name:="VMMPremiumGuaranteedRatePeriod", EmitDefaultValue:=False)> _
        Protected m_VMMPremiumGuaranteedRatePeriod As Decimal

        ''' <summary>
        ''' Premium is its own column. It is not summed from FirePremium, ECPremium and VMMPremium
        ''' in this class, so changing those leaves this value as it was.
        ''' </summary>
        <DataField("premium")> _
        <DataMember(Name:="Premium", EmitDefaultValue:=False)> _
        Protected m_Premium As Decimal

        ''' <summary>
        ''' Pairs with ConsentToRateBExplanation below. The amount is a Decimal that drops out of
        ''' the message at 0, while the explanation is text handled by the serialization callbacks.
        ''' </summary>
        <DataField("consenttorate_b_premium")> _
        <DataMember(Name:="ConsentToRateBPremium", EmitDefaultValue:=False)> _
        Protected m_ConsentToRateBPremium As Decimal

        ''' <summary>
        ''' Handled by all three serialization callbacks. An explanation made only of spaces is not
        ''' sent.
        ''' </summary>
        <DataField("consenttorate_b_explanation")> _
        <DataMember(Name:="ConsentToRateBExplanation", EmitDefaultValue:=False)> _
        Protected m_ConsentToRateBExplanation As String

        ''' <summary>
        ''' Follows the same amount-plus-explanation pairing as the consent-to-rate fields above.
        ''' </summary>
        <DataField("individual_risk_filing_b_premium")> _
        <DataMember(Name:="IndividualRiskFilingBPremium", EmitDefaultValue:=False)> _
        Protected m_IndividualRiskFilingBPremium As Decimal

        ''' <summary>
        ''' Text handled by the serialization callbacks.
        ''' </summary>
        <DataField("individual_risk_filing_b_explanation")> _
        <DataMember(Name:="IndividualRiskFilingBExplanation", EmitDefaultValue:=False)> _
        Protected m_IndividualRiskFilingBExplanation As String

        ''' <summary>
        ''' The amount half of the wind and hail pairing. The matching explanation follows.
        ''' </summary>
        <DataField("individual_risk_filing_wind_hail_os_premium")> _
        <DataMember(Name:="IndividualRiskFilingWindHailOSPremium", EmitDefaultValue:=False)> _
        Protected m_IndividualRiskFilingWindHailOSPremium As Decimal

        ''' <summary>
        ''' Handled by all three serialization callbacks, like the other explanation fields.
        ''' </summary>
        <DataField("individual_risk_filing_wind_hail_os_explanation")> _
        <DataMember(Name:="IndividualRiskFilingWindHailOSExplanation", EmitDefaultValue:=False)> _
        Protected m_IndividualRiskFilingWindHailOSExplanation As String

        ''' <summary>
        ''' Only True travels in the message. Nothing here clears the wind and hail amounts when
        ''' this flag is set.
        ''' </summary>
        <DataField("wind_hail_exclusion_os")> _
        <DataMember(Name:="WindHailExclusionOS", EmitDefaultValue:=False)> _
        Protected m_WindHailExclusionOS As Boolean

        ''' <summary>
        ''' Text handled by all three serialization callbacks.
        ''' </summary>
        <DataField("ctr_cov_involved_cov_os")> _
        <DataMember(Name:="CTRCovInvolvedCovOS", EmitDefaultValue:=False)> _
        Protected m_CTRCovInvolvedCovOS As String

        ''' <summary>
        ''' Text handled by all three serialization callbacks, like CTRCovInvolvedCovOS.
        ''' </summary>
        <DataField("ctr_cov_eliminated_cov_os")> _
        <DataMember(Name:="CTRCovEliminatedCovOS", EmitDefaultValue:=False)> _
        Protected m_CTRCovEliminatedCovOS As String

        ''' <summary>
        ''' A Decimal amount that is not derived from the premiums above in this class.
        ''' </summary>
        <DataField("normal_premium_cov_os")> _
        <DataMember(Name:="NormalPremiumCovOS", EmitDefaultValue:=False)> _
        Protected m_NormalPremiumCovOS As Decimal

        ''' <summary>
        ''' Its column, irf_prorata_wind_hail_os, follows the field name. Compare IRFProRataOS next,
        ''' whose column name differs from its field name.
        ''' </summary>
        <DataField("irf_prorata_wind_hail_os")> _
        <DataMember(Name:="IRFProRataWindHailOS", EmitDefaultValue:=False)> _
        Protected m_IRFProRataWindHailOS As Decimal

        ''' <summary>
        ''' The column is irf_prorata_cov_os, while the field and wire name drop "Cov". Search by
        ''' both names when tracing this value.
        ''' </summary>
        <DataField("irf_prorata_cov_os")> _
        <DataMember(Name:="IRFProRataOS", EmitDefaultValue:=False)> _
        Protected m_IRFProRataOS As Decimal

        ''' <summary>
        ''' One of three roof columns here, alongside Roof and HurricaneRoofTypeId. Each is set
        ''' through its own property, and none is derived from another.
        ''' </summary>
        <DataField("rooftype_id")> _
        <DataMember(Name:="RoofTypeId", EmitDefaultValue:=False)> _
        Protected m_RoofTypeId As Integer

        ''' <summary>
        ''' The hurricane and windstorm ids from here on are plain Integers with no checks. A value
        ''' of 0 is not written.
        ''' </summary>
        <DataField("hurricanewallconnectiontype_id")> _
        <DataMember(Name:="HurricaneWallConnectionTypeId", EmitDefaultValue:=False)> _
        Protected m_HurricaneWallConnectionTypeId As Integer

        ''' <summary>
        ''' An Integer id, left out of the message when it is 0.
        ''' </summary>
        <DataField("windowprotection_id")> _
        <DataMember(Name:="WindowProtectionId", EmitDefaultValue:=False)> _
        Protected m_WindowProtectionId As Integer

        ''' <summary>
        ''' An Integer id, left out of the message when it is 0.
        ''' </summary>
        <DataField("doortype_id")> _
        <DataMember(Name:="DoorTypeId", EmitDefaultValue:=False)> _
        Protected m_DoorTypeId As Integer

        ''' <summary>
        ''' Separate from RoofTypeId, with its own column hurricanerooftype_id.
        ''' </summary>
        <DataField("hurricanerooftype_id")> _
        <DataMember(Name:="HurricaneRoofTypeId", EmitDefaultValue:=False)> _
        Protected m_HurricaneRoofTypeId As Integer

        ''' <summary>
        ''' An Integer id. RoofDeckConstructionId, declared further down, is a separate column.
        ''' </summary>
        <DataField("roofdeckattachment_id")> _
        <DataMember(Name:="RoofDeckAttachmentId", EmitDefaultValue:=False)> _
        Protected m_RoofDeckAttachmentId As Integer

        ''' <summary>
        ''' This flag and the two Decimal amounts that follow are independent fields. Nothing here
        ''' sets the premium or limit to zero when the flag is False.
        ''' </summary>
        <DataField("minesubsidence")> _
        <DataMember(Name:="MineSubsidence", EmitDefaultValue:=False)> _
        Protected m_MineSubsidence As Boolean

        ''' <summary>
        ''' Sent only when it is not 0, whatever MineSubsidence holds.
        ''' </summary>
        <DataField("minesubsidence_premium")> _
        <DataMember(Name:="MineSubsidencePremium", EmitDefaultValue:=False)> _
        Protected m_MineSubsidencePremium As Decimal

        ''' <summary>
        ''' Sent only when it is not 0, whatever MineSubsidence holds.
        ''' </summary>
        <DataField("minesubsidence_limit")> _
        <DataMember(Name:="MineSubsidenceLimit", EmitDefaultValue:=False)> _
        Protected m_MineSubsidenceLimit As Decimal

        ''' <summary>
        ''' Separate from RoofDeckAttachmentId above. The two are set independently.
        ''' </summary>
        <DataField("roofdeckconstruction_id")> _
        <DataMember(Name:="RoofDeckConstructionId", EmitDefaultValue:=False)> _
        Protected m_RoofDeckConstructionId As Integer

        ''' <summary>
        ''' An Integer id, left out of the message when it is 0.
        ''' </summary>
        <DataField("hurricaneterritoryexposure_id")> _
        <DataMember(Name:="HurricaneTerritoryExposureId", EmitDefaultValue:=False)> _
        Protected m_HurricaneTerritoryExposureId As Integer

        ''' <summary>
        ''' An Integer id, left out of the message when it is 0.
        ''' </summary>
        <DataField("hurricanewindspeed_id")> _
        <DataMember(Name:="HurricaneWindSpeedId", EmitDefaultValue:=False)> _
        Protected m_HurricaneWindSpeedId As Integer

        ''' <summary>
        ''' An Integer id, left out of the message when it is 0.
        ''' </summary>
        <DataField("hurricaneinternalpressure_id")> _
        <DataMember(Name:="HurricaneInternalPressureId", EmitDefaultValue:=False)> _
        Protected m_HurricaneInternalPressureId As Integer ' change as per data conversion

        ' Windstorm
        <DataField("windbornedebrisflag")> _
        <DataMember(Name:="WindBorneDebrisFlag", EmitDefaultValue:=False)> _
        Protected m_WindBorneDebrisFlag As Boolean

        ' Windstorm
        <DataField("secondarywaterresistanceflag")> _
        <DataMember(Name:="SecondaryWaterResistanceFlag", EmitDefaultValue:=False)> _
        Protected m_SecondaryWaterResistanceFlag As Boolean

        ''' <summary>
        ''' The wire names AddedImageNum and DeletedImageNum map to the added_policyimage_num and
        ''' deleted_policyimage_num columns. As plain Integers, 0 is not written and arrives as 0.
        ''' </summary>
        <DataField("added_policyimage_num")> _
        <DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)> _
        Protected m_AddedImageNum As Integer

        ''' <summary>
        ''' Set through DeletedImageNum, which, like AddedImageNum, implements
        ''' IPDetObjWithAddedDeletedImageNum. No check here compares the deleted image number with
        ''' the added one.
        ''' </summary>
        <DataField("deleted_policyimage_num")> _
        <DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)> _
        Protected m_DeletedImageNum As Integer

        ''' <summary>
        ''' This member and the next one travel in the message but have no DataField, so they are
        ''' not columns of the OtherStructures table. They are registered in Children instead.
        ''' </summary>
        <DataMember(Name:="OtherStructuresProtectiveDevices", EmitDefaultValue:=False)> _
        Protected m_OtherStructuresProtectiveDevices As OtherStructuresProtectiveDevices

        ''' <summary>
        ''' Created on first read by the OtherStructuresCreditsAndDebits property, so a received
        ''' copy without this member still yields an object.
        ''' </summary>
        <DataMember(Name:="OtherStructuresCreditsAndDebits", EmitDefaultValue:=False)> _
        Protected m_OtherStructuresCreditsAndDebits As OtherStructuresCreditsAndDebits

        ''' <summary>
        ''' Cache for the Children property. It is not a data member, so it is never sent and starts
        ''' as Nothing on a received copy. The getter rebuilds it on first use.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of OtherStructures)
        ''' <summary>
        ''' Holds the interests reached through the OtherStructuresAdditionalInterestLink table
        ''' declared on the AdditionalInterests property. The list is not a column of this record,
        ''' and it stays Nothing until the getter or setter fills it.
        ''' </summary>
        <DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
        Protected m_AdditionalInterests As InsCollection(Of AdditionalInterest)
        ''' <summary>
        ''' Holds the coverages reached through the OtherStructuresCoverageLink table. Like the
        ''' interest list, it is not a column here and is Nothing until first used.
        ''' </summary>
        <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
        Protected m_Coverages As InsCollection(Of Coverage)

#End Region

#Region " Methods "

        ''' <summary>
        ''' Must match the name this class passes to SetFieldValue in UnitNum and the DataMember
        ''' name on m_OtherStructuresNum. All three read "OtherStructuresNum" and have to change
        ''' together.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
            ' Returns a constant and does not read m_OtherStructuresNum, so every instance gives
            ' the same answer.
            Return "OtherStructuresNum"
        End Function

        ''' <summary>
        ''' Must match the DataField on m_OtherStructuresNum and the otherstructures_num key column
        ''' named in the DataTable and LinkTable attributes.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
            ' Also a constant. It names the key column, whereas ParentUnitNumPropertyName returns
            ' the wire name.
            Return "otherstructures_num"
        End Function

        ''' <summary>
        ''' The body is empty, so a call through IObjWithParentUnitNum leaves every field of this
        ''' record as it was, whatever parentDatas holds, Nothing included.
        ''' </summary>
        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' The getter never returns Nothing. A missing IdValue is created straight into the field,
        ''' not through SetFieldValue, so reading the property does not go through the setter path.
        ''' </summary>
        Public Overridable Property UnitNum() As Objects.IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_OtherStructuresNum Is Nothing Then m_OtherStructuresNum = New Objects.IdValue
                ' Returns the field object itself, so changes made through the returned IdValue
                ' act on this record's key directly.
                Return m_OtherStructuresNum
            End Get
            Set(ByVal Value As Objects.IdValue)
                ' The name handed over is "OtherStructuresNum", not the property name UnitNum, in
                ' step with ParentUnitNumPropertyName.
                SetFieldValue(m_OtherStructuresNum, Value, "OtherStructuresNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Part of this record's key together with otherstructures_num. The getter creates an empty
        ''' IdValue when the field is Nothing, in the same way UnitNum does.
        ''' </summary>
        Public Overridable Property LocationNum() As Objects.IdValue
            Get
                ' Assigned straight to the field, so reading LocationNum on an empty record does
                ' not go through SetFieldValue.
                If m_LocationNum Is Nothing Then m_LocationNum = New Objects.IdValue
                Return m_LocationNum
            End Get
            Set(ByVal Value As Objects.IdValue)
                ' Passes "LocationNum", which here is both the property name and the DataMember
                ' name.
                SetFieldValue(m_LocationNum, Value, "LocationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Implements DisplayNum over the m_OtherStructuresDisplayNum field, a plain Integer, so
        ''' the getter returns 0 rather than Nothing when the value is unset.
        ''' </summary>
        Public Overridable Property DisplayNum() As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_OtherStructuresDisplayNum
            End Get
            Set(ByVal Value As Integer)
                ' The name handed to SetFieldValue is "OtherStructuresDisplayNum", the DataMember
                ' name, not the property name DisplayNum.
                SetFieldValue(m_OtherStructuresDisplayNum, Value, "OtherStructuresDisplayNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Not Overridable, unlike most properties here. PackageUnitNum, AddedImageNum,
        ''' DeletedImageNum and the four child properties are not Overridable either.
        ''' </summary>
        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PackagePartNum, Value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike PackagePartNum, this is an IdValue, and its getter creates an empty one when the
        ''' field is Nothing.
        ''' </summary>
        Public Property PackageUnitNum() As Objects.IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New Objects.IdValue
                Return m_PackageUnitNum
            End Get
            Set(ByVal Value As Objects.IdValue)
                SetFieldValue(m_PackageUnitNum, Value, "PackageUnitNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Each scalar property from here to DeletedImageNum follows one pattern. The getter
        ''' returns the field as it is, and the setter hands the field, the value, the property's
        ''' own name and True to SetFieldValue.
        ''' </summary>
        Public Overridable Property OccupancyTypeId() As Integer
            Get
                Return m_OccupancyTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_OccupancyTypeId, Value, "OccupancyTypeId", True)
            End Set
        End Property

        Public Overridable Property OccupancyStatusId() As Integer
            Get
                Return m_OccupancyStatusId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_OccupancyStatusId, Value, "OccupancyStatusId", True)
            End Set
        End Property

        ''' <summary>
        ''' The setter passes False on to SetFieldValue like any other value, even though False is
        ''' not written to the message.
        ''' </summary>
        Public Overridable Property Unoccupied() As Boolean
            Get
                Return m_Unoccupied
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_Unoccupied, Value, "Unoccupied", True)
            End Set
        End Property

        Public Overridable Property FormTypeId() As Integer
            Get
                Return m_FormTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_FormTypeId, Value, "FormTypeId", True)
            End Set
        End Property

        Public Overridable Property FeetFromFireHydrant() As Integer
            Get
                Return m_FeetFromFireHydrant
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_FeetFromFireHydrant, Value, "FeetFromFireHydrant", True)
            End Set
        End Property

        Public Overridable Property MilesFromFireStation() As Integer
            Get
                Return m_MilesFromFireStation
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_MilesFromFireStation, Value, "MilesFromFireStation", True)
            End Set
        End Property

        Public Overridable Property TerritoryNum() As Integer
            Get
                Return m_TerritoryNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_TerritoryNum, Value, "TerritoryNum", True)
            End Set
        End Property

        Public Overridable Property ProtectionClassId() As Integer
            Get
                Return m_ProtectionClassId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ProtectionClassId, Value, "ProtectionClassId", True)
            End Set
        End Property

        Public Overridable Property YearBuilt() As Integer
            Get
                Return m_YearBuilt
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_YearBuilt, Value, "YearBuilt", True)
            End Set
        End Property

        ''' <summary>
        ''' Make is the first of the text properties that the serialization callbacks normalise.
        ''' After a serialization or deserialization pass, an unset value holds an empty string
        ''' rather than Nothing.
        ''' </summary>
        Public Overridable Property Make() As String
            Get
                ' May return Nothing on a freshly constructed object, because no code in this
                ' class assigns the field before a serialization callback runs.
                Return m_Make
            End Get
            Set(ByVal Value As String)
                ' Stores the value as passed. A value made only of whitespace is kept until
                ' OnSerializingMethod blanks it.
                SetFieldValue(m_Make, Value, "Make", True)
            End Set
        End Property

        Public Overridable Property Model() As String
            Get
                Return m_Model
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Model, Value, "Model", True)
            End Set
        End Property

        Public Overridable Property SerialNumber() As String
            Get
                Return m_SerialNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_SerialNumber, Value, "SerialNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns the text as stored. A caller that needs a number has to parse it, and nothing
        ''' here makes sure it parses.
        ''' </summary>
        Public Overridable Property Length() As String
            Get
                Return m_Length
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Length, Value, "Length", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns the text as stored, like Length. No check ties the width to the length.
        ''' </summary>
        Public Overridable Property Width() As String
            Get
                Return m_Width
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Width, Value, "Width", True)
            End Set
        End Property

        Public Overridable Property StructureTypeId() As Integer
            Get
                Return m_StructureTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_StructureTypeId, Value, "StructureTypeId", True)
            End Set
        End Property

        Public Overridable Property NumberOfFamiliesId() As Integer
            Get
                Return m_NumberOfFamiliesId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_NumberOfFamiliesId, Value, "NumberOfFamiliesId", True)
            End Set
        End Property

        Public Overridable Property UsageId() As Integer
            Get
                Return m_UsageId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UsageId, Value, "UsageId", True)
            End Set
        End Property

        ''' <summary>
        ''' This is the Boolean flag, not the collection. AdditionalInterests, with an s, returns
        ''' the linked interests.
        ''' </summary>
        Public Overridable Property AdditionalInterest() As Boolean
            Get
                Return m_AdditionalInterest
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_AdditionalInterest, Value, "AdditionalInterest", True)
            End Set
        End Property

        ''' <summary>
        ''' A Decimal that returns 0 both when it is unset and when it was set to 0.
        ''' </summary>
        Public Overridable Property ReplacementCost() As Decimal
            Get
                Return m_ReplacementCost
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ReplacementCost, Value, "ReplacementCost", True)
            End Set
        End Property

        Public Overridable Property MarketValue() As Decimal
            Get
                Return m_MarketValue
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_MarketValue, Value, "MarketValue", True)
            End Set
        End Property

        Public Overridable Property FireDistrictName() As String
            Get
                Return m_FireDistrictName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FireDistrictName, Value, "FireDistrictName", True)
            End Set
        End Property

        Public Overridable Property InsideCity() As Boolean
            Get
                Return m_InsideCity
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_InsideCity, Value, "InsideCity", True)
            End Set
        End Property

        Public Overridable Property PermittedOccupancy() As Boolean
            Get
                Return m_PermittedOccupancy
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_PermittedOccupancy, Value, "PermittedOccupancy", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns the raw Integer. BCEGTypeId is read separately.
        ''' </summary>
        Public Overridable Property BCEG() As Integer
            Get
                Return m_BCEG
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BCEG, Value, "BCEG", True)
            End Set
        End Property

        Public Overridable Property BCEGTypeId() As Integer
            Get
                Return m_BCEGTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BCEGTypeId, Value, "BCEGTypeId", True)
            End Set
        End Property

        Public Overridable Property ConstructionTypeId() As Integer
            Get
                Return m_ConstructionTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ConstructionTypeId, Value, "ConstructionTypeId", True)
            End Set
        End Property

        Public Overridable Property Wiring() As Integer
            Get
                Return m_Wiring
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_Wiring, Value, "Wiring", True)
            End Set
        End Property

        Public Overridable Property Plumbing() As Integer
            Get
                Return m_Plumbing
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_Plumbing, Value, "Plumbing", True)
            End Set
        End Property

        Public Overridable Property Heating() As Integer
            Get
                Return m_Heating
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_Heating, Value, "Heating", True)
            End Set
        End Property

        Public Overridable Property Roof() As Integer
            Get
                Return m_Roof
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_Roof, Value, "Roof", True)
            End Set
        End Property

        Public Overridable Property StructureUsageId() As Integer
            Get
                Return m_StructureUsageId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_StructureUsageId, Value, "StructureUsageId", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored description, which is not looked up from StructureUsageId.
        ''' </summary>
        Public Overridable Property StructureUsageDscr() As String
            Get
                Return m_StructureUsageDscr
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_StructureUsageDscr, Value, "StructureUsageDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns text, possibly Nothing before any serialization pass.
        ''' </summary>
        Public Overridable Property FireBaseCalc() As String
            Get
                Return m_FireBaseCalc
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FireBaseCalc, Value, "FireBaseCalc", True)
            End Set
        End Property

        Public Overridable Property ECBaseCalc() As String
            Get
                Return m_ECBaseCalc
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ECBaseCalc, Value, "ECBaseCalc", True)
            End Set
        End Property

        Public Overridable Property VMMBaseCalc() As String
            Get
                Return m_VMMBaseCalc
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_VMMBaseCalc, Value, "VMMBaseCalc", True)
            End Set
        End Property

        Public Overridable Property FireCalc() As String
            Get
                Return m_FireCalc
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FireCalc, Value, "FireCalc", True)
            End Set
        End Property

        Public Overridable Property ECCalc() As String
            Get
                Return m_ECCalc
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ECCalc, Value, "ECCalc", True)
            End Set
        End Property

        Public Overridable Property VMMCalc() As String
            Get
                Return m_VMMCalc
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_VMMCalc, Value, "VMMCalc", True)
            End Set
        End Property

        ''' <summary>
        ''' A Decimal property with no range check, so a negative limit is stored as given.
        ''' </summary>
        Public Overridable Property Limit() As Decimal
            Get
                Return m_Limit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_Limit, Value, "Limit", True)
            End Set
        End Property

        Public Overridable Property FirePremium() As Decimal
            Get
                Return m_FirePremium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_FirePremium, Value, "FirePremium", True)
            End Set
        End Property

        Public Overridable Property FirePremiumAnnual() As Decimal
            Get
                Return m_FirePremiumAnnual
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_FirePremiumAnnual, Value, "FirePremiumAnnual", True)
            End Set
        End Property

        Public Overridable Property FirePremiumGuaranteedRatePeriod() As Decimal
            Get
                Return m_FirePremiumGuaranteedRatePeriod
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_FirePremiumGuaranteedRatePeriod, Value, "FirePremiumGuaranteedRatePeriod", True)
            End Set
        End Property

        Public Overridable Property ECPremium() As Decimal
            Get
                Return m_ECPremium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ECPremium, Value, "ECPremium", True)
            End Set
        End Property

        Public Overridable Property ECPremiumAnnual() As Decimal
            Get
                Return m_ECPremiumAnnual
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ECPremiumAnnual, Value, "ECPremiumAnnual", True)
            End Set
        End Property

        Public Overridable Property ECPremiumGuaranteedRatePeriod() As Decimal
            Get
                Return m_ECPremiumGuaranteedRatePeriod
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ECPremiumGuaranteedRatePeriod, Value, "ECPremiumGuaranteedRatePeriod", True)
            End Set
        End Property

        Public Overridable Property VMMPremium() As Decimal
            Get
                Return m_VMMPremium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_VMMPremium, Value, "VMMPremium", True)
            End Set
        End Property

        Public Overridable Property VMMPremiumAnnual() As Decimal
            Get
                Return m_VMMPremiumAnnual
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_VMMPremiumAnnual, Value, "VMMPremiumAnnual", True)
            End Set
        End Property

        Public Overridable Property VMMPremiumGuaranteedRatePeriod() As Decimal
            Get
                Return m_VMMPremiumGuaranteedRatePeriod
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_VMMPremiumGuaranteedRatePeriod, Value, "VMMPremiumGuaranteedRatePeriod", True)
            End Set
        End Property

        ''' <summary>
        ''' Reads only m_Premium. It does not add the per-peril premiums.
        ''' </summary>
        Public Overridable Property Premium() As Decimal
            Get
                Return m_Premium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_Premium, Value, "Premium", True)
            End Set
        End Property

        Public Overridable Property ConsentToRateBPremium() As Decimal
            Get
                Return m_ConsentToRateBPremium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ConsentToRateBPremium, Value, "ConsentToRateBPremium", True)
            End Set
        End Property

        Public Overridable Property ConsentToRateBExplanation() As String
            Get
                Return m_ConsentToRateBExplanation
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ConsentToRateBExplanation, Value, "ConsentToRateBExplanation", True)
            End Set
        End Property

        Public Overridable Property IndividualRiskFilingBPremium() As Decimal
            Get
                Return m_IndividualRiskFilingBPremium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_IndividualRiskFilingBPremium, Value, "IndividualRiskFilingBPremium", True)
            End Set
        End Property

        Public Overridable Property IndividualRiskFilingBExplanation() As String
            Get
                Return m_IndividualRiskFilingBExplanation
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_IndividualRiskFilingBExplanation, Value, "IndividualRiskFilingBExplanation", True)
            End Set
        End Property

        Public Overridable Property IndividualRiskFilingWindHailOSPremium() As Decimal
            Get
                Return m_IndividualRiskFilingWindHailOSPremium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_IndividualRiskFilingWindHailOSPremium, Value, "IndividualRiskFilingWindHailOSPremium", True)
            End Set
        End Property

        Public Overridable Property IndividualRiskFilingWindHailOSExplanation() As String
            Get
                Return m_IndividualRiskFilingWindHailOSExplanation
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_IndividualRiskFilingWindHailOSExplanation, Value, "IndividualRiskFilingWindHailOSExplanation", True)
            End Set
        End Property

        ''' <summary>
        ''' The flag is returned on its own, and the wind and hail amounts are not consulted.
        ''' </summary>
        Public Overridable Property WindHailExclusionOS() As Boolean
            Get
                Return m_WindHailExclusionOS
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_WindHailExclusionOS, Value, "WindHailExclusionOS", True)
            End Set
        End Property

        Public Overridable Property CTRCovInvolvedCovOS() As String
            Get
                Return m_CTRCovInvolvedCovOS
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CTRCovInvolvedCovOS, Value, "CTRCovInvolvedCovOS", True)
            End Set
        End Property

        Public Overridable Property CTRCovEliminatedCovOS() As String
            Get
                Return m_CTRCovEliminatedCovOS
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CTRCovEliminatedCovOS, Value, "CTRCovEliminatedCovOS", True)
            End Set
        End Property

        Public Overridable Property NormalPremiumCovOS() As Decimal
            Get
                Return m_NormalPremiumCovOS
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_NormalPremiumCovOS, Value, "NormalPremiumCovOS", True)
            End Set
        End Property

        Public Overridable Property IRFProRataWindHailOS() As Decimal
            Get
                Return m_IRFProRataWindHailOS
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_IRFProRataWindHailOS, Value, "IRFProRataWindHailOS", True)
            End Set
        End Property

        ''' <summary>
        ''' Passes "IRFProRataOS", the property and wire name, while the column stays
        ''' irf_prorata_cov_os.
        ''' </summary>
        Public Overridable Property IRFProRataOS() As Decimal
            Get
                Return m_IRFProRataOS
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_IRFProRataOS, Value, "IRFProRataOS", True)
            End Set
        End Property

        Public Overridable Property RoofTypeId() As Integer
            Get
                Return m_RoofTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_RoofTypeId, Value, "RoofTypeId", True)
            End Set
        End Property

        Public Overridable Property HurricaneWallConnectionTypeId() As Integer
            Get
                Return m_HurricaneWallConnectionTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_HurricaneWallConnectionTypeId, Value, "HurricaneWallConnectionTypeId", True)
            End Set
        End Property

        Public Overridable Property WindowProtectionId() As Integer
            Get
                Return m_WindowProtectionId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_WindowProtectionId, Value, "WindowProtectionId", True)
            End Set
        End Property

        Public Overridable Property DoorTypeId() As Integer
            Get
                Return m_DoorTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_DoorTypeId, Value, "DoorTypeId", True)
            End Set
        End Property

        Public Overridable Property HurricaneRoofTypeId() As Integer
            Get
                Return m_HurricaneRoofTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_HurricaneRoofTypeId, Value, "HurricaneRoofTypeId", True)
            End Set
        End Property

        Public Overridable Property RoofDeckAttachmentId() As Integer
            Get
                Return m_RoofDeckAttachmentId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_RoofDeckAttachmentId, Value, "RoofDeckAttachmentId", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns the flag only, and the two mine subsidence amounts are read through their own
        ''' properties.
        ''' </summary>
        Public Overridable Property MineSubsidence() As Boolean
            Get
                Return m_MineSubsidence
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_MineSubsidence, Value, "MineSubsidence", True)
            End Set
        End Property

        Public Overridable Property MineSubsidencePremium() As Decimal
            Get
                Return m_MineSubsidencePremium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_MineSubsidencePremium, Value, "MineSubsidencePremium", True)
            End Set
        End Property

        Public Overridable Property MineSubsidenceLimit() As Decimal
            Get
                Return m_MineSubsidenceLimit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_MineSubsidenceLimit, Value, "MineSubsidenceLimit", True)
            End Set
        End Property

        Public Overridable Property RoofDeckConstructionId() As Integer
            Get
                Return m_RoofDeckConstructionId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_RoofDeckConstructionId, Value, "RoofDeckConstructionId", True)
            End Set
        End Property

        Public Overridable Property HurricaneTerritoryExposureId() As Integer
            Get
                Return m_HurricaneTerritoryExposureId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_HurricaneTerritoryExposureId, Value, "HurricaneTerritoryExposureId", True)
            End Set
        End Property

        Public Overridable Property HurricaneWindSpeedId() As Integer
            Get
                Return m_HurricaneWindSpeedId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_HurricaneWindSpeedId, Value, "HurricaneWindSpeedId", True)
            End Set
        End Property

        Public Overridable Property HurricaneInternalPressureId() As Integer
            Get
                Return m_HurricaneInternalPressureId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_HurricaneInternalPressureId, Value, "HurricaneInternalPressureId", True)
            End Set
        End Property

        ''' <summary>
        ''' One of the two windstorm flags. Only True is written to the message.
        ''' </summary>
        Public Overridable Property WindBorneDebrisFlag() As Boolean
            Get
                Return m_WindBorneDebrisFlag
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_WindBorneDebrisFlag, Value, "WindBorneDebrisFlag", True)
            End Set
        End Property

        Public Overridable Property SecondaryWaterResistanceFlag() As Boolean
            Get
                Return m_SecondaryWaterResistanceFlag
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_SecondaryWaterResistanceFlag, Value, "SecondaryWaterResistanceFlag", True)
            End Set
        End Property

        ''' <summary>
        ''' Implements the interface member directly and is not Overridable.
        ''' </summary>
        Public Property AddedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return m_AddedImageNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AddedImageNum, Value, "AddedImageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Implements the interface member directly and is not Overridable, like AddedImageNum.
        ''' </summary>
        Public Property DeletedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return m_DeletedImageNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_DeletedImageNum, Value, "DeletedImageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The first list is this record's four key columns, in the order policy_id,
        ''' policyimage_num, location_num, otherstructures_num, followed by additionalinterest_num.
        ''' Each link row is therefore scoped to one structure at one location in one policy image.
        ''' </summary>
        <LinkTable("OtherStructuresAdditionalInterestLink", _
          New String() {"policy_id", "policyimage_num", "location_num", "otherstructures_num", "additionalinterest_num"}, _
          New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})> _
        Public Property AdditionalInterests() As InsCollection(Of AdditionalInterest)
            Get
                ' Never returns Nothing. The empty collection is assigned directly to the field,
                ' so reading it alone does not pass through SetFieldValue.
                If m_AdditionalInterests Is Nothing Then m_AdditionalInterests = New InsCollection(Of AdditionalInterest)
                Return m_AdditionalInterests
            End Get
            Set(ByVal Value As InsCollection(Of AdditionalInterest))
                ' Unlike the scalar setters, the last argument to SetFieldValue is False here and
                ' in the other three child setters.
                SetFieldValue(m_AdditionalInterests, Value, "AdditionalInterests", False)
            End Set
        End Property

        ''' <summary>
        ''' Same key pattern as the interest link, with coverage_num in place of
        ''' additionalinterest_num and placed before otherstructures_num. CoverageExposure tags
        ''' these coverages with the otherStructures exposure.
        ''' </summary>
        <LinkTable("OtherStructuresCoverageLink", _
           New String() {"policy_id", "policyimage_num", "location_num", "coverage_num", "otherstructures_num"}, _
           New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})> _
        <CoverageExposure(CoverageExposureID.otherStructures)> _
        Public Property Coverages() As InsCollection(Of Coverage)
            Get
                ' As with AdditionalInterests, an empty collection is created on first read and
                ' assigned without going through the setter.
                If m_Coverages Is Nothing Then
                    m_Coverages = New InsCollection(Of Coverage)
                End If
                Return m_Coverages
            End Get
            Set(ByVal Value As InsCollection(Of Coverage))
                ' Whatever this stores, the getter still returns an empty collection whenever it
                ' next finds the field Nothing.
                SetFieldValue(m_Coverages, Value, "Coverages", False)
            End Set
        End Property

        ''' <summary>
        ''' Not Overridable. The getter creates the object on first read, so callers get an instance
        ''' even when no protective devices were ever set.
        ''' </summary>
        Public Property OtherStructuresProtectiveDevices() As OtherStructuresProtectiveDevices
            Get
                ' Created on first read so callers never get Nothing, even on a copy received
                ' without this member.
                If m_OtherStructuresProtectiveDevices Is Nothing Then
                    ' Assigned directly to the field, not through SetFieldValue, so creating the
                    ' default object here makes no setter call.
                    m_OtherStructuresProtectiveDevices = New OtherStructuresProtectiveDevices
                    ' Called right after creation, so a default object made only because something
                    ' read this property starts with its change state reset, rather than looking
                    ' like an edit.
                    m_OtherStructuresProtectiveDevices.ResetIsChanged()
                End If
                ' Returns the field object itself, so edits through it change this record's child
                ' directly.
                Return m_OtherStructuresProtectiveDevices
            End Get
            Set(ByVal Value As OtherStructuresProtectiveDevices)
                SetFieldValue(m_OtherStructuresProtectiveDevices, Value, "OtherStructuresProtectiveDevices", False)
            End Set
        End Property


        ''' <summary>
        ''' Built the same way as OtherStructuresProtectiveDevices: created on first read and then
        ''' reset.
        ''' </summary>
        Public Property OtherStructuresCreditsAndDebits() As OtherStructuresCreditsAndDebits
            Get
                If m_OtherStructuresCreditsAndDebits Is Nothing Then
                    ' Assigned directly to the field, so no SetFieldValue call is made for this
                    ' default object.
                    m_OtherStructuresCreditsAndDebits = New OtherStructuresCreditsAndDebits
                    ' Same reason as for the protective devices: a default object created by a
                    ' read starts with its change state reset.
                    m_OtherStructuresCreditsAndDebits.ResetIsChanged()

                End If
                ' Returns the field object itself, not a copy made here.
                Return m_OtherStructuresCreditsAndDebits
            End Get
            Set(ByVal Value As OtherStructuresCreditsAndDebits)
                ' Passes False, as the other child setters do.
                SetFieldValue(m_OtherStructuresCreditsAndDebits, Value, "OtherStructuresCreditsAndDebits", False)
            End Set
        End Property

#End Region

#Region " Children Property "

        ''' <summary>
        ''' Built once per instance and cached in m_Children. It is constructed from MyBase.Children
        ''' and adds this class's four child members. Each entry's string key equals a property
        ''' name. The getter and setter lambdas go through the properties, so reading a child
        ''' through this list creates it when it is absent.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' The list is built only when the cache is Nothing, which includes the first read
                ' on a received copy, where the field starts as Nothing.
                If m_Children Is Nothing Then

                    ' Constructed from MyBase.Children, so the entries added below sit on top of
                    ' what the base class supplies.
                    m_Children = New Children(Of OtherStructures)(MyBase.Children)

                    ' The key "AdditionalInterests" matches the property name. The getter lambda
                    ' goes through the property, so fetching this child on a record with no
                    ' interests yields an empty collection, not Nothing.
                    m_Children.Add("AdditionalInterests", _
                                   Function(x As OtherStructures) x.AdditionalInterests, _
                                   Sub(x As OtherStructures, y As InsCollection(Of AdditionalInterest)) x.AdditionalInterests = y)

                    ' Goes through the Coverages property, so an absent list is created on read
                    ' and a set goes through its SetFieldValue call.
                    m_Children.Add("Coverages", _
                                   Function(x As OtherStructures) x.Coverages, _
                                   Sub(x As OtherStructures, y As InsCollection(Of Coverage)) x.Coverages = y)

                    ' The two single child objects are registered the same way as the collections.
                    ' They have no DataField on this record, so this list is how they are reached
                    ' alongside the linked collections.
                    m_Children.Add("OtherStructuresProtectiveDevices", _
                               Function(x As OtherStructures) x.OtherStructuresProtectiveDevices, _
                               Sub(x As OtherStructures, y As OtherStructuresProtectiveDevices) x.OtherStructuresProtectiveDevices = y)
                    ' The last of the four entries added on top of the base list. The getter
                    ' lambda creates a default object, with its change state reset, when none
                    ' exists.
                    m_Children.Add("OtherStructuresCreditsAndDebits", _
                               Function(x As OtherStructures) x.OtherStructuresCreditsAndDebits, _
                               Sub(x As OtherStructures, y As OtherStructuresCreditsAndDebits) x.OtherStructuresCreditsAndDebits = y)

                End If
                ' Later reads return this same cached list without adding the entries again.
                Return m_Children
            End Get
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Runs just before this object is written. Each text field that is Nothing, empty or only
        ''' whitespace is set to Nothing. With EmitDefaultValue:=False the member is then left out
        ''' of the message instead of being sent as an empty element. Example: Make = "   " and
        ''' Model = "X1" give a message that carries Model only. This changes the live object, and
        ''' OnSerializedMethod then turns the blanked fields into empty strings, so "   " reads back
        ''' as "" on the sending side too. Integer, Decimal, Boolean and IdValue fields need no
        ''' entry here, because their default values are already left out.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' do not save a null or empty string
            If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing
            ' Assigned straight to the field, so blanking a text value here makes no SetFieldValue
            ' call.
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
            If String.IsNullOrWhiteSpace(m_SerialNumber) Then m_SerialNumber = Nothing
            ' A dimension entered as whitespace is not sent and afterwards reads as "" on both
            ' sides.
            If String.IsNullOrWhiteSpace(m_Length) Then m_Length = Nothing
            ' Example: Width = "\t" is blanked and left out, while Width = "10" is sent as "10".
            If String.IsNullOrWhiteSpace(m_Width) Then m_Width = Nothing
            ' A fire district name of "  Main  " is not whitespace only, so it is sent with its
            ' spaces intact. Only names made entirely of whitespace are dropped.
            If String.IsNullOrWhiteSpace(m_FireDistrictName) Then m_FireDistrictName = Nothing
            If String.IsNullOrWhiteSpace(m_StructureUsageDscr) Then m_StructureUsageDscr = Nothing
            ' The calc strings are blanked by the same rule, so a calc of " " is omitted from the
            ' message.
            If String.IsNullOrWhiteSpace(m_FireBaseCalc) Then m_FireBaseCalc = Nothing
            If String.IsNullOrWhiteSpace(m_ECBaseCalc) Then m_ECBaseCalc = Nothing
            If String.IsNullOrWhiteSpace(m_VMMBaseCalc) Then m_VMMBaseCalc = Nothing
            If String.IsNullOrWhiteSpace(m_FireCalc) Then m_FireCalc = Nothing
            If String.IsNullOrWhiteSpace(m_ECCalc) Then m_ECCalc = Nothing
            If String.IsNullOrWhiteSpace(m_VMMCalc) Then m_VMMCalc = Nothing
            ' The explanation texts are blanked by the same test as the other text fields.
            If String.IsNullOrWhiteSpace(m_ConsentToRateBExplanation) Then m_ConsentToRateBExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_IndividualRiskFilingBExplanation) Then m_IndividualRiskFilingBExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_IndividualRiskFilingWindHailOSExplanation) Then m_IndividualRiskFilingWindHailOSExplanation = Nothing ' Windstorm
            If String.IsNullOrWhiteSpace(m_CTRCovInvolvedCovOS) Then m_CTRCovInvolvedCovOS = Nothing ' Windstorm
            ' This is the last of the 18 text fields. The same 18 appear, in the same order, in
            ' OnSerializedMethod and OnDeserializedMethod.
            If String.IsNullOrWhiteSpace(m_CTRCovEliminatedCovOS) Then m_CTRCovEliminatedCovOS = Nothing ' Windstorm

        End Sub

        ''' <summary>
        ''' Runs after the object has been written. It undoes the Nothing values set by
        ''' OnSerializingMethod, so the sender keeps working with non-null strings. The list must
        ''' name the same fields as the other two callbacks, or a field blanked before writing stays
        ''' Nothing afterwards.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' allow CType(,)(fieldname) in code to return a string
            If m_Make Is Nothing Then m_Make = String.Empty
            ' This pass tests Is Nothing only, so it also turns a field that was already Nothing
            ' before writing into an empty string. After one write, none of the 18 fields is
            ' Nothing.
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
            ' Example: Length = "  " became Nothing before writing and now becomes "", so the
            ' sender reads "" where it earlier held "  ".
            If m_Length Is Nothing Then m_Length = String.Empty
            If m_Width Is Nothing Then m_Width = String.Empty
            If m_FireDistrictName Is Nothing Then m_FireDistrictName = String.Empty
            If m_StructureUsageDscr Is Nothing Then m_StructureUsageDscr = String.Empty
            If m_FireBaseCalc Is Nothing Then m_FireBaseCalc = String.Empty
            If m_ECBaseCalc Is Nothing Then m_ECBaseCalc = String.Empty
            If m_VMMBaseCalc Is Nothing Then m_VMMBaseCalc = String.Empty
            If m_FireCalc Is Nothing Then m_FireCalc = String.Empty
            If m_ECCalc Is Nothing Then m_ECCalc = String.Empty
            If m_VMMCalc Is Nothing Then m_VMMCalc = String.Empty
            If m_ConsentToRateBExplanation Is Nothing Then m_ConsentToRateBExplanation = String.Empty
            If m_IndividualRiskFilingBExplanation Is Nothing Then m_IndividualRiskFilingBExplanation = String.Empty
            If m_IndividualRiskFilingWindHailOSExplanation Is Nothing Then m_IndividualRiskFilingWindHailOSExplanation = String.Empty ' Windstorm
            If m_CTRCovInvolvedCovOS Is Nothing Then m_CTRCovInvolvedCovOS = String.Empty ' Windstorm
            ' This is the last field restored. The sending object now holds "" wherever a value
            ' was blanked before writing.
            If m_CTRCovEliminatedCovOS Is Nothing Then m_CTRCovEliminatedCovOS = String.Empty ' Windstorm

        End Sub

        ''' <summary>
        ''' Runs on the receiving side after the object has been read. Members left out of the
        ''' message stay Nothing, and the data contract serializer runs no constructor or field
        ''' initializer. So this pass is what gives each text field an empty string instead of
        ''' Nothing. A new String field with a DataMember needs a line in all three callbacks.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' allow CType(,)(fieldname) in code to return a string
            If m_Make Is Nothing Then m_Make = String.Empty
            ' This pass tests Is Nothing only, so a received value of "   " from another sender
            ' stays "   ". Whitespace is blanked only on the writing side.
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
            ' A Length left out of the message, including one blanked by the sender, arrives as
            ' "".
            If m_Length Is Nothing Then m_Length = String.Empty
            If m_Width Is Nothing Then m_Width = String.Empty
            If m_FireDistrictName Is Nothing Then m_FireDistrictName = String.Empty
            If m_StructureUsageDscr Is Nothing Then m_StructureUsageDscr = String.Empty
            If m_FireBaseCalc Is Nothing Then m_FireBaseCalc = String.Empty
            If m_ECBaseCalc Is Nothing Then m_ECBaseCalc = String.Empty
            If m_VMMBaseCalc Is Nothing Then m_VMMBaseCalc = String.Empty
            If m_FireCalc Is Nothing Then m_FireCalc = String.Empty
            If m_ECCalc Is Nothing Then m_ECCalc = String.Empty
            If m_VMMCalc Is Nothing Then m_VMMCalc = String.Empty
            If m_ConsentToRateBExplanation Is Nothing Then m_ConsentToRateBExplanation = String.Empty
            If m_IndividualRiskFilingBExplanation Is Nothing Then m_IndividualRiskFilingBExplanation = String.Empty
            If m_IndividualRiskFilingWindHailOSExplanation Is Nothing Then m_IndividualRiskFilingWindHailOSExplanation = String.Empty ' Windstorm
            If m_CTRCovInvolvedCovOS Is Nothing Then m_CTRCovInvolvedCovOS = String.Empty ' Windstorm
            ' Once this runs, all 18 text fields on the received copy hold a string, never
            ' Nothing.
            If m_CTRCovEliminatedCovOS Is Nothing Then m_CTRCovEliminatedCovOS = String.Empty ' Windstorm

        End Sub

#End Region

    End Class

#End Region

End Namespace
