' Holds one flood policy record from an external source, attached to claim data, as a flat set of
' fields. Each field is mapped to a storage column through DataField and to a wire name through
' DataMember. There is no logic beyond property access: every getter returns its protected backing
' field, and every setter passes the field, the new value and the property's own name to
' SetFieldValue inherited from InsObject instead of assigning directly. Because the DataMember
' attributes sit on the fields, data contract serialization reads and writes the fields themselves
' and never runs those setters. The fields are the only state, and no call order is required.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums
Imports Diamond.Common.ErrorHandling
Imports Diamond.Common.Objects.Policy
Imports System
Imports Diamond.Common.Attributes
Imports Diamond.Common.Core
Imports Diamond.Common.Objects

Namespace Objects.Claims.ClaimControl
    ''' <summary>
    ''' The DataContract name and namespace together identify this type on the wire, so changing
    ''' either breaks exchange with peers built against the existing contract, even if every member
    ''' stays the same. No member sets Order, so the data contract serializer writes members
    ''' alphabetically, after those of InsObject, not in the order they are declared here. The
    ''' DataTable arguments are passed as given; the two strings in its array are exactly the column
    ''' names declared on m_PolicyId and m_PolicyImageNum below.
    ''' </summary>
    <Serializable(),
            DataContract(Name:="ExternalFloodInfo", [Namespace]:="http://schemas.example/common/objects/1.0"),
            DataTable("connection_company", "ExternalFloodInfo", "", {"policy_id", "policyimage_num"})>
    Public Class ExternalFloodInfo
        Inherits InsObject

        ''' <summary>
        ''' With EmitDefaultValue False, a PolicyId of 0 is left out of serialized output and reads
        ''' back as 0, so the wire cannot tell an unset id from an explicit zero. The same holds for
        ''' every Integer, Decimal and Boolean member below. This column name appears, with
        ''' policyimage_num, in the DataTable array on the class.
        ''' </summary>
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' Paired with m_PolicyId: both column names are listed in the class's DataTable attribute,
        ''' so renaming either column here without updating that array leaves the two out of step.
        ''' </summary>
        <DataField("policyimage_num"), DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Integer

        ''' <summary>
        ''' String members are omitted from output only when they are Nothing; an empty string is
        ''' still written. So for text fields, unlike the numeric and Boolean ones, a consumer can
        ''' tell "not set" from "set to blank".
        ''' </summary>
        <DataField("naic"), DataMember(Name:="NAIC", EmitDefaultValue:=False)>
        Protected m_NAIC As String

        ''' <summary>
        ''' One of three fields whose DataField carries a second True argument, along with eff_date
        ''' and exp_date. Any code that treats those columns differently depends on that flag, so
        ''' keep it when copying this attribute to a new field.
        ''' </summary>
        <DataField("policy", True), DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String

        <DataField("policy_form"), DataMember(Name:="PolicyForm", EmitDefaultValue:=False)>
        Protected m_PolicyForm As String

        ''' <summary>
        ''' Like every date in this class it is typed InsDateTime rather than DateTime. With
        ''' EmitDefaultValue False it is dropped from output only when it equals the default value
        ''' of InsDateTime.
        ''' </summary>
        <DataField("eff_date", True), DataMember(Name:="PolicyEffectiveDate", EmitDefaultValue:=False)>
        Protected m_PolicyEffectiveDate As InsDateTime

        <DataField("policy_status"), DataMember(Name:="PolicyStatus", EmitDefaultValue:=False)>
        Protected m_PolicyStatus As String

        <DataField("exp_date", True), DataMember(Name:="PolicyExpirationDate", EmitDefaultValue:=False)>
        Protected m_PolicyExpirationDate As InsDateTime

        <DataField("most_recent_endorsement_date"), DataMember(Name:="MostRecentEndorsementDate", EmitDefaultValue:=False)>
        Protected m_MostRecentEndorsementDate As InsDateTime

        ''' <summary>
        ''' False is never written for this Boolean, so a reader sees the member only when it is
        ''' True and must treat its absence as False. IsRenewalPolicy and the string
        ''' NewOrRenewalPolicy are stored independently, and nothing here keeps them consistent.
        ''' </summary>
        <DataField("is_renewal_policy"), DataMember(Name:="IsRenewalPolicy", EmitDefaultValue:=False)>
        Protected m_IsRenewalPolicy As Boolean

        ''' <summary>
        ''' The column is external_policy_trans_type but the wire name is NewOrRenewalPolicy. The
        ''' DataField string and the DataMember Name are independent, so a search by either name
        ''' alone misses the other; keep both in mind when renaming.
        ''' </summary>
        <DataField("external_policy_trans_type"), DataMember(Name:="NewOrRenewalPolicy", EmitDefaultValue:=False)>
        Protected m_NewOrRenewalPolicy As String

        <DataField("waiting_period"), DataMember(Name:="WaitingPeriod", EmitDefaultValue:=False)>
        Protected m_WaitingPeriod As String

        <DataField("is_rollover_policy"), DataMember(Name:="IsRolloverPolicy", EmitDefaultValue:=False)>
        Protected m_IsRolloverPolicy As Boolean

        <DataField("construction_date"), DataMember(Name:="ConstructionDate", EmitDefaultValue:=False)>
        Protected m_ConstructionDate As InsDateTime

        <DataField("occupancy_type_dscr"), DataMember(Name:="OccupancyTypeDscr", EmitDefaultValue:=False)>
        Protected m_OccupancyTypeDscr As String

        <DataField("building_description"), DataMember(Name:="BuildingDscr", EmitDefaultValue:=False)>
        Protected m_BuildingDscr As String

        <DataField("condo_dscr"), DataMember(Name:="CondoDscr", EmitDefaultValue:=False)>
        Protected m_CondoDscr As String

        <DataField("basement_enclosure_type_dscr"), DataMember(Name:="BasementEnclosureTypeDscr", EmitDefaultValue:=False)>
        Protected m_BasementEnclosureTypeDscr As String

        <DataField("post_firm"), DataMember(Name:="PostFirm", EmitDefaultValue:=False)>
        Protected m_PostFirm As String

        <DataField("is_elevated_building"), DataMember(Name:="IsElevatedBuilding", EmitDefaultValue:=False)>
        Protected m_IsElevatedBuilding As Boolean

        <DataField("obstruction_type_dscr"), DataMember(Name:="ObstructionTypeDscr", EmitDefaultValue:=False)>
        Protected m_ObstructionTypeDscr As String

        <DataField("elevated_foundation_type_dscr"), DataMember(Name:="ElevatedFoundationTypeDscr", EmitDefaultValue:=False)>
        Protected m_ElevatedFoundationTypeDscr As String

        <DataField("principal_residence"), DataMember(Name:="PrincipalResidence", EmitDefaultValue:=False)>
        Protected m_PrincipalResidence As String

        <DataField("flood_zone"), DataMember(Name:="FloodZone", EmitDefaultValue:=False)>
        Protected m_FloodZone As String

        ''' <summary>
        ''' NumberOfFloors is an Integer, while the limits, areas and elevations around it are
        ''' strings. Those string values are kept exactly as received and never parsed here, so
        ''' arithmetic on them has to convert first and must handle text that is empty, Nothing or
        ''' not numeric.
        ''' </summary>
        <DataField("number_of_floors"), DataMember(Name:="NumberOfFloors", EmitDefaultValue:=False)>
        Protected m_NumberOfFloors As Integer

        ''' <summary>
        ''' BuildingPolicyLimit is a String, but the matching deductible in
        ''' m_BuildingDeductibleAmount is a Decimal. Comparing a limit with its deductible therefore
        ''' needs this field parsed first; an empty or Nothing limit is stored unchanged.
        ''' </summary>
        <DataField("building_policy_limit"), DataMember(Name:="BuildingPolicyLimit", EmitDefaultValue:=False)>
        Protected m_BuildingPolicyLimit As String

        ''' <summary>
        ''' A deductible of 0 is not written to serialized output, and a reader gets 0 back. That is
        ''' indistinguishable from a deductible that was never supplied; m_ContentsDeductibleAmount
        ''' behaves the same way.
        ''' </summary>
        <DataField("building_deductible_amount"), DataMember(Name:="BuildingDeductibleAmount", EmitDefaultValue:=False)>
        Protected m_BuildingDeductibleAmount As Decimal

        ''' <summary>
        ''' The contents limit follows the building pattern: a String limit beside a Decimal
        ''' deductible, with nothing in the class relating the two or checking that the deductible
        ''' stays below the limit.
        ''' </summary>
        <DataField("contents_policy_limit"), DataMember(Name:="ContentsPolicyLimit", EmitDefaultValue:=False)>
        Protected m_ContentsPolicyLimit As String

        <DataField("contents_deductible_amount"), DataMember(Name:="ContentsDeductibleAmount", EmitDefaultValue:=False)>
        Protected m_ContentsDeductibleAmount As Decimal

        <DataField("policy_original_coverage_date"), DataMember(Name:="PolicyOriginalCoverageDate", EmitDefaultValue:=False)>
        Protected m_PolicyOriginalCoverageDate As InsDateTime

        <DataField("cancel_reason"), DataMember(Name:="CancelReason", EmitDefaultValue:=False)>
        Protected m_CancelReason As String

        ''' <summary>
        ''' Column external_transaction_date appears as NFIPTransactionDate both on the wire and as
        ''' the property name, another place where storage and contract names differ.
        ''' </summary>
        <DataField("external_transaction_date"), DataMember(Name:="NFIPTransactionDate", EmitDefaultValue:=False)>
        Protected m_NFIPTransactionDate As InsDateTime

        <DataField("cancel_effective_date"), DataMember(Name:="CancelEffectiveDate", EmitDefaultValue:=False)>
        Protected m_CancelEffectiveDate As InsDateTime

        ''' <summary>
        ''' Column external_policy_number maps to NFIPPolicyNumber. It is separate from
        ''' m_PolicyNumber (column policy), m_SystemPolicyNumber and m_PreviousPolicyNumber, four
        ''' distinct policy-number strings that the class stores without relating them.
        ''' </summary>
        <DataField("external_policy_number"), DataMember(Name:="NFIPPolicyNumber", EmitDefaultValue:=False)>
        Protected m_NFIPPolicyNumber As String

        <DataField("application_date"), DataMember(Name:="ApplicationDate", EmitDefaultValue:=False)>
        Protected m_ApplicationDate As InsDateTime

        <DataField("system_policy_number"), DataMember(Name:="SystemPolicyNumber", EmitDefaultValue:=False)>
        Protected m_SystemPolicyNumber As String

        <DataField("premium_payee"), DataMember(Name:="PremiumPayee", EmitDefaultValue:=False)>
        Protected m_PremiumPayee As String

        <DataField("previous_policy_number"), DataMember(Name:="PreviousPolicyNumber", EmitDefaultValue:=False)>
        Protected m_PreviousPolicyNumber As String

        <DataField("billing_status"), DataMember(Name:="BillingStatus", EmitDefaultValue:=False)>
        Protected m_BillingStatus As String

        <DataField("insurance_to_value_ratio"), DataMember(Name:="InsuranceToValueRatio", EmitDefaultValue:=False)>
        Protected m_InsuranceToValueRatio As String

        ''' <summary>
        ''' IsMobileHome sits beside the Mobile fields for width, length, make, year, model, serial
        ''' number, anchor and installation. No code here clears those fields or requires them based
        ''' on this flag; they are stored whatever its value.
        ''' </summary>
        <DataField("is_mobile_home"), DataMember(Name:="IsMobileHome", EmitDefaultValue:=False)>
        Protected m_IsMobileHome As Boolean

        ''' <summary>
        ''' ReplacementCostValueOfBuilding is a Decimal, while InsuranceToValueRatio is a String.
        ''' The ratio is stored as received and is not derived from this value or from the limits.
        ''' </summary>
        <DataField("replacement_cost_value_of_building"), DataMember(Name:="ReplacementCostValueOfBuilding", EmitDefaultValue:=False)>
        Protected m_ReplacementCostValueOfBuilding As Decimal

        <DataField("mobile_width"), DataMember(Name:="MobileWidth", EmitDefaultValue:=False)>
        Protected m_MobileWidth As String

        <DataField("is_building_under_construction"), DataMember(Name:="IsBuildingUnderConstruction", EmitDefaultValue:=False)>
        Protected m_IsBuildingUnderConstruction As Boolean

        <DataField("mobile_length"), DataMember(Name:="MobileLength", EmitDefaultValue:=False)>
        Protected m_MobileLength As String

        <DataField("number_of_units"), DataMember(Name:="NumberOfUnits", EmitDefaultValue:=False)>
        Protected m_NumberOfUnits As Integer

        <DataField("mobile_make"), DataMember(Name:="MobileMake", EmitDefaultValue:=False)>
        Protected m_MobileMake As String

        <DataField("diagram_number"), DataMember(Name:="DiagramNumber", EmitDefaultValue:=False)>
        Protected m_DiagramNumber As String

        ''' <summary>
        ''' MobileYear is an Integer while MobileWidth and MobileLength are strings. A year of 0 is
        ''' therefore dropped from serialized output, whereas an empty width string is still
        ''' written, because strings are omitted only when Nothing.
        ''' </summary>
        <DataField("mobile_year"), DataMember(Name:="MobileYear", EmitDefaultValue:=False)>
        Protected m_MobileYear As Integer

        <DataField("is_basement_below_grade"), DataMember(Name:="IsBasementBelowGrade", EmitDefaultValue:=False)>
        Protected m_IsBasementBelowGrade As Boolean

        <DataField("mobile_model"), DataMember(Name:="MobileModel", EmitDefaultValue:=False)>
        Protected m_MobileModel As String

        <DataField("is_garage_attached"), DataMember(Name:="IsGarageAttached", EmitDefaultValue:=False)>
        Protected m_IsGarageAttached As Boolean

        <DataField("mobile_serial_number"), DataMember(Name:="MobileSerialNumber", EmitDefaultValue:=False)>
        Protected m_MobileSerialNumber As String

        <DataField("garage_area"), DataMember(Name:="GarageArea", EmitDefaultValue:=False)>
        Protected m_GarageArea As String

        ''' <summary>
        ''' IsMobileAddition and the MobileAddition width and length strings are independent.
        ''' Nothing enforces that dimensions are present only when the flag is True.
        ''' </summary>
        <DataField("is_mobile_addition"), DataMember(Name:="IsMobileAddition", EmitDefaultValue:=False)>
        Protected m_IsMobileAddition As Boolean

        ''' <summary>
        ''' GarageHasOpenings, GarageNumberOfOpenings and GarageAreaOfOpenings are kept separately.
        ''' A flag of False and a count of 0 are both omitted when serialized, while the area string
        ''' is omitted only when Nothing, so a record can carry an area with no count on the wire.
        ''' </summary>
        <DataField("garage_has_openings"), DataMember(Name:="GarageHasOpenings", EmitDefaultValue:=False)>
        Protected m_GarageHasOpenings As Boolean

        <DataField("mobile_addition_width"), DataMember(Name:="MobileAdditionWidth", EmitDefaultValue:=False)>
        Protected m_MobileAdditionWidth As String

        <DataField("garage_number_of_openings"), DataMember(Name:="GarageNumberOfOpenings", EmitDefaultValue:=False)>
        Protected m_GarageNumberOfOpenings As Integer

        <DataField("mobile_addition_length"), DataMember(Name:="MobileAdditionLength", EmitDefaultValue:=False)>
        Protected m_MobileAdditionLength As String

        <DataField("garage_area_of_openings"), DataMember(Name:="GarageAreaOfOpenings", EmitDefaultValue:=False)>
        Protected m_GarageAreaOfOpenings As String

        <DataField("mobile_anchor_type_dscr"), DataMember(Name:="MobileAnchorTypeDscr", EmitDefaultValue:=False)>
        Protected m_MobileAnchorTypeDscr As String

        ''' <summary>
        ''' IsEnclosureFull, IsEnclosurePartial and IsEnclosureLattice are three separate Booleans,
        ''' so more than one can be True at once. The class does not make them exclusive, and
        ''' m_EnclosureTypeDscr is stored alongside them without being checked against them.
        ''' </summary>
        <DataField("is_enclosure_full"), DataMember(Name:="IsEnclosureFull", EmitDefaultValue:=False)>
        Protected m_IsEnclosureFull As Boolean

        <DataField("mobile_anchor_other"), DataMember(Name:="MobileAnchorOther", EmitDefaultValue:=False)>
        Protected m_MobileAnchorOther As String

        <DataField("is_enclosure_partial"), DataMember(Name:="IsEnclosurePartial", EmitDefaultValue:=False)>
        Protected m_IsEnclosurePartial As Boolean

        <DataField("mobile_installation_type_dscr"), DataMember(Name:="MobileInstallationTypeDscr", EmitDefaultValue:=False)>
        Protected m_MobileInstallationTypeDscr As String

        <DataField("is_enclosure_lattice"), DataMember(Name:="IsEnclosureLattice", EmitDefaultValue:=False)>
        Protected m_IsEnclosureLattice As Boolean

        <DataField("enclosure_type_dscr"), DataMember(Name:="EnclosureTypeDscr", EmitDefaultValue:=False)>
        Protected m_EnclosureTypeDscr As String

        <DataField("enclosure_area"), DataMember(Name:="EnclosureArea", EmitDefaultValue:=False)>
        Protected m_EnclosureArea As String

        ''' <summary>
        ''' Vent data follows the same split as the garage openings: a Boolean flag, an Integer
        ''' count and a String area, each serialized under its own rule for default values.
        ''' </summary>
        <DataField("is_enclosure_vented"), DataMember(Name:="IsEnclosureVented", EmitDefaultValue:=False)>
        Protected m_IsEnclosureVented As Boolean

        <DataField("enclosure_number_of_vents"), DataMember(Name:="EnclosureNumberOfVents", EmitDefaultValue:=False)>
        Protected m_EnclosureNumberOfVents As Integer

        <DataField("enclosure_area_of_vents"), DataMember(Name:="EnclosureAreaOfVents", EmitDefaultValue:=False)>
        Protected m_EnclosureAreaOfVents As String

        ''' <summary>
        ''' Every elevation reading from here through m_ElevationOfNextHighestFloor is a string.
        ''' That includes DifferenceInElevation, which is stored rather than computed from the
        ''' others, so changing one elevation leaves the difference as it was.
        ''' </summary>
        <DataField("base_flood_elevation"), DataMember(Name:="BaseFloodElevation", EmitDefaultValue:=False)>
        Protected m_BaseFloodElevation As String

        <DataField("lowest_adjacent_grade"), DataMember(Name:="LowestAdjacentGrade", EmitDefaultValue:=False)>
        Protected m_LowestAdjacentGrade As String

        <DataField("lowest_floor_elevation"), DataMember(Name:="LowestFloorElevation", EmitDefaultValue:=False)>
        Protected m_LowestFloorElevation As String

        <DataField("highest_adjacent_grade"), DataMember(Name:="HighestAdjacentGrade", EmitDefaultValue:=False)>
        Protected m_HighestAdjacentGrade As String

        <DataField("difference_in_elevation"), DataMember(Name:="DifferenceInElevation", EmitDefaultValue:=False)>
        Protected m_DifferenceInElevation As String

        <DataField("elevation_of_next_highest_floor"), DataMember(Name:="ElevationOfNextHighestFloor", EmitDefaultValue:=False)>
        Protected m_ElevationOfNextHighestFloor As String

        <DataField("elevation_certificate_type_dscr"), DataMember(Name:="ElevationCertificateTypeDscr", EmitDefaultValue:=False)>
        Protected m_ElevationCertificateTypeDscr As String

        ''' <summary>
        ''' Flood-proofing, wave-height adjustment and the elevation certificate fields are stored
        ''' as independent values. A True flag here does not require a certificate date or type to
        ''' be present.
        ''' </summary>
        <DataField("is_flood_proofed"), DataMember(Name:="IsFloodProofed", EmitDefaultValue:=False)>
        Protected m_IsFloodProofed As Boolean

        <DataField("elevation_certificate_date"), DataMember(Name:="ElevationCertificateDate", EmitDefaultValue:=False)>
        Protected m_ElevationCertificateDate As InsDateTime

        <DataField("is_wave_height_adjusted"), DataMember(Name:="IsWaveHeightAdjusted", EmitDefaultValue:=False)>
        Protected m_IsWaveHeightAdjusted As Boolean

        ''' <summary>
        ''' Community, map suffix and map panel values are plain text with no format check. The
        ''' related Booleans for regular program and special flood hazard area are set separately
        ''' and are not derived from the zone or the map values.
        ''' </summary>
        <DataField("community_id_dscr"), DataMember(Name:="CommunityIdDscr", EmitDefaultValue:=False)>
        Protected m_CommunityIdDscr As String

        <DataField("is_regular_program"), DataMember(Name:="IsRegularProgram", EmitDefaultValue:=False)>
        Protected m_IsRegularProgram As Boolean

        <DataField("map_suffix"), DataMember(Name:="MapSuffix", EmitDefaultValue:=False)>
        Protected m_MapSuffix As String

        <DataField("is_special_flood_hazard_area"), DataMember(Name:="IsSpecialFloodHazardArea", EmitDefaultValue:=False)>
        Protected m_IsSpecialFloodHazardArea As Boolean

        <DataField("map_panel_number_dscr"), DataMember(Name:="MapPanelNumberDscr", EmitDefaultValue:=False)>
        Protected m_MapPanelNumberDscr As String

        <DataField("title_transfer_date"), DataMember(Name:="TitleTransferDate", EmitDefaultValue:=False)>
        Protected m_TitleTransferDate As InsDateTime

        <DataField("is_unincorporated_county"), DataMember(Name:="IsUnincorporatedCounty", EmitDefaultValue:=False)>
        Protected m_IsUnincorporatedCounty As Boolean

        <DataField("rating_method"), DataMember(Name:="RatingMethod", EmitDefaultValue:=False)>
        Protected m_RatingMethod As String

        <DataField("post_firm_zone_id_dscr"), DataMember(Name:="PostFirmZoneIdDscr", EmitDefaultValue:=False)>
        Protected m_PostFirmZoneIdDscr As String

        ''' <summary>
        ''' Unlike the Decimal deductibles and replacement cost, ICCPremium is stored as text.
        ''' Totals built from it need a parse that copes with Nothing or empty input.
        ''' </summary>
        <DataField("icc_premium"), DataMember(Name:="ICCPremium", EmitDefaultValue:=False)>
        Protected m_ICCPremium As String

        <DataField("is_household_contents"), DataMember(Name:="IsHouseholdContents", EmitDefaultValue:=False)>
        Protected m_IsHouseholdContents As Boolean

        ''' <summary>
        ''' Every property in this class has the same shape: the getter returns the protected field
        ''' with no conversion or default, and the setter calls SetFieldValue with the property name
        ''' as a literal string instead of assigning. New fields added in this shape reach InsObject
        ''' through the same path as the existing ones.
        ''' </summary>
        Public Property PolicyId As Integer
            Get
                ' The getter returns the raw field, so an instance deserialized from input that
                ' lacks PolicyId returns 0 here rather than failing.
                Return m_PolicyId
            End Get
            Set(value As Integer)
                ' The name argument is a plain string literal, so renaming the property leaves it
                ' stale without any compile error. Every setter's third argument currently equals
                ' its own property name exactly.
                SetFieldValue(m_PolicyId, value, "PolicyId")
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                ' Because the fields are Protected, a subclass can assign m_PolicyImageNum
                ' directly and skip SetFieldValue. Only changes made through this setter take that
                ' path.
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum")
            End Set
        End Property

        Public Property NAIC As String
            Get
                Return m_NAIC
            End Get
            Set(value As String)
                ' The value reaches SetFieldValue unchanged, including Nothing or an empty string;
                ' no trimming or validation happens in this class for any string property.
                SetFieldValue(m_NAIC, value, "NAIC")
            End Set
        End Property

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber")
            End Set
        End Property

        Public Property PolicyForm As String
            Get
                Return m_PolicyForm
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyForm, value, "PolicyForm")
            End Set
        End Property

        Public Property PolicyEffectiveDate As InsDateTime
            Get
                Return m_PolicyEffectiveDate
            End Get
            Set(value As InsDateTime)
                ' The InsDateTime value is passed to SetFieldValue as given; nothing here checks
                ' it against PolicyExpirationDate, so an effective date later than the expiration
                ' date is accepted.
                SetFieldValue(m_PolicyEffectiveDate, value, "PolicyEffectiveDate")
            End Set
        End Property

        Public Property PolicyStatus As String
            Get
                Return m_PolicyStatus
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyStatus, value, "PolicyStatus")
            End Set
        End Property

        Public Property PolicyExpirationDate As InsDateTime
            Get
                Return m_PolicyExpirationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_PolicyExpirationDate, value, "PolicyExpirationDate")
            End Set
        End Property

        Public Property MostRecentEndorsementDate As InsDateTime
            Get
                Return m_MostRecentEndorsementDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_MostRecentEndorsementDate, value, "MostRecentEndorsementDate")
            End Set
        End Property

        Public Property IsRenewalPolicy As Boolean
            Get
                Return m_IsRenewalPolicy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsRenewalPolicy, value, "IsRenewalPolicy")
            End Set
        End Property

        Public Property NewOrRenewalPolicy As String
            Get
                ' Returns the stored text only; it is not derived from IsRenewalPolicy, so the two
                ' can disagree if they are set separately.
                Return m_NewOrRenewalPolicy
            End Get
            Set(value As String)
                SetFieldValue(m_NewOrRenewalPolicy, value, "NewOrRenewalPolicy")
            End Set
        End Property

        Public Property WaitingPeriod As String
            Get
                Return m_WaitingPeriod
            End Get
            Set(value As String)
                SetFieldValue(m_WaitingPeriod, value, "WaitingPeriod")
            End Set
        End Property

        Public Property IsRolloverPolicy As Boolean
            Get
                Return m_IsRolloverPolicy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsRolloverPolicy, value, "IsRolloverPolicy")
            End Set
        End Property

        Public Property ConstructionDate As InsDateTime
            Get
                Return m_ConstructionDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ConstructionDate, value, "ConstructionDate")
            End Set
        End Property

        Public Property OccupancyTypeDscr As String
            Get
                Return m_OccupancyTypeDscr
            End Get
            Set(value As String)
                SetFieldValue(m_OccupancyTypeDscr, value, "OccupancyTypeDscr")
            End Set
        End Property

        Public Property BuildingDscr As String
            Get
                Return m_BuildingDscr
            End Get
            Set(value As String)
                SetFieldValue(m_BuildingDscr, value, "BuildingDscr")
            End Set
        End Property

        Public Property CondoDscr As String
            Get
                Return m_CondoDscr
            End Get
            Set(value As String)
                SetFieldValue(m_CondoDscr, value, "CondoDscr")
            End Set
        End Property

        Public Property BasementEnclosureTypeDscr As String
            Get
                Return m_BasementEnclosureTypeDscr
            End Get
            Set(value As String)
                SetFieldValue(m_BasementEnclosureTypeDscr, value, "BasementEnclosureTypeDscr")
            End Set
        End Property

        Public Property PostFirm As String
            Get
                Return m_PostFirm
            End Get
            Set(value As String)
                SetFieldValue(m_PostFirm, value, "PostFirm")
            End Set
        End Property

        Public Property IsElevatedBuilding As Boolean
            Get
                Return m_IsElevatedBuilding
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsElevatedBuilding, value, "IsElevatedBuilding")
            End Set
        End Property

        Public Property ObstructionTypeDscr As String
            Get
                Return m_ObstructionTypeDscr
            End Get
            Set(value As String)
                SetFieldValue(m_ObstructionTypeDscr, value, "ObstructionTypeDscr")
            End Set
        End Property

        Public Property ElevatedFoundationTypeDscr As String
            Get
                Return m_ElevatedFoundationTypeDscr
            End Get
            Set(value As String)
                SetFieldValue(m_ElevatedFoundationTypeDscr, value, "ElevatedFoundationTypeDscr")
            End Set
        End Property

        Public Property PrincipalResidence As String
            Get
                Return m_PrincipalResidence
            End Get
            Set(value As String)
                SetFieldValue(m_PrincipalResidence, value, "PrincipalResidence")
            End Set
        End Property

        Public Property FloodZone As String
            Get
                Return m_FloodZone
            End Get
            Set(value As String)
                SetFieldValue(m_FloodZone, value, "FloodZone")
            End Set
        End Property

        Public Property NumberOfFloors As Integer
            Get
                Return m_NumberOfFloors
            End Get
            Set(value As Integer)
                ' There is no range check; 0 or a negative count is passed on to SetFieldValue,
                ' and a 0 is then omitted when serialized.
                SetFieldValue(m_NumberOfFloors, value, "NumberOfFloors")
            End Set
        End Property

        Public Property BuildingPolicyLimit As String
            Get
                Return m_BuildingPolicyLimit
            End Get
            Set(value As String)
                SetFieldValue(m_BuildingPolicyLimit, value, "BuildingPolicyLimit")
            End Set
        End Property

        Public Property BuildingDeductibleAmount As Decimal
            Get
                Return m_BuildingDeductibleAmount
            End Get
            Set(value As Decimal)
                ' The Decimal is accepted without bounds, so a negative deductible passes through
                ' to SetFieldValue unchanged.
                SetFieldValue(m_BuildingDeductibleAmount, value, "BuildingDeductibleAmount")
            End Set
        End Property

        Public Property ContentsPolicyLimit As String
            Get
                Return m_ContentsPolicyLimit
            End Get
            Set(value As String)
                SetFieldValue(m_ContentsPolicyLimit, value, "ContentsPolicyLimit")
            End Set
        End Property

        Public Property ContentsDeductibleAmount As Decimal
            Get
                Return m_ContentsDeductibleAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ContentsDeductibleAmount, value, "ContentsDeductibleAmount")
            End Set
        End Property

        Public Property PolicyOriginalCoverageDate As InsDateTime
            Get
                Return m_PolicyOriginalCoverageDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_PolicyOriginalCoverageDate, value, "PolicyOriginalCoverageDate")
            End Set
        End Property

        Public Property CancelReason As String
            Get
                Return m_CancelReason
            End Get
            Set(value As String)
                ' CancelReason and CancelEffectiveDate are set through separate properties;
                ' setting one does not require or clear the other, and neither changes
                ' PolicyStatus.
                SetFieldValue(m_CancelReason, value, "CancelReason")
            End Set
        End Property

        Public Property NFIPTransactionDate As InsDateTime
            Get
                Return m_NFIPTransactionDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_NFIPTransactionDate, value, "NFIPTransactionDate")
            End Set
        End Property

        Public Property CancelEffectiveDate As InsDateTime
            Get
                Return m_CancelEffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_CancelEffectiveDate, value, "CancelEffectiveDate")
            End Set
        End Property

        Public Property NFIPPolicyNumber As String
            Get
                Return m_NFIPPolicyNumber
            End Get
            Set(value As String)
                ' Setting NFIPPolicyNumber does not touch PolicyNumber, SystemPolicyNumber or
                ' PreviousPolicyNumber; each keeps its own value.
                SetFieldValue(m_NFIPPolicyNumber, value, "NFIPPolicyNumber")
            End Set
        End Property

        Public Property ApplicationDate As InsDateTime
            Get
                Return m_ApplicationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ApplicationDate, value, "ApplicationDate")
            End Set
        End Property

        Public Property SystemPolicyNumber As String
            Get
                Return m_SystemPolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_SystemPolicyNumber, value, "SystemPolicyNumber")
            End Set
        End Property

        Public Property PremiumPayee As String
            Get
                Return m_PremiumPayee
            End Get
            Set(value As String)
                SetFieldValue(m_PremiumPayee, value, "PremiumPayee")
            End Set
        End Property

        Public Property PreviousPolicyNumber As String
            Get
                Return m_PreviousPolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_PreviousPolicyNumber, value, "PreviousPolicyNumber")
            End Set
        End Property

        Public Property BillingStatus As String
            Get
                Return m_BillingStatus
            End Get
            Set(value As String)
                SetFieldValue(m_BillingStatus, value, "BillingStatus")
            End Set
        End Property

        Public Property InsuranceToValueRatio As String
            Get
                Return m_InsuranceToValueRatio
            End Get
            Set(value As String)
                SetFieldValue(m_InsuranceToValueRatio, value, "InsuranceToValueRatio")
            End Set
        End Property

        Public Property IsMobileHome As Boolean
            Get
                Return m_IsMobileHome
            End Get
            Set(value As Boolean)
                ' Setting False does not clear the Mobile width, length, make, year, model,
                ' serial, anchor or installation values; they remain stored and serialized.
                SetFieldValue(m_IsMobileHome, value, "IsMobileHome")
            End Set
        End Property

        Public Property ReplacementCostValueOfBuilding As Decimal
            Get
                Return m_ReplacementCostValueOfBuilding
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ReplacementCostValueOfBuilding, value, "ReplacementCostValueOfBuilding")
            End Set
        End Property

        Public Property MobileWidth As String
            Get
                Return m_MobileWidth
            End Get
            Set(value As String)
                SetFieldValue(m_MobileWidth, value, "MobileWidth")
            End Set
        End Property

        Public Property IsBuildingUnderConstruction As Boolean
            Get
                Return m_IsBuildingUnderConstruction
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsBuildingUnderConstruction, value, "IsBuildingUnderConstruction")
            End Set
        End Property

        Public Property MobileLength As String
            Get
                Return m_MobileLength
            End Get
            Set(value As String)
                SetFieldValue(m_MobileLength, value, "MobileLength")
            End Set
        End Property

        Public Property NumberOfUnits As Integer
            Get
                Return m_NumberOfUnits
            End Get
            Set(value As Integer)
                ' NumberOfUnits accepts any Integer; a value of 0 behaves like an unset count on
                ' the wire.
                SetFieldValue(m_NumberOfUnits, value, "NumberOfUnits")
            End Set
        End Property

        Public Property MobileMake As String
            Get
                Return m_MobileMake
            End Get
            Set(value As String)
                SetFieldValue(m_MobileMake, value, "MobileMake")
            End Set
        End Property

        Public Property DiagramNumber As String
            Get
                Return m_DiagramNumber
            End Get
            Set(value As String)
                SetFieldValue(m_DiagramNumber, value, "DiagramNumber")
            End Set
        End Property

        Public Property MobileYear As Integer
            Get
                Return m_MobileYear
            End Get
            Set(value As Integer)
                SetFieldValue(m_MobileYear, value, "MobileYear")
            End Set
        End Property

        Public Property IsBasementBelowGrade As Boolean
            Get
                Return m_IsBasementBelowGrade
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsBasementBelowGrade, value, "IsBasementBelowGrade")
            End Set
        End Property

        Public Property MobileModel As String
            Get
                Return m_MobileModel
            End Get
            Set(value As String)
                SetFieldValue(m_MobileModel, value, "MobileModel")
            End Set
        End Property

        Public Property IsGarageAttached As Boolean
            Get
                Return m_IsGarageAttached
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsGarageAttached, value, "IsGarageAttached")
            End Set
        End Property

        Public Property MobileSerialNumber As String
            Get
                Return m_MobileSerialNumber
            End Get
            Set(value As String)
                SetFieldValue(m_MobileSerialNumber, value, "MobileSerialNumber")
            End Set
        End Property

        Public Property GarageArea As String
            Get
                Return m_GarageArea
            End Get
            Set(value As String)
                SetFieldValue(m_GarageArea, value, "GarageArea")
            End Set
        End Property

        Public Property IsMobileAddition As Boolean
            Get
                Return m_IsMobileAddition
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsMobileAddition, value, "IsMobileAddition")
            End Set
        End Property

        Public Property GarageHasOpenings As Boolean
            Get
                Return m_GarageHasOpenings
            End Get
            Set(value As Boolean)
                SetFieldValue(m_GarageHasOpenings, value, "GarageHasOpenings")
            End Set
        End Property

        Public Property MobileAdditionWidth As String
            Get
                Return m_MobileAdditionWidth
            End Get
            Set(value As String)
                SetFieldValue(m_MobileAdditionWidth, value, "MobileAdditionWidth")
            End Set
        End Property

        Public Property GarageNumberOfOpenings As Integer
            Get
                Return m_GarageNumberOfOpenings
            End Get
            Set(value As Integer)
                SetFieldValue(m_GarageNumberOfOpenings, value, "GarageNumberOfOpenings")
            End Set
        End Property

        Public Property MobileAdditionLength As String
            Get
                Return m_MobileAdditionLength
            End Get
            Set(value As String)
                SetFieldValue(m_MobileAdditionLength, value, "MobileAdditionLength")
            End Set
        End Property

        Public Property GarageAreaOfOpenings As String
            Get
                Return m_GarageAreaOfOpenings
            End Get
            Set(value As String)
                SetFieldValue(m_GarageAreaOfOpenings, value, "GarageAreaOfOpenings")
            End Set
        End Property

        Public Property MobileAnchorTypeDscr As String
            Get
                Return m_MobileAnchorTypeDscr
            End Get
            Set(value As String)
                SetFieldValue(m_MobileAnchorTypeDscr, value, "MobileAnchorTypeDscr")
            End Set
        End Property

        Public Property IsEnclosureFull As Boolean
            Get
                Return m_IsEnclosureFull
            End Get
            Set(value As Boolean)
                ' Setting this True leaves IsEnclosurePartial and IsEnclosureLattice as they were,
                ' so callers that want a single enclosure kind have to clear the others
                ' themselves.
                SetFieldValue(m_IsEnclosureFull, value, "IsEnclosureFull")
            End Set
        End Property

        Public Property MobileAnchorOther As String
            Get
                Return m_MobileAnchorOther
            End Get
            Set(value As String)
                SetFieldValue(m_MobileAnchorOther, value, "MobileAnchorOther")
            End Set
        End Property

        Public Property IsEnclosurePartial As Boolean
            Get
                Return m_IsEnclosurePartial
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsEnclosurePartial, value, "IsEnclosurePartial")
            End Set
        End Property

        Public Property MobileInstallationTypeDscr As String
            Get
                Return m_MobileInstallationTypeDscr
            End Get
            Set(value As String)
                SetFieldValue(m_MobileInstallationTypeDscr, value, "MobileInstallationTypeDscr")
            End Set
        End Property

        Public Property IsEnclosureLattice As Boolean
            Get
                Return m_IsEnclosureLattice
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsEnclosureLattice, value, "IsEnclosureLattice")
            End Set
        End Property

        Public Property EnclosureTypeDscr As String
            Get
                Return m_EnclosureTypeDscr
            End Get
            Set(value As String)
                SetFieldValue(m_EnclosureTypeDscr, value, "EnclosureTypeDscr")
            End Set
        End Property

        Public Property EnclosureArea As String
            Get
                Return m_EnclosureArea
            End Get
            Set(value As String)
                SetFieldValue(m_EnclosureArea, value, "EnclosureArea")
            End Set
        End Property

        Public Property IsEnclosureVented As Boolean
            Get
                Return m_IsEnclosureVented
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsEnclosureVented, value, "IsEnclosureVented")
            End Set
        End Property

        Public Property EnclosureNumberOfVents As Integer
            Get
                Return m_EnclosureNumberOfVents
            End Get
            Set(value As Integer)
                ' A vent count is accepted even when IsEnclosureVented is False; the setter never
                ' looks at the other enclosure fields.
                SetFieldValue(m_EnclosureNumberOfVents, value, "EnclosureNumberOfVents")
            End Set
        End Property

        Public Property EnclosureAreaOfVents As String
            Get
                Return m_EnclosureAreaOfVents
            End Get
            Set(value As String)
                SetFieldValue(m_EnclosureAreaOfVents, value, "EnclosureAreaOfVents")
            End Set
        End Property

        Public Property BaseFloodElevation As String
            Get
                Return m_BaseFloodElevation
            End Get
            Set(value As String)
                SetFieldValue(m_BaseFloodElevation, value, "BaseFloodElevation")
            End Set
        End Property

        Public Property LowestAdjacentGrade As String
            Get
                Return m_LowestAdjacentGrade
            End Get
            Set(value As String)
                SetFieldValue(m_LowestAdjacentGrade, value, "LowestAdjacentGrade")
            End Set
        End Property

        Public Property LowestFloorElevation As String
            Get
                Return m_LowestFloorElevation
            End Get
            Set(value As String)
                ' Changing the lowest floor elevation does not recompute DifferenceInElevation or
                ' any other elevation; each setter updates only its own field.
                SetFieldValue(m_LowestFloorElevation, value, "LowestFloorElevation")
            End Set
        End Property

        Public Property HighestAdjacentGrade As String
            Get
                Return m_HighestAdjacentGrade
            End Get
            Set(value As String)
                SetFieldValue(m_HighestAdjacentGrade, value, "HighestAdjacentGrade")
            End Set
        End Property

        Public Property DifferenceInElevation As String
            Get
                Return m_DifferenceInElevation
            End Get
            Set(value As String)
                SetFieldValue(m_DifferenceInElevation, value, "DifferenceInElevation")
            End Set
        End Property

        Public Property ElevationOfNextHighestFloor As String
            Get
                Return m_ElevationOfNextHighestFloor
            End Get
            Set(value As String)
                SetFieldValue(m_ElevationOfNextHighestFloor, value, "ElevationOfNextHighestFloor")
            End Set
        End Property

        Public Property ElevationCertificateTypeDscr As String
            Get
                Return m_ElevationCertificateTypeDscr
            End Get
            Set(value As String)
                SetFieldValue(m_ElevationCertificateTypeDscr, value, "ElevationCertificateTypeDscr")
            End Set
        End Property

        Public Property IsFloodProofed As Boolean
            Get
                Return m_IsFloodProofed
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsFloodProofed, value, "IsFloodProofed")
            End Set
        End Property

        Public Property ElevationCertificateDate As InsDateTime
            Get
                Return m_ElevationCertificateDate
            End Get
            Set(value As InsDateTime)
                ' The certificate date is stored independently of ElevationCertificateTypeDscr, so
                ' either can be present without the other.
                SetFieldValue(m_ElevationCertificateDate, value, "ElevationCertificateDate")
            End Set
        End Property

        Public Property IsWaveHeightAdjusted As Boolean
            Get
                Return m_IsWaveHeightAdjusted
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsWaveHeightAdjusted, value, "IsWaveHeightAdjusted")
            End Set
        End Property

        Public Property CommunityIdDscr As String
            Get
                Return m_CommunityIdDscr
            End Get
            Set(value As String)
                SetFieldValue(m_CommunityIdDscr, value, "CommunityIdDscr")
            End Set
        End Property

        Public Property IsRegularProgram As Boolean
            Get
                Return m_IsRegularProgram
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsRegularProgram, value, "IsRegularProgram")
            End Set
        End Property

        Public Property MapSuffix As String
            Get
                Return m_MapSuffix
            End Get
            Set(value As String)
                SetFieldValue(m_MapSuffix, value, "MapSuffix")
            End Set
        End Property

        Public Property IsSpecialFloodHazardArea As Boolean
            Get
                Return m_IsSpecialFloodHazardArea
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsSpecialFloodHazardArea, value, "IsSpecialFloodHazardArea")
            End Set
        End Property

        Public Property MapPanelNumberDscr As String
            Get
                Return m_MapPanelNumberDscr
            End Get
            Set(value As String)
                SetFieldValue(m_MapPanelNumberDscr, value, "MapPanelNumberDscr")
            End Set
        End Property

        Public Property TitleTransferDate As InsDateTime
            Get
                Return m_TitleTransferDate
            End Get
            Set(value As InsDateTime)
                ' TitleTransferDate is passed through like every other date, with no comparison
                ' against PolicyEffectiveDate or ApplicationDate.
                SetFieldValue(m_TitleTransferDate, value, "TitleTransferDate")
            End Set
        End Property

        Public Property IsUnincorporatedCounty As Boolean
            Get
                Return m_IsUnincorporatedCounty
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsUnincorporatedCounty, value, "IsUnincorporatedCounty")
            End Set
        End Property

        Public Property RatingMethod As String
            Get
                Return m_RatingMethod
            End Get
            Set(value As String)
                SetFieldValue(m_RatingMethod, value, "RatingMethod")
            End Set
        End Property

        Public Property PostFirmZoneIdDscr As String
            Get
                Return m_PostFirmZoneIdDscr
            End Get
            Set(value As String)
                SetFieldValue(m_PostFirmZoneIdDscr, value, "PostFirmZoneIdDscr")
            End Set
        End Property

        Public Property ICCPremium As String
            Get
                Return m_ICCPremium
            End Get
            Set(value As String)
                SetFieldValue(m_ICCPremium, value, "ICCPremium")
            End Set
        End Property

        Public Property IsHouseholdContents As Boolean
            Get
                Return m_IsHouseholdContents
            End Get
            Set(value As Boolean)
                ' Last member: as with every Boolean here, a False value set through this property
                ' is not written out when serialized, so a reader sees IsHouseholdContents only
                ' when it is True.
                SetFieldValue(m_IsHouseholdContents, value, "IsHouseholdContents")
            End Set
        End Property

    End Class
End Namespace
