Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    ''' <summary>
    ''' One VIN lookup result. It holds vehicle details stored as text and, for each of collision,
    ''' comprehensive, comprehensive non-glass, bodily injury, property damage, med pay, PIP and
    ''' single limit: a rating symbol and its relativity, an indicated symbol and its relativity,
    ''' the Char1 and Char2 relativities, and a capping indicator. The class can be written two
    ''' ways. The Serializable route works on fields and honours NonSerialized. The data contract
    ''' route only writes members marked DataMember. The serialization callbacks at the end of the
    ''' class run on both routes, but EmitDefaultValue only affects the data contract route.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0")> _
    <DataTable("Connection_Company", "AutoInfoVINSearchData", "autoinfovinsearchdata_id", New String() {"autoinfovinsearchdata_id"})> _
    <DataFieldMissing(New String() {"added_date"})>
    Public Class AutoInfoVINSearchData
        Inherits InsTableObject

#Region "Fields"
        ''' <summary>
        ''' DataMember sits on the protected fields, not on the properties. Deserialization
        ''' therefore writes these fields directly and never runs the setters or SetFieldValue2.
        ''' EmitDefaultValue:=False on every member leaves out any member still at its type default:
        ''' Nothing for strings, 0 for Integer and Decimal.
        ''' </summary>
        <DataField("autoinfovinsearchdata_id"), DataMember(Name:="AutoInfoVINSearchDataId", EmitDefaultValue:=False)> Protected m_AutoInfoVINSearchDataId As IdValue

        ''' <summary>
        ''' This is an Integer, so 0 is never written and a missing element reads back as 0. A value
        ''' of 0 and an absent value cannot be told apart after a round trip.
        ''' </summary>
        <DataField("autoinfotransmission_id"), DataMember(Name:="AutoInfoTransmissionId", EmitDefaultValue:=False)> Protected m_AutoInfoTransmissionId As Integer

        ''' <summary>
        ''' Vehicle details are kept as text exactly as they were set. Nothing in this class parses,
        ''' trims or validates ModelYear, the weights, the dimensions, Horsepower or BaseMSRP. Blank
        ''' values are dropped on write by OnSerializingMethod and come back as "".
        ''' </summary>
        <DataField("vin"), DataMember(Name:="VIN", EmitDefaultValue:=False)> Protected m_VIN As String
        ''' <summary>
        ''' ModelYear is kept as text, so "2015", "15" and "15 " are three different values and none
        ''' of them is checked here. Code that needs the year as a number has to parse it itself and
        ''' also cope with "", which is what a blank or missing year becomes after any write or
        ''' load.
        ''' </summary>
        <DataField("model_year"), DataMember(Name:="ModelYear", EmitDefaultValue:=False)> Protected m_ModelYear As String
        ''' <summary>
        ''' A value made only of spaces does not survive a write. OnSerializingMethod drops it and
        ''' the reader gets "". So an indicator that used a single space as a meaningful code would
        ''' come back as "" and could not be told apart from one that was never set.
        ''' </summary>
        <DataField("vin_change_indicator"), DataMember(Name:="VINChangeIndicator", EmitDefaultValue:=False)> Protected m_VINChangeIndicator As String
        ''' <summary>
        ''' Dates are held as strings, not as DateTime. No format is enforced, and serializing them
        ''' involves no date or culture conversion.
        ''' </summary>
        <DataField("distribution_date"), DataMember(Name:="DistributionDate", EmitDefaultValue:=False)> Protected m_DistributionDate As String
        ''' <summary>
        ''' The column restraint_indicator maps to the contract name Restraint. The database column
        ''' and the wire name are bound separately, so changing one does not change the other. The
        ''' same split appears for anti_lock_brakes_indicator, engine_cylinders_indicator,
        ''' engine_type_indicator, electronic_stability_control_indicator and chassis_indicator.
        ''' </summary>
        <DataField("restraint_indicator"), DataMember(Name:="Restraint", EmitDefaultValue:=False)> Protected m_Restraint As String
        ''' <summary>
        ''' Neither the field name nor the property name takes part in either binding, because
        ''' DataField and DataMember both give their names explicitly. Renaming m_AntiLockBrakes or
        ''' AntiLockBrakes therefore leaves the column anti_lock_brakes_indicator and the element
        ''' AntiLockBrakes unchanged.
        ''' </summary>
        <DataField("anti_lock_brakes_indicator"), DataMember(Name:="AntiLockBrakes", EmitDefaultValue:=False)> Protected m_AntiLockBrakes As String
        ''' <summary>
        ''' Because this is text, the callbacks treat "0" as a real value and write it, while a
        ''' Decimal relativity of 0 is left out. A cylinder count of "0" comes back from a round
        ''' trip as "0", but a relativity of 0 comes back only as the Decimal default.
        ''' </summary>
        <DataField("engine_cylinders_indicator"), DataMember(Name:="EngineCylinders", EmitDefaultValue:=False)> Protected m_EngineCylinders As String
        <DataField("engine_type_indicator"), DataMember(Name:="EngineType", EmitDefaultValue:=False)> Protected m_EngineType As String
        <DataField("field_change_indicator"), DataMember(Name:="FieldChangeIndicator", EmitDefaultValue:=False)> Protected m_FieldChangeIndicator As String
        ''' <summary>
        ''' The callbacks test for all-blank text and never trim. Make = " X " is written with its
        ''' spaces and reads back as " X ". Make = "   " is dropped and reads back as "". Any
        ''' trimming or case folding has to happen before the value is set.
        ''' </summary>
        <DataField("make"), DataMember(Name:="Make", EmitDefaultValue:=False)> Protected m_Make As String
        ''' <summary>
        ''' BasicModelName and FullModelName are separate columns and separate elements. The class
        ''' derives neither one from the other and checks no link between them, so one can be blank
        ''' while the other is set.
        ''' </summary>
        <DataField("basic_model_name"), DataMember(Name:="BasicModelName", EmitDefaultValue:=False)> Protected m_BasicModelName As String
        <DataField("body_style"), DataMember(Name:="BodyStyle", EmitDefaultValue:=False)> Protected m_BodyStyle As String
        ''' <summary>
        ''' EngineSize is text and no culture rules touch it, so "2.0" and "2,0" are both stored and
        ''' written exactly as given. A reader that parses the value must choose the number format
        ''' itself.
        ''' </summary>
        <DataField("engine_size"), DataMember(Name:="EngineSize", EmitDefaultValue:=False)> Protected m_EngineSize As String
        <DataField("four_wheel_drive_indicator"), DataMember(Name:="FourWheelDriveIndicator", EmitDefaultValue:=False)> Protected m_FourWheelDriveIndicator As String
        <DataField("electronic_stability_control_indicator"), DataMember(Name:="ElectronicStabilityControl", EmitDefaultValue:=False)> Protected m_ElectronicStabilityControl As String
        <DataField("tonnage_indicator"), DataMember(Name:="TonnageIndicator", EmitDefaultValue:=False)> Protected m_TonnageIndicator As String
        ''' <summary>
        ''' Because these sizes are strings, comparing two of them as text orders them by character,
        ''' so "900" sorts after "1200". Code that ranks payloads, weights or dimensions has to
        ''' convert them to numbers first and decide what "" means.
        ''' </summary>
        <DataField("payload_capacity"), DataMember(Name:="PayloadCapacity", EmitDefaultValue:=False)> Protected m_PayloadCapacity As String
        <DataField("full_model_name"), DataMember(Name:="FullModelName", EmitDefaultValue:=False)> Protected m_FullModelName As String
        <DataField("daytime_running_lights_indicator"), DataMember(Name:="DaytimeRunningLightsIndicator", EmitDefaultValue:=False)> Protected m_DaytimeRunningLightsIndicator As String
        <DataField("wheelbase"), DataMember(Name:="Wheelbase", EmitDefaultValue:=False)> Protected m_Wheelbase As String
        <DataField("class_code"), DataMember(Name:="ClassCode", EmitDefaultValue:=False)> Protected m_ClassCode As String
        <DataField("anti_theft_indicator"), DataMember(Name:="AntiTheftIndicator", EmitDefaultValue:=False)> Protected m_AntiTheftIndicator As String
        ''' <summary>
        ''' CurbWeight and GrossVehicleWeight are stored independently. Nothing here relates them,
        ''' so a record can hold a gross weight below the curb weight, or leave one of them blank,
        ''' without any error.
        ''' </summary>
        <DataField("curb_weight"), DataMember(Name:="CurbWeight", EmitDefaultValue:=False)> Protected m_CurbWeight As String
        <DataField("gross_vehicle_weight"), DataMember(Name:="GrossVehicleWeight", EmitDefaultValue:=False)> Protected m_GrossVehicleWeight As String
        <DataField("height"), DataMember(Name:="Height", EmitDefaultValue:=False)> Protected m_Height As String
        <DataField("horsepower"), DataMember(Name:="Horsepower", EmitDefaultValue:=False)> Protected m_Horsepower As String
        ''' <summary>
        ''' String.IsNullOrWhiteSpace counts tabs and line breaks as whitespace. A StateException
        ''' made only of a tab or a newline is therefore treated like an empty one: dropped on write
        ''' and "" after load.
        ''' </summary>
        <DataField("state_exception"), DataMember(Name:="StateException", EmitDefaultValue:=False)> Protected m_StateException As String
        <DataField("performance_indicator"), DataMember(Name:="PerformanceIndicator", EmitDefaultValue:=False)> Protected m_PerformanceIndicator As String
        ''' <summary>
        ''' Element names in a data contract are case-sensitive. Any other reader or writer of this
        ''' contract has to spell the wire name NCICCode with exactly this casing; an element
        ''' spelled differently is not bound to this field.
        ''' </summary>
        <DataField("ncic_code"), DataMember(Name:="NCICCode", EmitDefaultValue:=False)> Protected m_NCICCode As String
        <DataField("chassis_indicator"), DataMember(Name:="Chassis", EmitDefaultValue:=False)> Protected m_Chassis As String
        <DataField("length"), DataMember(Name:="Length", EmitDefaultValue:=False)> Protected m_Length As String
        <DataField("width"), DataMember(Name:="Width", EmitDefaultValue:=False)> Protected m_Width As String
        ''' <summary>
        ''' As text, BaseMSRP keeps "25,000", "25000" and "25000.00" apart and never converts
        ''' between them. No currency symbol or culture setting is applied on write or load, so the
        ''' value leaves exactly as it was set.
        ''' </summary>
        <DataField("base_msrp"), DataMember(Name:="BaseMSRP", EmitDefaultValue:=False)> Protected m_BaseMSRP As String
        <DataField("special_handling_indicator"), DataMember(Name:="SpecialHandlingIndicator", EmitDefaultValue:=False)> Protected m_SpecialHandlingIndicator As String
        <DataField("interim_indicator"), DataMember(Name:="InterimIndicator", EmitDefaultValue:=False)> Protected m_InterimIndicator As String
        <DataField("special_info_selector"), DataMember(Name:="SpecialInfoSelector", EmitDefaultValue:=False)> Protected m_SpecialInfoSelector As String
        ''' <summary>
        ''' Neither the getters nor any of the callbacks shorten the free-text info fields. Whatever
        ''' length the caller sets is what gets written, so any limit has to be enforced before the
        ''' value reaches this class.
        ''' </summary>
        <DataField("model_series_info"), DataMember(Name:="ModelSeriesInfo", EmitDefaultValue:=False)> Protected m_ModelSeriesInfo As String
        <DataField("body_info"), DataMember(Name:="BodyInfo", EmitDefaultValue:=False)> Protected m_BodyInfo As String
        <DataField("engine_info"), DataMember(Name:="EngineInfo", EmitDefaultValue:=False)> Protected m_EngineInfo As String
        <DataField("restraint_info"), DataMember(Name:="RestraintInfo", EmitDefaultValue:=False)> Protected m_RestraintInfo As String
        <DataField("transmission_info"), DataMember(Name:="TransmissionInfo", EmitDefaultValue:=False)> Protected m_TransmissionInfo As String
        <DataField("other_info"), DataMember(Name:="OtherInfo", EmitDefaultValue:=False)> Protected m_OtherInfo As String
        ''' <summary>
        ''' Like DistributionDate, ReleaseDate is compared as text. "1/2" and "01/02" are different
        ''' strings here even if they name the same day, so an equality check on these fields only
        ''' matches identical spellings.
        ''' </summary>
        <DataField("release_date"), DataMember(Name:="ReleaseDate", EmitDefaultValue:=False)> Protected m_ReleaseDate As String
        ''' <summary>
        ''' Relativities are Decimal and none of the serialization callbacks handle them. With
        ''' EmitDefaultValue:=False, a value of 0 is left out and reads back as 0, so on the wire 0
        ''' and "never set" look the same. For example, 1.15 is written as an element and 0 produces
        ''' no element.
        ''' </summary>
        <DataField("collision_rating_symbol_relativity"), DataMember(Name:="CollisionRatingSymbolRelativity", EmitDefaultValue:=False)> Protected m_CollisionRatingSymbolRelativity As Decimal
        ''' <summary>
        ''' Each coverage stores a symbol string and a Decimal relativity side by side. With
        ''' CollisionRatingSymbol = "" and the relativity at 1.15, the payload carries only the
        ''' relativity element. After loading, the symbol is "" and the relativity is 1.15. Nothing
        ''' here keeps the pair consistent.
        ''' </summary>
        <DataField("collision_rating_symbol"), DataMember(Name:="CollisionRatingSymbol", EmitDefaultValue:=False)> Protected m_CollisionRatingSymbol As String
        ''' <summary>
        ''' Columns use the comp_ prefix while the contract names spell out Comprehensive. The
        ''' column name binds to the table and the contract name binds to serialized payloads, so
        ''' each must stay as it is for its own side.
        ''' </summary>
        <DataField("comp_rating_symbol_relativity"), DataMember(Name:="ComprehensiveRatingSymbolRelativity", EmitDefaultValue:=False)> Protected m_ComprehensiveRatingSymbolRelativity As Decimal
        ''' <summary>
        ''' Each Name must be unique within this contract. If two members share a Name, for example
        ''' when this line is copied for a new coverage and the Name is not changed, the data
        ''' contract serializer rejects the type when it builds the contract.
        ''' </summary>
        <DataField("comp_rating_symbol"), DataMember(Name:="ComprehensiveRatingSymbol", EmitDefaultValue:=False)> Protected m_ComprehensiveRatingSymbol As String
        ''' <summary>
        ''' Comprehensive non-glass has its own symbol, relativity and capping indicator. None of
        ''' them is derived from the comprehensive values, so the two sets can hold different data
        ''' and each must be set on its own.
        ''' </summary>
        <DataField("comp_non_glass_rating_symbol_relativity"), DataMember(Name:="ComprehensiveNonGlassRatingSymbolRelativity", EmitDefaultValue:=False)> Protected m_ComprehensiveNonGlassRatingSymbolRelativity As Decimal
        <DataField("comp_non_glass_rating_symbol"), DataMember(Name:="ComprehensiveNonGlassRatingSymbol", EmitDefaultValue:=False)> Protected m_ComprehensiveNonGlassRatingSymbol As String
        ''' <summary>
        ''' The class holds Char1, Char2 and the plain indicated relativity as three independent
        ''' Decimals and computes nothing from them. A Char1 of 0 is left out on write like any
        ''' other relativity and reads back as 0.
        ''' </summary>
        <DataField("collision_indicated_symbol_relativity_char1"), DataMember(Name:="CollisionIndicatedSymbolRelativityChar1", EmitDefaultValue:=False)> Protected m_CollisionIndicatedSymbolRelativityChar1 As Decimal
        ''' <summary>
        ''' The contract name of this member starts with Comp, not Comprehensive. Serialized
        ''' payloads carry it under exactly that name, so changing the Name breaks existing readers
        ''' and writers of this contract.
        ''' </summary>
        <DataField("comp_indicated_symbol_relativity_char1"), DataMember(Name:="CompIndicatedSymbolRelativityChar1", EmitDefaultValue:=False)> Protected m_CompIndicatedSymbolRelativityChar1 As Decimal
        ''' <summary>
        ''' Char2 follows the same rules as Char1: EmitDefaultValue drops 0 and no callback touches
        ''' it. A Char2 of 0.85 is written and read back as 0.85, and a Char2 that was never set
        ''' reads back as 0.
        ''' </summary>
        <DataField("collision_indicated_symbol_relativity_char2"), DataMember(Name:="CollisionIndicatedSymbolRelativityChar2", EmitDefaultValue:=False)> Protected m_CollisionIndicatedSymbolRelativityChar2 As Decimal
        <DataField("comp_indicated_symbol_relativity_char2"), DataMember(Name:="CompIndicatedSymbolRelativityChar2", EmitDefaultValue:=False)> Protected m_CompIndicatedSymbolRelativityChar2 As Decimal
        ''' <summary>
        ''' Capping indicators are strings and appear in every callback list. A value of "" is left
        ''' out on write and comes back as "" on load, so an unset capping flag and one that was
        ''' deliberately blank look the same after a round trip.
        ''' </summary>
        <DataField("collision_capping_indicator"), DataMember(Name:="CollisionCappingIndicator", EmitDefaultValue:=False)> Protected m_CollisionCappingIndicator As String
        <DataField("comp_capping_indicator"), DataMember(Name:="ComprehensiveCappingIndicator", EmitDefaultValue:=False)> Protected m_ComprehensiveCappingIndicator As String
        <DataField("comp_non_glass_capping_indicator"), DataMember(Name:="ComprehensiveNonGlassCappingIndicator", EmitDefaultValue:=False)> Protected m_ComprehensiveNonGlassCappingIndicator As String
        ''' <summary>
        ''' The rating symbol and the indicated symbol of a coverage are separate members. This
        ''' class neither prefers one over the other nor copies between them, and it writes each one
        ''' whenever it is not blank.
        ''' </summary>
        <DataField("collision_indicated_symbol"), DataMember(Name:="CollisionIndicatedSymbol", EmitDefaultValue:=False)> Protected m_CollisionIndicatedSymbol As String
        <DataField("comp_indicated_symbol"), DataMember(Name:="ComprehensiveIndicatedSymbol", EmitDefaultValue:=False)> Protected m_ComprehensiveIndicatedSymbol As String
        ''' <summary>
        ''' The collision indicated relativity is kept apart from the rating relativity and from
        ''' Char1 and Char2. A value of 1 is written and a value of 0 is not, so only non-zero
        ''' relativities appear on the wire.
        ''' </summary>
        <DataField("collision_indicated_symbol_relativity"), DataMember(Name:="CollisionIndicatedSymbolRelativity", EmitDefaultValue:=False)> Protected m_CollisionIndicatedSymbolRelativity As Decimal
        <DataField("comp_indicated_symbol_relativity"), DataMember(Name:="ComprehensiveIndicatedSymbolRelativity", EmitDefaultValue:=False)> Protected m_ComprehensiveIndicatedSymbolRelativity As Decimal
        ''' <summary>
        ''' The non-glass Char1 and Char2 contract names spell out Comprehensive. The comprehensive
        ''' Char members above use names that start with Comp instead. Each name is fixed on the
        ''' wire exactly as written here.
        ''' </summary>
        <DataField("comp_non_glass_indicated_symbol_relativity_char1"), DataMember(Name:="ComprehensiveNonGlassIndicatedSymbolRelativityChar1", EmitDefaultValue:=False)> Protected m_ComprehensiveNonGlassIndicatedSymbolRelativityChar1 As Decimal
        <DataField("comp_non_glass_indicated_symbol_relativity_char2"), DataMember(Name:="ComprehensiveNonGlassIndicatedSymbolRelativityChar2", EmitDefaultValue:=False)> Protected m_ComprehensiveNonGlassIndicatedSymbolRelativityChar2 As Decimal
        <DataField("comp_non_glass_indicated_symbol"), DataMember(Name:="ComprehensiveNonGlassIndicatedSymbol", EmitDefaultValue:=False)> Protected m_ComprehensiveNonGlassIndicatedSymbol As String
        ''' <summary>
        ''' This class neither rounds relativities nor checks their range, so 1.125 leaves as 1.125
        ''' and a negative value passes through unchanged. The only value treated specially is 0,
        ''' which EmitDefaultValue leaves out.
        ''' </summary>
        <DataField("comp_non_glass_indicated_symbol_relativity"), DataMember(Name:="ComprehensiveNonGlassIndicatedSymbolRelativity", EmitDefaultValue:=False)> Protected m_ComprehensiveNonGlassIndicatedSymbolRelativity As Decimal
        ''' <summary>
        ''' The bi_, pd_ and medpay_ columns map to the BodilyInjury, PropertyDamage and MedPay
        ''' contract names. As elsewhere, the column and the wire name are bound separately.
        ''' </summary>
        <DataField("bi_rating_symbol_relativity"), DataMember(Name:="BodilyInjuryRatingSymbolRelativity", EmitDefaultValue:=False)> Protected m_BodilyInjuryRatingSymbolRelativity As Decimal
        ''' <summary>
        ''' Bodily injury, property damage, MedPay, PIP and single limit each repeat the same
        ''' pattern: a rating symbol with its relativity, a capping indicator, an indicated symbol
        ''' with its relativity, and Char1 and Char2. Adding a coverage means adding all of these
        ''' fields and properties, and putting its strings into all three callbacks.
        ''' </summary>
        <DataField("bi_rating_symbol"), DataMember(Name:="BodilyInjuryRatingSymbol", EmitDefaultValue:=False)> Protected m_BodilyInjuryRatingSymbol As String
        <DataField("pd_rating_symbol_relativity"), DataMember(Name:="PropertyDamageRatingSymbolRelativity", EmitDefaultValue:=False)> Protected m_PropertyDamageRatingSymbolRelativity As Decimal
        <DataField("pd_rating_symbol"), DataMember(Name:="PropertyDamageRatingSymbol", EmitDefaultValue:=False)> Protected m_PropertyDamageRatingSymbol As String
        ''' <summary>
        ''' The MedPay pair behaves like the others: MedPayRatingSymbol is blanked and restored by
        ''' the callbacks, while MedPayRatingSymbolRelativity is written only when it is not 0.
        ''' </summary>
        <DataField("medpay_rating_symbol_relativity"), DataMember(Name:="MedPayRatingSymbolRelativity", EmitDefaultValue:=False)> Protected m_MedPayRatingSymbolRelativity As Decimal
        <DataField("medpay_rating_symbol"), DataMember(Name:="MedPayRatingSymbol", EmitDefaultValue:=False)> Protected m_MedPayRatingSymbol As String
        <DataField("pip_rating_symbol_relativity"), DataMember(Name:="PIPRatingSymbolRelativity", EmitDefaultValue:=False)> Protected m_PIPRatingSymbolRelativity As Decimal
        <DataField("pip_rating_symbol"), DataMember(Name:="PIPRatingSymbol", EmitDefaultValue:=False)> Protected m_PIPRatingSymbol As String
        ''' <summary>
        ''' A SingleLimitRatingSymbolRelativity of 0 leaves no element, so a reader cannot tell
        ''' whether the writer had a zero relativity or none at all. Both load as 0.
        ''' </summary>
        <DataField("single_limit_rating_symbol_relativity"), DataMember(Name:="SingleLimitRatingSymbolRelativity", EmitDefaultValue:=False)> Protected m_SingleLimitRatingSymbolRelativity As Decimal
        <DataField("single_limit_rating_symbol"), DataMember(Name:="SingleLimitRatingSymbol", EmitDefaultValue:=False)> Protected m_SingleLimitRatingSymbol As String
        ''' <summary>
        ''' These capping indicators are strings. Each one goes through the blank-to-Nothing pass
        ''' before writing and through the Nothing-to-"" passes after writing and after loading.
        ''' </summary>
        <DataField("bi_capping_indicator"), DataMember(Name:="BodilyInjuryCappingIndicator", EmitDefaultValue:=False)> Protected m_BodilyInjuryCappingIndicator As String
        <DataField("pd_capping_indicator"), DataMember(Name:="PropertyDamageCappingIndicator", EmitDefaultValue:=False)> Protected m_PropertyDamageCappingIndicator As String
        <DataField("medpay_capping_indicator"), DataMember(Name:="MedPayCappingIndicator", EmitDefaultValue:=False)> Protected m_MedPayCappingIndicator As String
        <DataField("pip_capping_indicator"), DataMember(Name:="PIPCappingIndicator", EmitDefaultValue:=False)> Protected m_PIPCappingIndicator As String
        ''' <summary>
        ''' The Char1 relativities for bodily injury, property damage, MedPay, PIP and single limit
        ''' are Decimal, and no callback lists them. An element missing from the payload leaves the
        ''' field at 0.
        ''' </summary>
        <DataField("bi_indicated_symbol_relativity_char1"), DataMember(Name:="BodilyInjuryIndicatedSymbolRelativityChar1", EmitDefaultValue:=False)> Protected m_BodilyInjuryIndicatedSymbolRelativityChar1 As Decimal
        <DataField("pd_indicated_symbol_relativity_char1"), DataMember(Name:="PropertyDamageIndicatedSymbolRelativityChar1", EmitDefaultValue:=False)> Protected m_PropertyDamageIndicatedSymbolRelativityChar1 As Decimal
        <DataField("medpay_indicated_symbol_relativity_char1"), DataMember(Name:="MedPayIndicatedSymbolRelativityChar1", EmitDefaultValue:=False)> Protected m_MedPayIndicatedSymbolRelativityChar1 As Decimal
        <DataField("pip_indicated_symbol_relativity_char1"), DataMember(Name:="PIPIndicatedSymbolRelativityChar1", EmitDefaultValue:=False)> Protected m_PIPIndicatedSymbolRelativityChar1 As Decimal
        <DataField("single_limit_indicated_symbol_relativity_char1"), DataMember(Name:="SingleLimitIndicatedSymbolRelativityChar1", EmitDefaultValue:=False)> Protected m_SingleLimitIndicatedSymbolRelativityChar1 As Decimal
        ''' <summary>
        ''' The Char2 relativities behave the same way. A value such as 0.9 is written and read back
        ''' unchanged, while a value of 0 leaves no element and loads as 0.
        ''' </summary>
        <DataField("bi_indicated_symbol_relativity_char2"), DataMember(Name:="BodilyInjuryIndicatedSymbolRelativityChar2", EmitDefaultValue:=False)> Protected m_BodilyInjuryIndicatedSymbolRelativityChar2 As Decimal
        <DataField("pd_indicated_symbol_relativity_char2"), DataMember(Name:="PropertyDamageIndicatedSymbolRelativityChar2", EmitDefaultValue:=False)> Protected m_PropertyDamageIndicatedSymbolRelativityChar2 As Decimal
        <DataField("medpay_indicated_symbol_relativity_char2"), DataMember(Name:="MedPayIndicatedSymbolRelativityChar2", EmitDefaultValue:=False)> Protected m_MedPayIndicatedSymbolRelativityChar2 As Decimal
        <DataField("pip_indicated_symbol_relativity_char2"), DataMember(Name:="PIPIndicatedSymbolRelativityChar2", EmitDefaultValue:=False)> Protected m_PIPIndicatedSymbolRelativityChar2 As Decimal
        <DataField("single_limit_indicated_symbol_relativity_char2"), DataMember(Name:="SingleLimitIndicatedSymbolRelativityChar2", EmitDefaultValue:=False)> Protected m_SingleLimitIndicatedSymbolRelativityChar2 As Decimal
        ''' <summary>
        ''' Indicated symbols are strings and all three callbacks handle them. A symbol of "A" is
        ''' written and read back as "A". A symbol of " " leaves no element and reads back as "".
        ''' </summary>
        <DataField("bi_indicated_symbol"), DataMember(Name:="BodilyInjuryIndicatedSymbol", EmitDefaultValue:=False)> Protected m_BodilyInjuryIndicatedSymbol As String
        <DataField("pd_indicated_symbol"), DataMember(Name:="PropertyDamageIndicatedSymbol", EmitDefaultValue:=False)> Protected m_PropertyDamageIndicatedSymbol As String
        ''' <summary>
        ''' SingleLimitCappingIndicator sits among the indicated symbols here, but declaration order
        ''' has no effect on either the table mapping or the wire order. Data contract members
        ''' without Order are written alphabetically.
        ''' </summary>
        <DataField("single_limit_capping_indicator"), DataMember(Name:="SingleLimitCappingIndicator", EmitDefaultValue:=False)> Protected m_SingleLimitCappingIndicator As String
        <DataField("medpay_indicated_symbol"), DataMember(Name:="MedPayIndicatedSymbol", EmitDefaultValue:=False)> Protected m_MedPayIndicatedSymbol As String
        <DataField("pip_indicated_symbol"), DataMember(Name:="PIPIndicatedSymbol", EmitDefaultValue:=False)> Protected m_PIPIndicatedSymbol As String
        ''' <summary>
        ''' SingleLimitIndicatedSymbol is the last entry in each callback list. A new string field
        ''' must be added to all three lists. If it is missing, "" or "   " is written as an element
        ''' instead of being left out, and a value absent from a payload stays Nothing after
        ''' loading.
        ''' </summary>
        <DataField("single_limit_indicated_symbol"), DataMember(Name:="SingleLimitIndicatedSymbol", EmitDefaultValue:=False)> Protected m_SingleLimitIndicatedSymbol As String
        ''' <summary>
        ''' The indicated relativities close the field list. They are Decimal, none of the callbacks
        ''' handles them, and 0 is the one value that leaves no element.
        ''' </summary>
        <DataField("bi_indicated_symbol_relativity"), DataMember(Name:="BodilyInjuryIndicatedSymbolRelativity", EmitDefaultValue:=False)> Protected m_BodilyInjuryIndicatedSymbolRelativity As Decimal
        <DataField("pd_indicated_symbol_relativity"), DataMember(Name:="PropertyDamageIndicatedSymbolRelativity", EmitDefaultValue:=False)> Protected m_PropertyDamageIndicatedSymbolRelativity As Decimal
        <DataField("medpay_indicated_symbol_relativity"), DataMember(Name:="MedPayIndicatedSymbolRelativity", EmitDefaultValue:=False)> Protected m_MedPayIndicatedSymbolRelativity As Decimal
        <DataField("pip_indicated_symbol_relativity"), DataMember(Name:="PIPIndicatedSymbolRelativity", EmitDefaultValue:=False)> Protected m_PIPIndicatedSymbolRelativity As Decimal
        ''' <summary>
        ''' Like every relativity here, SingleLimitIndicatedSymbolRelativity arrives as 0 whenever
        ''' the payload lacks it. No callback sets a different fallback value.
        ''' </summary>
        <DataField("single_limit_indicated_symbol_relativity"), DataMember(Name:="SingleLimitIndicatedSymbolRelativity", EmitDefaultValue:=False)> Protected m_SingleLimitIndicatedSymbolRelativity As Decimal

        ''' <summary>
        ''' NonSerialized keeps the child collection out of the Serializable route. It has no
        ''' DataMember, so the data contract route skips it as well. After either kind of
        ''' deserialization this field is Nothing, and the Children getter rebuilds it on first
        ''' access.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of AutoInfoTransmission)
#End Region

#Region " Public Properties"
        ''' <summary>
        ''' The getter returns the stored IdValue as it stands, with no Nothing check. Callers see
        ''' whatever the last setter call or load placed in the field.
        ''' </summary>
        Public Property AutoInfoVINSearchDataId() As IdValue
            Get
                Return Me.m_AutoInfoVINSearchDataId
            End Get
            Set(ByVal Value As IdValue)
                ' Every setter goes through SetFieldValue2 and passes the property's own name as
                ' the third argument. When a property is renamed, that string should be renamed
                ' with it, so it keeps naming the property it belongs to.
                Me.SetFieldValue2(Of IdValue)(Me.m_AutoInfoVINSearchDataId, Value, "AutoInfoVINSearchDataId", True)
            End Set
        End Property

        ''' <summary>
        ''' This property only returns the stored Integer. Nothing in it resolves the id to an
        ''' AutoInfoTransmission or checks that such a record exists.
        ''' </summary>
        Public Property AutoInfoTransmissionId() As Integer
            Get
                Return Me.m_AutoInfoTransmissionId
            End Get
            Set(ByVal Value As Integer)
                ' The type argument Of Integer matches the type of the field and of the property.
                ' If the field type changes, the property type and this argument have to change
                ' with it, or the call no longer matches the field it is given.
                Me.SetFieldValue2(Of Integer)(Me.m_AutoInfoTransmissionId, Value, "AutoInfoTransmissionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Nothing in this class gives m_VIN a starting value. Before any setter call, load or
        ''' serialization, the getter can therefore return Nothing. Once OnSerializedMethod or
        ''' OnDeserializedMethod has run, it returns "" instead. Callers that use VIN.Length or
        ''' something similar should allow for both.
        ''' </summary>
        Public Property VIN() As String
            Get
                Return Me.m_VIN
            End Get
            Set(ByVal Value As String)
                ' The setter hands Value to SetFieldValue2 without trimming, upper-casing or
                ' checking its length, so "abc " and "ABC" reach it as different strings.
                Me.SetFieldValue2(Of String)(Me.m_VIN, Value, "VIN", True)
            End Set
        End Property

        Public Property ModelYear() As String
            Get
                Return Me.m_ModelYear
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_ModelYear, Value, "ModelYear", True)
            End Set
        End Property

        Public Property VINChangeIndicator() As String
            Get
                Return Me.m_VINChangeIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_VINChangeIndicator, Value, "VINChangeIndicator", True)
            End Set
        End Property

        ''' <summary>
        ''' DistributionDate is returned as stored text. A caller that needs a date must parse it
        ''' and handle "", which is what a missing date becomes after a load.
        ''' </summary>
        Public Property DistributionDate() As String
            Get
                Return Me.m_DistributionDate
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_DistributionDate, Value, "DistributionDate", True)
            End Set
        End Property

        Public Property Restraint() As String
            Get
                Return Me.m_Restraint
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_Restraint, Value, "Restraint", True)
            End Set
        End Property

        Public Property AntiLockBrakes() As String
            Get
                Return Me.m_AntiLockBrakes
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_AntiLockBrakes, Value, "AntiLockBrakes", True)
            End Set
        End Property

        Public Property EngineCylinders() As String
            Get
                Return Me.m_EngineCylinders
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_EngineCylinders, Value, "EngineCylinders", True)
            End Set
        End Property

        Public Property EngineType() As String
            Get
                Return Me.m_EngineType
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_EngineType, Value, "EngineType", True)
            End Set
        End Property

        Public Property FieldChangeIndicator() As String
            Get
                Return Me.m_FieldChangeIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_FieldChangeIndicator, Value, "FieldChangeIndicator", True)
            End Set
        End Property

        Public Property Make() As String
            Get
                Return Me.m_Make
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_Make, Value, "Make", True)
            End Set
        End Property

        Public Property BasicModelName() As String
            Get
                Return Me.m_BasicModelName
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_BasicModelName, Value, "BasicModelName", True)
            End Set
        End Property

        Public Property BodyStyle() As String
            Get
                Return Me.m_BodyStyle
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_BodyStyle, Value, "BodyStyle", True)
            End Set
        End Property

        Public Property EngineSize() As String
            Get
                Return Me.m_EngineSize
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_EngineSize, Value, "EngineSize", True)
            End Set
        End Property

        Public Property FourWheelDriveIndicator() As String
            Get
                Return Me.m_FourWheelDriveIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_FourWheelDriveIndicator, Value, "FourWheelDriveIndicator", True)
            End Set
        End Property

        Public Property ElectronicStabilityControl() As String
            Get
                Return Me.m_ElectronicStabilityControl
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_ElectronicStabilityControl, Value, "ElectronicStabilityControl", True)
            End Set
        End Property

        Public Property TonnageIndicator() As String
            Get
                Return Me.m_TonnageIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_TonnageIndicator, Value, "TonnageIndicator", True)
            End Set
        End Property

        Public Property PayloadCapacity() As String
            Get
                Return Me.m_PayloadCapacity
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_PayloadCapacity, Value, "PayloadCapacity", True)
            End Set
        End Property

        Public Property FullModelName() As String
            Get
                Return Me.m_FullModelName
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_FullModelName, Value, "FullModelName", True)
            End Set
        End Property

        Public Property DaytimeRunningLightsIndicator() As String
            Get
                Return Me.m_DaytimeRunningLightsIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_DaytimeRunningLightsIndicator, Value, "DaytimeRunningLightsIndicator", True)
            End Set
        End Property

        ''' <summary>
        ''' Wheelbase is returned as text without units or conversion. Callers must know the unit
        ''' the source used, because this class neither stores nor checks one.
        ''' </summary>
        Public Property Wheelbase() As String
            Get
                Return Me.m_Wheelbase
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_Wheelbase, Value, "Wheelbase", True)
            End Set
        End Property

        Public Property ClassCode() As String
            Get
                Return Me.m_ClassCode
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_ClassCode, Value, "ClassCode", True)
            End Set
        End Property

        Public Property AntiTheftIndicator() As String
            Get
                Return Me.m_AntiTheftIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_AntiTheftIndicator, Value, "AntiTheftIndicator", True)
            End Set
        End Property

        Public Property CurbWeight() As String
            Get
                Return Me.m_CurbWeight
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_CurbWeight, Value, "CurbWeight", True)
            End Set
        End Property

        Public Property GrossVehicleWeight() As String
            Get
                Return Me.m_GrossVehicleWeight
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_GrossVehicleWeight, Value, "GrossVehicleWeight", True)
            End Set
        End Property

        Public Property Height() As String
            Get
                Return Me.m_Height
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_Height, Value, "Height", True)
            End Set
        End Property

        Public Property Horsepower() As String
            Get
                Return Me.m_Horsepower
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_Horsepower, Value, "Horsepower", True)
            End Set
        End Property

        Public Property StateException() As String
            Get
                Return Me.m_StateException
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_StateException, Value, "StateException", True)
            End Set
        End Property

        Public Property PerformanceIndicator() As String
            Get
                Return Me.m_PerformanceIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_PerformanceIndicator, Value, "PerformanceIndicator", True)
            End Set
        End Property

        ''' <summary>
        ''' For NCICCode the property name, the field name minus its prefix and the contract name
        ''' are identical. The column, ncic_code, is the only spelling that differs.
        ''' </summary>
        Public Property NCICCode() As String
            Get
                Return Me.m_NCICCode
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_NCICCode, Value, "NCICCode", True)
            End Set
        End Property

        Public Property Chassis() As String
            Get
                Return Me.m_Chassis
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_Chassis, Value, "Chassis", True)
            End Set
        End Property

        Public Property Length() As String
            Get
                Return Me.m_Length
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_Length, Value, "Length", True)
            End Set
        End Property

        Public Property Width() As String
            Get
                Return Me.m_Width
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_Width, Value, "Width", True)
            End Set
        End Property

        ''' <summary>
        ''' BaseMSRP returns the text as stored. Comparing two prices through this property compares
        ''' strings, so "9000" sorts after "10000".
        ''' </summary>
        Public Property BaseMSRP() As String
            Get
                Return Me.m_BaseMSRP
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_BaseMSRP, Value, "BaseMSRP", True)
            End Set
        End Property

        Public Property SpecialHandlingIndicator() As String
            Get
                Return Me.m_SpecialHandlingIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_SpecialHandlingIndicator, Value, "SpecialHandlingIndicator", True)
            End Set
        End Property

        Public Property InterimIndicator() As String
            Get
                Return Me.m_InterimIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_InterimIndicator, Value, "InterimIndicator", True)
            End Set
        End Property

        Public Property SpecialInfoSelector() As String
            Get
                Return Me.m_SpecialInfoSelector
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_SpecialInfoSelector, Value, "SpecialInfoSelector", True)
            End Set
        End Property

        Public Property ModelSeriesInfo() As String
            Get
                Return Me.m_ModelSeriesInfo
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_ModelSeriesInfo, Value, "ModelSeriesInfo", True)
            End Set
        End Property

        Public Property BodyInfo() As String
            Get
                Return Me.m_BodyInfo
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_BodyInfo, Value, "BodyInfo", True)
            End Set
        End Property

        Public Property EngineInfo() As String
            Get
                Return Me.m_EngineInfo
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_EngineInfo, Value, "EngineInfo", True)
            End Set
        End Property

        Public Property RestraintInfo() As String
            Get
                Return Me.m_RestraintInfo
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_RestraintInfo, Value, "RestraintInfo", True)
            End Set
        End Property

        Public Property TransmissionInfo() As String
            Get
                Return Me.m_TransmissionInfo
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_TransmissionInfo, Value, "TransmissionInfo", True)
            End Set
        End Property

        Public Property OtherInfo() As String
            Get
                Return Me.m_OtherInfo
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_OtherInfo, Value, "OtherInfo", True)
            End Set
        End Property

        Public Property ReleaseDate() As String
            Get
                Return Me.m_ReleaseDate
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_ReleaseDate, Value, "ReleaseDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the stored Decimal. Because 0 is both the type default and a value a
        ''' caller may set, this property offers no way to tell an unset relativity from a zero one.
        ''' </summary>
        Public Property CollisionRatingSymbolRelativity() As Decimal
            Get
                Return Me.m_CollisionRatingSymbolRelativity
            End Get
            Set(ByVal Value As Decimal)
                ' Of Decimal has to match the field type. Changing the relativity type would mean
                ' changing the field, the property and this argument together.
                Me.SetFieldValue2(Of Decimal)(Me.m_CollisionRatingSymbolRelativity, Value, "CollisionRatingSymbolRelativity", True)
            End Set
        End Property

        ''' <summary>
        ''' After a load, CollisionRatingSymbol is "" rather than Nothing whenever the payload
        ''' lacked it, so an empty-string test is enough to detect a missing symbol on a loaded
        ''' record.
        ''' </summary>
        Public Property CollisionRatingSymbol() As String
            Get
                Return Me.m_CollisionRatingSymbol
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_CollisionRatingSymbol, Value, "CollisionRatingSymbol", True)
            End Set
        End Property

        ''' <summary>
        ''' The property is named ComprehensiveRatingSymbolRelativity while its column uses comp_.
        ''' Code that builds column names from property names, or the reverse, would not match here.
        ''' </summary>
        Public Property ComprehensiveRatingSymbolRelativity() As Decimal
            Get
                Return Me.m_ComprehensiveRatingSymbolRelativity
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_ComprehensiveRatingSymbolRelativity, Value, "ComprehensiveRatingSymbolRelativity", True)
            End Set
        End Property

        Public Property ComprehensiveRatingSymbol() As String
            Get
                Return Me.m_ComprehensiveRatingSymbol
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_ComprehensiveRatingSymbol, Value, "ComprehensiveRatingSymbol", True)
            End Set
        End Property

        Public Property ComprehensiveNonGlassRatingSymbolRelativity() As Decimal
            Get
                Return Me.m_ComprehensiveNonGlassRatingSymbolRelativity
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_ComprehensiveNonGlassRatingSymbolRelativity, Value, "ComprehensiveNonGlassRatingSymbolRelativity", True)
            End Set
        End Property

        Public Property ComprehensiveNonGlassRatingSymbol() As String
            Get
                Return Me.m_ComprehensiveNonGlassRatingSymbol
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_ComprehensiveNonGlassRatingSymbol, Value, "ComprehensiveNonGlassRatingSymbol", True)
            End Set
        End Property

        Public Property CollisionIndicatedSymbolRelativityChar1() As Decimal
            Get
                Return Me.m_CollisionIndicatedSymbolRelativityChar1
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_CollisionIndicatedSymbolRelativityChar1, Value, "CollisionIndicatedSymbolRelativityChar1", True)
            End Set
        End Property

        ''' <summary>
        ''' This property and its contract name begin with Comp, while
        ''' ComprehensiveIndicatedSymbolRelativity spells the word out. A search for comprehensive
        ''' members has to use both spellings to find them all.
        ''' </summary>
        Public Property CompIndicatedSymbolRelativityChar1() As Decimal
            Get
                Return Me.m_CompIndicatedSymbolRelativityChar1
            End Get
            Set(ByVal Value As Decimal)
                ' The name string passed here keeps the short Comp spelling of this property. If
                ' the property is renamed to the longer spelling, this string has to change with
                ' it, while the DataMember Name on the field stays as it is.
                Me.SetFieldValue2(Of Decimal)(Me.m_CompIndicatedSymbolRelativityChar1, Value, "CompIndicatedSymbolRelativityChar1", True)
            End Set
        End Property

        Public Property CollisionIndicatedSymbolRelativityChar2() As Decimal
            Get
                Return Me.m_CollisionIndicatedSymbolRelativityChar2
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_CollisionIndicatedSymbolRelativityChar2, Value, "CollisionIndicatedSymbolRelativityChar2", True)
            End Set
        End Property

        ''' <summary>
        ''' The Char2 counterpart uses the same short Comp spelling, so the Char1 and Char2
        ''' comprehensive properties pair with each other by name and not with the
        ''' Comprehensive-prefixed members.
        ''' </summary>
        Public Property CompIndicatedSymbolRelativityChar2() As Decimal
            Get
                Return Me.m_CompIndicatedSymbolRelativityChar2
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_CompIndicatedSymbolRelativityChar2, Value, "CompIndicatedSymbolRelativityChar2", True)
            End Set
        End Property

        ''' <summary>
        ''' CollisionCappingIndicator is returned as stored. Any meaning of its values is left to
        ''' callers, since this class neither checks nor maps them.
        ''' </summary>
        Public Property CollisionCappingIndicator() As String
            Get
                Return Me.m_CollisionCappingIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_CollisionCappingIndicator, Value, "CollisionCappingIndicator", True)
            End Set
        End Property

        Public Property ComprehensiveCappingIndicator() As String
            Get
                Return Me.m_ComprehensiveCappingIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_ComprehensiveCappingIndicator, Value, "ComprehensiveCappingIndicator", True)
            End Set
        End Property

        Public Property ComprehensiveNonGlassCappingIndicator() As String
            Get
                Return Me.m_ComprehensiveNonGlassCappingIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_ComprehensiveNonGlassCappingIndicator, Value, "ComprehensiveNonGlassCappingIndicator", True)
            End Set
        End Property

        Public Property CollisionIndicatedSymbol() As String
            Get
                Return Me.m_CollisionIndicatedSymbol
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_CollisionIndicatedSymbol, Value, "CollisionIndicatedSymbol", True)
            End Set
        End Property

        Public Property ComprehensiveIndicatedSymbol() As String
            Get
                Return Me.m_ComprehensiveIndicatedSymbol
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_ComprehensiveIndicatedSymbol, Value, "ComprehensiveIndicatedSymbol", True)
            End Set
        End Property

        Public Property CollisionIndicatedSymbolRelativity() As Decimal
            Get
                Return Me.m_CollisionIndicatedSymbolRelativity
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_CollisionIndicatedSymbolRelativity, Value, "CollisionIndicatedSymbolRelativity", True)
            End Set
        End Property

        Public Property ComprehensiveIndicatedSymbolRelativity() As Decimal
            Get
                Return Me.m_ComprehensiveIndicatedSymbolRelativity
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_ComprehensiveIndicatedSymbolRelativity, Value, "ComprehensiveIndicatedSymbolRelativity", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the comprehensive Char properties, the non-glass Char1 property spells out
        ''' Comprehensive in both the property name and the contract name.
        ''' </summary>
        Public Property ComprehensiveNonGlassIndicatedSymbolRelativityChar1() As Decimal
            Get
                Return Me.m_ComprehensiveNonGlassIndicatedSymbolRelativityChar1
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_ComprehensiveNonGlassIndicatedSymbolRelativityChar1, Value, "ComprehensiveNonGlassIndicatedSymbolRelativityChar1", True)
            End Set
        End Property

        Public Property ComprehensiveNonGlassIndicatedSymbolRelativityChar2() As Decimal
            Get
                Return Me.m_ComprehensiveNonGlassIndicatedSymbolRelativityChar2
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_ComprehensiveNonGlassIndicatedSymbolRelativityChar2, Value, "ComprehensiveNonGlassIndicatedSymbolRelativityChar2", True)
            End Set
        End Property

        Public Property ComprehensiveNonGlassIndicatedSymbol() As String
            Get
                Return Me.m_ComprehensiveNonGlassIndicatedSymbol
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_ComprehensiveNonGlassIndicatedSymbol, Value, "ComprehensiveNonGlassIndicatedSymbol", True)
            End Set
        End Property

        Public Property ComprehensiveNonGlassIndicatedSymbolRelativity() As Decimal
            Get
                Return Me.m_ComprehensiveNonGlassIndicatedSymbolRelativity
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_ComprehensiveNonGlassIndicatedSymbolRelativity, Value, "ComprehensiveNonGlassIndicatedSymbolRelativity", True)
            End Set
        End Property

        ''' <summary>
        ''' BodilyInjuryRatingSymbolRelativity reads from the field mapped to the bi_ column. A
        ''' relativity of 0 set here is written to no element on the data contract route.
        ''' </summary>
        Public Property BodilyInjuryRatingSymbolRelativity() As Decimal
            Get
                Return Me.m_BodilyInjuryRatingSymbolRelativity
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_BodilyInjuryRatingSymbolRelativity, Value, "BodilyInjuryRatingSymbolRelativity", True)
            End Set
        End Property

        Public Property BodilyInjuryRatingSymbol() As String
            Get
                Return Me.m_BodilyInjuryRatingSymbol
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_BodilyInjuryRatingSymbol, Value, "BodilyInjuryRatingSymbol", True)
            End Set
        End Property

        Public Property PropertyDamageRatingSymbolRelativity() As Decimal
            Get
                Return Me.m_PropertyDamageRatingSymbolRelativity
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_PropertyDamageRatingSymbolRelativity, Value, "PropertyDamageRatingSymbolRelativity", True)
            End Set
        End Property

        Public Property PropertyDamageRatingSymbol() As String
            Get
                Return Me.m_PropertyDamageRatingSymbol
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_PropertyDamageRatingSymbol, Value, "PropertyDamageRatingSymbol", True)
            End Set
        End Property

        Public Property MedPayRatingSymbolRelativity() As Decimal
            Get
                Return Me.m_MedPayRatingSymbolRelativity
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_MedPayRatingSymbolRelativity, Value, "MedPayRatingSymbolRelativity", True)
            End Set
        End Property

        Public Property MedPayRatingSymbol() As String
            Get
                Return Me.m_MedPayRatingSymbol
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_MedPayRatingSymbol, Value, "MedPayRatingSymbol", True)
            End Set
        End Property

        Public Property PIPRatingSymbolRelativity() As Decimal
            Get
                Return Me.m_PIPRatingSymbolRelativity
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_PIPRatingSymbolRelativity, Value, "PIPRatingSymbolRelativity", True)
            End Set
        End Property

        Public Property PIPRatingSymbol() As String
            Get
                Return Me.m_PIPRatingSymbol
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_PIPRatingSymbol, Value, "PIPRatingSymbol", True)
            End Set
        End Property

        ''' <summary>
        ''' SingleLimitRatingSymbolRelativity returns 0 both for a record loaded without the element
        ''' and for one where 0 was set explicitly.
        ''' </summary>
        Public Property SingleLimitRatingSymbolRelativity() As Decimal
            Get
                Return Me.m_SingleLimitRatingSymbolRelativity
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_SingleLimitRatingSymbolRelativity, Value, "SingleLimitRatingSymbolRelativity", True)
            End Set
        End Property

        Public Property SingleLimitRatingSymbol() As String
            Get
                Return Me.m_SingleLimitRatingSymbol
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_SingleLimitRatingSymbol, Value, "SingleLimitRatingSymbol", True)
            End Set
        End Property

        Public Property BodilyInjuryCappingIndicator() As String
            Get
                Return Me.m_BodilyInjuryCappingIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_BodilyInjuryCappingIndicator, Value, "BodilyInjuryCappingIndicator", True)
            End Set
        End Property

        Public Property PropertyDamageCappingIndicator() As String
            Get
                Return Me.m_PropertyDamageCappingIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_PropertyDamageCappingIndicator, Value, "PropertyDamageCappingIndicator", True)
            End Set
        End Property

        Public Property MedPayCappingIndicator() As String
            Get
                Return Me.m_MedPayCappingIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_MedPayCappingIndicator, Value, "MedPayCappingIndicator", True)
            End Set
        End Property

        Public Property PIPCappingIndicator() As String
            Get
                Return Me.m_PIPCappingIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_PIPCappingIndicator, Value, "PIPCappingIndicator", True)
            End Set
        End Property

        ''' <summary>
        ''' The Char1 relativity for bodily injury is a plain stored Decimal. This property neither
        ''' combines it with Char2 nor with the indicated relativity.
        ''' </summary>
        Public Property BodilyInjuryIndicatedSymbolRelativityChar1() As Decimal
            Get
                Return Me.m_BodilyInjuryIndicatedSymbolRelativityChar1
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_BodilyInjuryIndicatedSymbolRelativityChar1, Value, "BodilyInjuryIndicatedSymbolRelativityChar1", True)
            End Set
        End Property

        Public Property PropertyDamageIndicatedSymbolRelativityChar1() As Decimal
            Get
                Return Me.m_PropertyDamageIndicatedSymbolRelativityChar1
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_PropertyDamageIndicatedSymbolRelativityChar1, Value, "PropertyDamageIndicatedSymbolRelativityChar1", True)
            End Set
        End Property

        Public Property MedPayIndicatedSymbolRelativityChar1() As Decimal
            Get
                Return Me.m_MedPayIndicatedSymbolRelativityChar1
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_MedPayIndicatedSymbolRelativityChar1, Value, "MedPayIndicatedSymbolRelativityChar1", True)
            End Set
        End Property

        Public Property PIPIndicatedSymbolRelativityChar1() As Decimal
            Get
                Return Me.m_PIPIndicatedSymbolRelativityChar1
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_PIPIndicatedSymbolRelativityChar1, Value, "PIPIndicatedSymbolRelativityChar1", True)
            End Set
        End Property

        Public Property SingleLimitIndicatedSymbolRelativityChar1() As Decimal
            Get
                Return Me.m_SingleLimitIndicatedSymbolRelativityChar1
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_SingleLimitIndicatedSymbolRelativityChar1, Value, "SingleLimitIndicatedSymbolRelativityChar1", True)
            End Set
        End Property

        Public Property BodilyInjuryIndicatedSymbolRelativityChar2() As Decimal
            Get
                Return Me.m_BodilyInjuryIndicatedSymbolRelativityChar2
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_BodilyInjuryIndicatedSymbolRelativityChar2, Value, "BodilyInjuryIndicatedSymbolRelativityChar2", True)
            End Set
        End Property

        Public Property PropertyDamageIndicatedSymbolRelativityChar2() As Decimal
            Get
                Return Me.m_PropertyDamageIndicatedSymbolRelativityChar2
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_PropertyDamageIndicatedSymbolRelativityChar2, Value, "PropertyDamageIndicatedSymbolRelativityChar2", True)
            End Set
        End Property

        Public Property MedPayIndicatedSymbolRelativityChar2() As Decimal
            Get
                Return Me.m_MedPayIndicatedSymbolRelativityChar2
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_MedPayIndicatedSymbolRelativityChar2, Value, "MedPayIndicatedSymbolRelativityChar2", True)
            End Set
        End Property

        Public Property PIPIndicatedSymbolRelativityChar2() As Decimal
            Get
                Return Me.m_PIPIndicatedSymbolRelativityChar2
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_PIPIndicatedSymbolRelativityChar2, Value, "PIPIndicatedSymbolRelativityChar2", True)
            End Set
        End Property

        Public Property SingleLimitIndicatedSymbolRelativityChar2() As Decimal
            Get
                Return Me.m_SingleLimitIndicatedSymbolRelativityChar2
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_SingleLimitIndicatedSymbolRelativityChar2, Value, "SingleLimitIndicatedSymbolRelativityChar2", True)
            End Set
        End Property

        ''' <summary>
        ''' BodilyInjuryIndicatedSymbol can return Nothing on an instance that has not been through
        ''' a setter, a load or a write. After any of the callbacks has run, it returns "" or the
        ''' stored text.
        ''' </summary>
        Public Property BodilyInjuryIndicatedSymbol() As String
            Get
                Return Me.m_BodilyInjuryIndicatedSymbol
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_BodilyInjuryIndicatedSymbol, Value, "BodilyInjuryIndicatedSymbol", True)
            End Set
        End Property

        Public Property PropertyDamageIndicatedSymbol() As String
            Get
                Return Me.m_PropertyDamageIndicatedSymbol
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_PropertyDamageIndicatedSymbol, Value, "PropertyDamageIndicatedSymbol", True)
            End Set
        End Property

        Public Property SingleLimitCappingIndicator() As String
            Get
                Return Me.m_SingleLimitCappingIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_SingleLimitCappingIndicator, Value, "SingleLimitCappingIndicator", True)
            End Set
        End Property

        Public Property MedPayIndicatedSymbol() As String
            Get
                Return Me.m_MedPayIndicatedSymbol
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_MedPayIndicatedSymbol, Value, "MedPayIndicatedSymbol", True)
            End Set
        End Property

        Public Property PIPIndicatedSymbol() As String
            Get
                Return Me.m_PIPIndicatedSymbol
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_PIPIndicatedSymbol, Value, "PIPIndicatedSymbol", True)
            End Set
        End Property

        Public Property SingleLimitIndicatedSymbol() As String
            Get
                Return Me.m_SingleLimitIndicatedSymbol
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Of String)(Me.m_SingleLimitIndicatedSymbol, Value, "SingleLimitIndicatedSymbol", True)
            End Set
        End Property

        ''' <summary>
        ''' The indicated relativity for bodily injury is independent of
        ''' BodilyInjuryRatingSymbolRelativity. Setting one leaves the other unchanged.
        ''' </summary>
        Public Property BodilyInjuryIndicatedSymbolRelativity() As Decimal
            Get
                Return Me.m_BodilyInjuryIndicatedSymbolRelativity
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_BodilyInjuryIndicatedSymbolRelativity, Value, "BodilyInjuryIndicatedSymbolRelativity", True)
            End Set
        End Property

        Public Property PropertyDamageIndicatedSymbolRelativity() As Decimal
            Get
                Return Me.m_PropertyDamageIndicatedSymbolRelativity
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_PropertyDamageIndicatedSymbolRelativity, Value, "PropertyDamageIndicatedSymbolRelativity", True)
            End Set
        End Property

        Public Property MedPayIndicatedSymbolRelativity() As Decimal
            Get
                Return Me.m_MedPayIndicatedSymbolRelativity
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_MedPayIndicatedSymbolRelativity, Value, "MedPayIndicatedSymbolRelativity", True)
            End Set
        End Property

        Public Property PIPIndicatedSymbolRelativity() As Decimal
            Get
                Return Me.m_PIPIndicatedSymbolRelativity
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_PIPIndicatedSymbolRelativity, Value, "PIPIndicatedSymbolRelativity", True)
            End Set
        End Property

        ''' <summary>
        ''' SingleLimitIndicatedSymbolRelativity is the last scalar property. Like every relativity
        ''' property, it returns the stored Decimal with no fallback other than the type default of
        ''' 0.
        ''' </summary>
        Public Property SingleLimitIndicatedSymbolRelativity() As Decimal
            Get
                Return Me.m_SingleLimitIndicatedSymbolRelativity
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue2(Of Decimal)(Me.m_SingleLimitIndicatedSymbolRelativity, Value, "SingleLimitIndicatedSymbolRelativity", True)
            End Set
        End Property

        ''' <summary>
        ''' Built from MyBase.Children on first read and then reused for later reads. Because
        ''' m_Children is never serialized, a deserialized instance builds a new one here from
        ''' whatever the base class holds at that point.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Diamond.Common.Objects.Children
            Get
                ' Creating the collection here, rather than only in a constructor, also covers
                ' instances made by the data contract serializer, which runs no constructor.
                If Me.m_Children Is Nothing Then
                    ' MyBase.Children is read only when m_Children is first created. Later reads
                    ' return the same object without consulting MyBase.Children again, so if the
                    ' base collection is replaced afterwards, this property keeps returning the
                    ' one built first.
                    Me.m_Children = New Children(Of AutoInfoTransmission)(MyBase.Children)
                End If

                ' The declared return type is the non-generic Diamond.Common.Objects.Children.
                ' Callers that need the AutoInfoTransmission-typed collection have to convert the
                ' result. Every call after the first returns the same object.
                Return Me.m_Children
            End Get
        End Property

#End Region

#Region " Serialization Methods"
        ''' <summary>
        ''' Runs on the live instance just before it is written, and it changes that instance. Any
        ''' listed string that is Nothing, empty or whitespace only becomes Nothing. Combined with
        ''' EmitDefaultValue:=False, this makes the serializer leave that element out entirely. For
        ''' example, Make = "   " is written with no Make element at all, while Make = "X" is
        ''' written as is. The fields are assigned directly, not through the property setters, so
        ''' SetFieldValue2 is not called for these changes.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'If any strings are empty then set them to null so we don't serialize them
            If String.IsNullOrWhiteSpace(Me.m_VIN) Then
                ' Trace for VIN = "": IsNullOrWhiteSpace("") is True, so the field becomes Nothing
                ' and the serializer writes no VIN element. OnSerializedMethod then sets it to ""
                ' on this instance, and OnDeserializedMethod sets it to "" on the reader. A VIN of
                ' "abc" skips this branch and is written as "abc".
                Me.m_VIN = Nothing
            End If

            ' IsNullOrWhiteSpace also returns True for Nothing. A field that was never set takes
            ' this branch and is set to Nothing again, so no separate Nothing check is needed
            ' before the blank test.
            If String.IsNullOrWhiteSpace(Me.m_ModelYear) Then
                Me.m_ModelYear = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_VINChangeIndicator) Then
                Me.m_VINChangeIndicator = Nothing
            End If

            ' Only blankness is tested here. A DistributionDate of "00/00" or "n/a" is non-blank
            ' text and is written as is, so dates get no format check on the way out.
            If String.IsNullOrWhiteSpace(Me.m_DistributionDate) Then
                Me.m_DistributionDate = Nothing
            End If

            ' Each block reads and writes only its own field, so their order has no effect. A
            ' string left out of this list causes no error here, but its "" or "   " values would
            ' be written as elements instead of being left out.
            If String.IsNullOrWhiteSpace(Me.m_Restraint) Then
                Me.m_Restraint = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_AntiLockBrakes) Then
                Me.m_AntiLockBrakes = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_EngineCylinders) Then
                Me.m_EngineCylinders = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_EngineType) Then
                Me.m_EngineType = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_FieldChangeIndicator) Then
                Me.m_FieldChangeIndicator = Nothing
            End If

            ' Make = "\t" is whitespace only and becomes Nothing here. Make = "X " is not, so it
            ' keeps its trailing space in the payload.
            If String.IsNullOrWhiteSpace(Me.m_Make) Then
                Me.m_Make = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_BasicModelName) Then
                Me.m_BasicModelName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_BodyStyle) Then
                Me.m_BodyStyle = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_EngineSize) Then
                Me.m_EngineSize = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_FourWheelDriveIndicator) Then
                Me.m_FourWheelDriveIndicator = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_ElectronicStabilityControl) Then
                Me.m_ElectronicStabilityControl = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_TonnageIndicator) Then
                Me.m_TonnageIndicator = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_PayloadCapacity) Then
                Me.m_PayloadCapacity = Nothing
            End If

            ' FullModelName is tested on its own, and a blank BasicModelName does not affect it.
            ' Each field is dropped or kept purely on its own content.
            If String.IsNullOrWhiteSpace(Me.m_FullModelName) Then
                Me.m_FullModelName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_DaytimeRunningLightsIndicator) Then
                Me.m_DaytimeRunningLightsIndicator = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_Wheelbase) Then
                Me.m_Wheelbase = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_ClassCode) Then
                Me.m_ClassCode = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_AntiTheftIndicator) Then
                Me.m_AntiTheftIndicator = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_CurbWeight) Then
                Me.m_CurbWeight = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_GrossVehicleWeight) Then
                Me.m_GrossVehicleWeight = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_Height) Then
                Me.m_Height = Nothing
            End If

            ' Horsepower = "0" is not whitespace, so it is written as "0". Only the Decimal and
            ' Integer members lose their zero values on the wire; a zero held as text is kept.
            If String.IsNullOrWhiteSpace(Me.m_Horsepower) Then
                Me.m_Horsepower = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_StateException) Then
                Me.m_StateException = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_PerformanceIndicator) Then
                Me.m_PerformanceIndicator = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_NCICCode) Then
                Me.m_NCICCode = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_Chassis) Then
                Me.m_Chassis = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_Length) Then
                Me.m_Length = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_Width) Then
                Me.m_Width = Nothing
            End If

            ' BaseMSRP = " " is dropped here while "0.00" is kept. So a blank price and a zero
            ' price stay distinguishable after a round trip, unlike the Decimal relativities.
            If String.IsNullOrWhiteSpace(Me.m_BaseMSRP) Then
                Me.m_BaseMSRP = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_SpecialHandlingIndicator) Then
                Me.m_SpecialHandlingIndicator = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_InterimIndicator) Then
                Me.m_InterimIndicator = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_SpecialInfoSelector) Then
                Me.m_SpecialInfoSelector = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_ModelSeriesInfo) Then
                Me.m_ModelSeriesInfo = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_BodyInfo) Then
                Me.m_BodyInfo = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_EngineInfo) Then
                Me.m_EngineInfo = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_RestraintInfo) Then
                Me.m_RestraintInfo = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_TransmissionInfo) Then
                Me.m_TransmissionInfo = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_OtherInfo) Then
                Me.m_OtherInfo = Nothing
            End If

            ' ReleaseDate ends the vehicle-detail strings. Keeping the same order in all three
            ' callbacks is what makes them easy to compare line by line when a field is added or
            ' removed.
            If String.IsNullOrWhiteSpace(Me.m_ReleaseDate) Then
                Me.m_ReleaseDate = Nothing
            End If

            ' From here on, the blocks cover the coverage strings: rating symbols, capping
            ' indicators and indicated symbols. Their paired relativities are Decimal, and none of
            ' the three callbacks handles them.
            If String.IsNullOrWhiteSpace(Me.m_CollisionRatingSymbol) Then
                ' Trace: CollisionRatingSymbol = " " with CollisionRatingSymbolRelativity = 1.15.
                ' The symbol becomes Nothing and is left out, while the relativity is written
                ' because it is not 0. The reader then sees symbol "" and relativity 1.15.
                Me.m_CollisionRatingSymbol = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_ComprehensiveRatingSymbol) Then
                Me.m_ComprehensiveRatingSymbol = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_ComprehensiveNonGlassRatingSymbol) Then
                Me.m_ComprehensiveNonGlassRatingSymbol = Nothing
            End If

            ' A capping indicator of "N" skips this branch and is written. A value of "" is
            ' dropped here, and after loading it cannot be told apart from an indicator that was
            ' never set.
            If String.IsNullOrWhiteSpace(Me.m_CollisionCappingIndicator) Then
                Me.m_CollisionCappingIndicator = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_ComprehensiveCappingIndicator) Then
                Me.m_ComprehensiveCappingIndicator = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_ComprehensiveNonGlassCappingIndicator) Then
                Me.m_ComprehensiveNonGlassCappingIndicator = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_CollisionIndicatedSymbol) Then
                Me.m_CollisionIndicatedSymbol = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_ComprehensiveIndicatedSymbol) Then
                Me.m_ComprehensiveIndicatedSymbol = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_ComprehensiveNonGlassIndicatedSymbol) Then
                Me.m_ComprehensiveNonGlassIndicatedSymbol = Nothing
            End If

            ' The bodily injury rating symbol is blanked independently of its relativity. A symbol
            ' of "" with a relativity of 0 produces neither element, so the whole pair is absent
            ' from the payload.
            If String.IsNullOrWhiteSpace(Me.m_BodilyInjuryRatingSymbol) Then
                Me.m_BodilyInjuryRatingSymbol = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_PropertyDamageRatingSymbol) Then
                Me.m_PropertyDamageRatingSymbol = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_MedPayRatingSymbol) Then
                Me.m_MedPayRatingSymbol = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_PIPRatingSymbol) Then
                Me.m_PIPRatingSymbol = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_SingleLimitRatingSymbol) Then
                Me.m_SingleLimitRatingSymbol = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_BodilyInjuryCappingIndicator) Then
                Me.m_BodilyInjuryCappingIndicator = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_PropertyDamageCappingIndicator) Then
                Me.m_PropertyDamageCappingIndicator = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_MedPayCappingIndicator) Then
                Me.m_MedPayCappingIndicator = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_PIPCappingIndicator) Then
                Me.m_PIPCappingIndicator = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_BodilyInjuryIndicatedSymbol) Then
                Me.m_BodilyInjuryIndicatedSymbol = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_PropertyDamageIndicatedSymbol) Then
                Me.m_PropertyDamageIndicatedSymbol = Nothing
            End If

            ' SingleLimitCappingIndicator is tested in the same position as its field declaration,
            ' between the indicated symbols, and the other two callbacks keep that position too.
            If String.IsNullOrWhiteSpace(Me.m_SingleLimitCappingIndicator) Then
                Me.m_SingleLimitCappingIndicator = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_MedPayIndicatedSymbol) Then
                Me.m_MedPayIndicatedSymbol = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_PIPIndicatedSymbol) Then
                Me.m_PIPIndicatedSymbol = Nothing
            End If

            ' This is the last change made before the serializer reads the fields. Decimal,
            ' Integer and IdValue members are left as they are, as is m_Children, which neither
            ' route writes.
            If String.IsNullOrWhiteSpace(Me.m_SingleLimitIndicatedSymbol) Then
                Me.m_SingleLimitIndicatedSymbol = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Runs after the instance has been written and puts String.Empty back into every listed
        ''' string that is Nothing. It cannot tell a value that was blank before writing from one
        ''' that was Nothing all along, so serializing normalizes both. "   " and Nothing each end
        ''' up as "" on the instance that was serialized. Until this runs, the getters of blank
        ''' fields return Nothing. If writing fails before this callback is reached, those fields
        ''' stay Nothing.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Only Is Nothing is checked here, not whitespace. After OnSerializingMethod, a field
            ' that held whitespace is Nothing at this point and is restored as "", not as its
            ' original text.
            If Me.m_VIN Is Nothing Then
                ' Trace: a VIN that started as Nothing is left Nothing by OnSerializingMethod and
                ' becomes "" here. After one write, the instance therefore holds "" for VIN, where
                ' it held Nothing before.
                Me.m_VIN = String.Empty
            End If

            If Me.m_ModelYear Is Nothing Then
                ' A ModelYear of "2015" is never changed by OnSerializingMethod and is not Nothing
                ' here, so it stays "2015". Only fields that were blank or Nothing before the
                ' write change in this pass.
                Me.m_ModelYear = String.Empty
            End If

            If Me.m_VINChangeIndicator Is Nothing Then
                Me.m_VINChangeIndicator = String.Empty
            End If

            If Me.m_DistributionDate Is Nothing Then
                Me.m_DistributionDate = String.Empty
            End If

            If Me.m_Restraint Is Nothing Then
                Me.m_Restraint = String.Empty
            End If

            If Me.m_AntiLockBrakes Is Nothing Then
                Me.m_AntiLockBrakes = String.Empty
            End If

            If Me.m_EngineCylinders Is Nothing Then
                Me.m_EngineCylinders = String.Empty
            End If

            If Me.m_EngineType Is Nothing Then
                Me.m_EngineType = String.Empty
            End If

            If Me.m_FieldChangeIndicator Is Nothing Then
                Me.m_FieldChangeIndicator = String.Empty
            End If

            ' If Make was "   " before the write, it became Nothing and is now "", so the instance
            ' has lost the three spaces. If Make was "X", nothing changes.
            If Me.m_Make Is Nothing Then
                Me.m_Make = String.Empty
            End If

            If Me.m_BasicModelName Is Nothing Then
                Me.m_BasicModelName = String.Empty
            End If

            If Me.m_BodyStyle Is Nothing Then
                Me.m_BodyStyle = String.Empty
            End If

            If Me.m_EngineSize Is Nothing Then
                Me.m_EngineSize = String.Empty
            End If

            If Me.m_FourWheelDriveIndicator Is Nothing Then
                Me.m_FourWheelDriveIndicator = String.Empty
            End If

            If Me.m_ElectronicStabilityControl Is Nothing Then
                Me.m_ElectronicStabilityControl = String.Empty
            End If

            If Me.m_TonnageIndicator Is Nothing Then
                Me.m_TonnageIndicator = String.Empty
            End If

            If Me.m_PayloadCapacity Is Nothing Then
                Me.m_PayloadCapacity = String.Empty
            End If

            If Me.m_FullModelName Is Nothing Then
                Me.m_FullModelName = String.Empty
            End If

            If Me.m_DaytimeRunningLightsIndicator Is Nothing Then
                Me.m_DaytimeRunningLightsIndicator = String.Empty
            End If

            If Me.m_Wheelbase Is Nothing Then
                Me.m_Wheelbase = String.Empty
            End If

            If Me.m_ClassCode Is Nothing Then
                ' ClassCode is restored the same way. A class code that was all spaces before the
                ' write is now "", and the original spacing cannot be recovered from the instance.
                Me.m_ClassCode = String.Empty
            End If

            If Me.m_AntiTheftIndicator Is Nothing Then
                Me.m_AntiTheftIndicator = String.Empty
            End If

            If Me.m_CurbWeight Is Nothing Then
                Me.m_CurbWeight = String.Empty
            End If

            If Me.m_GrossVehicleWeight Is Nothing Then
                Me.m_GrossVehicleWeight = String.Empty
            End If

            If Me.m_Height Is Nothing Then
                Me.m_Height = String.Empty
            End If

            If Me.m_Horsepower Is Nothing Then
                Me.m_Horsepower = String.Empty
            End If

            If Me.m_StateException Is Nothing Then
                Me.m_StateException = String.Empty
            End If

            If Me.m_PerformanceIndicator Is Nothing Then
                Me.m_PerformanceIndicator = String.Empty
            End If

            If Me.m_NCICCode Is Nothing Then
                Me.m_NCICCode = String.Empty
            End If

            If Me.m_Chassis Is Nothing Then
                Me.m_Chassis = String.Empty
            End If

            If Me.m_Length Is Nothing Then
                Me.m_Length = String.Empty
            End If

            If Me.m_Width Is Nothing Then
                Me.m_Width = String.Empty
            End If

            ' The value goes straight into the field, not through the BaseMSRP setter, so
            ' SetFieldValue2 is not called for this change either.
            If Me.m_BaseMSRP Is Nothing Then
                Me.m_BaseMSRP = String.Empty
            End If

            If Me.m_SpecialHandlingIndicator Is Nothing Then
                Me.m_SpecialHandlingIndicator = String.Empty
            End If

            If Me.m_InterimIndicator Is Nothing Then
                Me.m_InterimIndicator = String.Empty
            End If

            If Me.m_SpecialInfoSelector Is Nothing Then
                Me.m_SpecialInfoSelector = String.Empty
            End If

            If Me.m_ModelSeriesInfo Is Nothing Then
                Me.m_ModelSeriesInfo = String.Empty
            End If

            If Me.m_BodyInfo Is Nothing Then
                Me.m_BodyInfo = String.Empty
            End If

            If Me.m_EngineInfo Is Nothing Then
                Me.m_EngineInfo = String.Empty
            End If

            If Me.m_RestraintInfo Is Nothing Then
                Me.m_RestraintInfo = String.Empty
            End If

            If Me.m_TransmissionInfo Is Nothing Then
                Me.m_TransmissionInfo = String.Empty
            End If

            If Me.m_OtherInfo Is Nothing Then
                Me.m_OtherInfo = String.Empty
            End If

            If Me.m_ReleaseDate Is Nothing Then
                ' Once ReleaseDate is restored, no vehicle-detail string on this instance is
                ' Nothing any more. Each one holds either its original non-blank text or "".
                Me.m_ReleaseDate = String.Empty
            End If

            ' The same coverage strings as in OnSerializingMethod. Each one that was blanked to
            ' Nothing before writing is set back to "" here.
            If Me.m_CollisionRatingSymbol Is Nothing Then
                ' Trace for CollisionRatingSymbol: a value of "" becomes Nothing, is left out, and
                ' turns back into "" here. A value of "Q" is untouched at every step and is still
                ' "Q" afterwards.
                Me.m_CollisionRatingSymbol = String.Empty
            End If

            If Me.m_ComprehensiveRatingSymbol Is Nothing Then
                Me.m_ComprehensiveRatingSymbol = String.Empty
            End If

            If Me.m_ComprehensiveNonGlassRatingSymbol Is Nothing Then
                Me.m_ComprehensiveNonGlassRatingSymbol = String.Empty
            End If

            If Me.m_CollisionCappingIndicator Is Nothing Then
                Me.m_CollisionCappingIndicator = String.Empty
            End If

            If Me.m_ComprehensiveCappingIndicator Is Nothing Then
                Me.m_ComprehensiveCappingIndicator = String.Empty
            End If

            If Me.m_ComprehensiveNonGlassCappingIndicator Is Nothing Then
                Me.m_ComprehensiveNonGlassCappingIndicator = String.Empty
            End If

            If Me.m_CollisionIndicatedSymbol Is Nothing Then
                Me.m_CollisionIndicatedSymbol = String.Empty
            End If

            If Me.m_ComprehensiveIndicatedSymbol Is Nothing Then
                Me.m_ComprehensiveIndicatedSymbol = String.Empty
            End If

            If Me.m_ComprehensiveNonGlassIndicatedSymbol Is Nothing Then
                Me.m_ComprehensiveNonGlassIndicatedSymbol = String.Empty
            End If

            If Me.m_BodilyInjuryRatingSymbol Is Nothing Then
                Me.m_BodilyInjuryRatingSymbol = String.Empty
            End If

            If Me.m_PropertyDamageRatingSymbol Is Nothing Then
                Me.m_PropertyDamageRatingSymbol = String.Empty
            End If

            If Me.m_MedPayRatingSymbol Is Nothing Then
                Me.m_MedPayRatingSymbol = String.Empty
            End If

            If Me.m_PIPRatingSymbol Is Nothing Then
                Me.m_PIPRatingSymbol = String.Empty
            End If

            If Me.m_SingleLimitRatingSymbol Is Nothing Then
                ' The single limit rating symbol is handled like the other coverage symbols. Its
                ' relativity is not handled here, because Decimals were never set to Nothing and
                ' need no restoring.
                Me.m_SingleLimitRatingSymbol = String.Empty
            End If

            If Me.m_BodilyInjuryCappingIndicator Is Nothing Then
                Me.m_BodilyInjuryCappingIndicator = String.Empty
            End If

            If Me.m_PropertyDamageCappingIndicator Is Nothing Then
                Me.m_PropertyDamageCappingIndicator = String.Empty
            End If

            If Me.m_MedPayCappingIndicator Is Nothing Then
                Me.m_MedPayCappingIndicator = String.Empty
            End If

            If Me.m_PIPCappingIndicator Is Nothing Then
                Me.m_PIPCappingIndicator = String.Empty
            End If

            If Me.m_BodilyInjuryIndicatedSymbol Is Nothing Then
                Me.m_BodilyInjuryIndicatedSymbol = String.Empty
            End If

            If Me.m_PropertyDamageIndicatedSymbol Is Nothing Then
                Me.m_PropertyDamageIndicatedSymbol = String.Empty
            End If

            If Me.m_SingleLimitCappingIndicator Is Nothing Then
                ' SingleLimitCappingIndicator is restored at the same position it had in
                ' OnSerializingMethod, which keeps the two lists aligned.
                Me.m_SingleLimitCappingIndicator = String.Empty
            End If

            If Me.m_MedPayIndicatedSymbol Is Nothing Then
                Me.m_MedPayIndicatedSymbol = String.Empty
            End If

            If Me.m_PIPIndicatedSymbol Is Nothing Then
                Me.m_PIPIndicatedSymbol = String.Empty
            End If

            If Me.m_SingleLimitIndicatedSymbol Is Nothing Then
                ' After this last block, every String field of the class holds either its original
                ' non-blank text or "". This is the state callers see once a write has finished
                ' normally.
                Me.m_SingleLimitIndicatedSymbol = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Runs after the data contract serializer has built the instance. That serializer runs no
        ''' constructor and no field initializers. So every string element missing from the payload
        ''' arrives here as Nothing, and that includes each one OnSerializingMethod left out because
        ''' it was blank. This pass turns each listed string back into String.Empty, so the string
        ''' properties of a loaded record never return Nothing. Decimal, Integer and IdValue fields
        ''' are not touched, so a missing relativity or transmission id simply reads as 0.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' This list must match the one in OnSerializingMethod. Any string that was blank on
            ' the writing side is absent from the payload and has to be restored here, or its
            ' getter returns Nothing after loading.
            If Me.m_VIN Is Nothing Then
                ' On the data contract route, a VIN missing from the payload arrives as Nothing
                ' and becomes "" here. An empty VIN element already reads as "" and is left alone.
                ' On the Serializable route, a VIN stored as Nothing also reaches this line as
                ' Nothing and becomes "".
                Me.m_VIN = String.Empty
            End If

            If Me.m_ModelYear Is Nothing Then
                ' A ModelYear of "2015" in the payload arrives as "2015" and is left alone. This
                ' pass never trims or checks the text it keeps.
                Me.m_ModelYear = String.Empty
            End If

            If Me.m_VINChangeIndicator Is Nothing Then
                ' An element the data contract serializer does not bind, such as one that arrives
                ' out of the expected order, also reaches this pass as Nothing and is turned into
                ' "". This pass raises no error for it.
                Me.m_VINChangeIndicator = String.Empty
            End If

            If Me.m_DistributionDate Is Nothing Then
                Me.m_DistributionDate = String.Empty
            End If

            If Me.m_Restraint Is Nothing Then
                Me.m_Restraint = String.Empty
            End If

            If Me.m_AntiLockBrakes Is Nothing Then
                Me.m_AntiLockBrakes = String.Empty
            End If

            If Me.m_EngineCylinders Is Nothing Then
                Me.m_EngineCylinders = String.Empty
            End If

            If Me.m_EngineType Is Nothing Then
                Me.m_EngineType = String.Empty
            End If

            If Me.m_FieldChangeIndicator Is Nothing Then
                Me.m_FieldChangeIndicator = String.Empty
            End If

            If Me.m_Make Is Nothing Then
                ' End-to-end trace: a writer with Make = "   " drops it and sends no element, and
                ' here the reader's Make becomes "". A writer with Make = " X " sends the spaces,
                ' and the reader keeps " X ".
                Me.m_Make = String.Empty
            End If

            If Me.m_BasicModelName Is Nothing Then
                Me.m_BasicModelName = String.Empty
            End If

            If Me.m_BodyStyle Is Nothing Then
                Me.m_BodyStyle = String.Empty
            End If

            If Me.m_EngineSize Is Nothing Then
                Me.m_EngineSize = String.Empty
            End If

            If Me.m_FourWheelDriveIndicator Is Nothing Then
                Me.m_FourWheelDriveIndicator = String.Empty
            End If

            If Me.m_ElectronicStabilityControl Is Nothing Then
                Me.m_ElectronicStabilityControl = String.Empty
            End If

            If Me.m_TonnageIndicator Is Nothing Then
                Me.m_TonnageIndicator = String.Empty
            End If

            If Me.m_PayloadCapacity Is Nothing Then
                Me.m_PayloadCapacity = String.Empty
            End If

            If Me.m_FullModelName Is Nothing Then
                Me.m_FullModelName = String.Empty
            End If

            If Me.m_DaytimeRunningLightsIndicator Is Nothing Then
                Me.m_DaytimeRunningLightsIndicator = String.Empty
            End If

            If Me.m_Wheelbase Is Nothing Then
                Me.m_Wheelbase = String.Empty
            End If

            If Me.m_ClassCode Is Nothing Then
                Me.m_ClassCode = String.Empty
            End If

            If Me.m_AntiTheftIndicator Is Nothing Then
                Me.m_AntiTheftIndicator = String.Empty
            End If

            If Me.m_CurbWeight Is Nothing Then
                Me.m_CurbWeight = String.Empty
            End If

            If Me.m_GrossVehicleWeight Is Nothing Then
                Me.m_GrossVehicleWeight = String.Empty
            End If

            If Me.m_Height Is Nothing Then
                Me.m_Height = String.Empty
            End If

            If Me.m_Horsepower Is Nothing Then
                ' Horsepower "0" arrives as "0" and is kept. Only a value that is Nothing after
                ' reading is replaced.
                Me.m_Horsepower = String.Empty
            End If

            If Me.m_StateException Is Nothing Then
                Me.m_StateException = String.Empty
            End If

            If Me.m_PerformanceIndicator Is Nothing Then
                Me.m_PerformanceIndicator = String.Empty
            End If

            If Me.m_NCICCode Is Nothing Then
                Me.m_NCICCode = String.Empty
            End If

            If Me.m_Chassis Is Nothing Then
                Me.m_Chassis = String.Empty
            End If

            If Me.m_Length Is Nothing Then
                Me.m_Length = String.Empty
            End If

            If Me.m_Width Is Nothing Then
                Me.m_Width = String.Empty
            End If

            If Me.m_BaseMSRP Is Nothing Then
                ' A BaseMSRP missing from the payload reads back as "", not as any numeric
                ' default. Callers parsing it must treat "" as no price.
                Me.m_BaseMSRP = String.Empty
            End If

            If Me.m_SpecialHandlingIndicator Is Nothing Then
                Me.m_SpecialHandlingIndicator = String.Empty
            End If

            If Me.m_InterimIndicator Is Nothing Then
                Me.m_InterimIndicator = String.Empty
            End If

            If Me.m_SpecialInfoSelector Is Nothing Then
                Me.m_SpecialInfoSelector = String.Empty
            End If

            If Me.m_ModelSeriesInfo Is Nothing Then
                Me.m_ModelSeriesInfo = String.Empty
            End If

            If Me.m_BodyInfo Is Nothing Then
                Me.m_BodyInfo = String.Empty
            End If

            If Me.m_EngineInfo Is Nothing Then
                Me.m_EngineInfo = String.Empty
            End If

            If Me.m_RestraintInfo Is Nothing Then
                Me.m_RestraintInfo = String.Empty
            End If

            If Me.m_TransmissionInfo Is Nothing Then
                Me.m_TransmissionInfo = String.Empty
            End If

            If Me.m_OtherInfo Is Nothing Then
                Me.m_OtherInfo = String.Empty
            End If

            If Me.m_ReleaseDate Is Nothing Then
                ' After ReleaseDate, no vehicle-detail string of a loaded record is Nothing. What
                ' remains is the payload text or "".
                Me.m_ReleaseDate = String.Empty
            End If

            ' The same coverage strings again. A symbol or capping indicator absent from the
            ' payload reads as "", never as Nothing.
            If Me.m_CollisionRatingSymbol Is Nothing Then
                ' Reader side of the earlier trace: with the symbol absent and the relativity sent
                ' as 1.15, CollisionRatingSymbol becomes "" here while the relativity already
                ' holds 1.15 from the payload.
                Me.m_CollisionRatingSymbol = String.Empty
            End If

            If Me.m_ComprehensiveRatingSymbol Is Nothing Then
                Me.m_ComprehensiveRatingSymbol = String.Empty
            End If

            If Me.m_ComprehensiveNonGlassRatingSymbol Is Nothing Then
                Me.m_ComprehensiveNonGlassRatingSymbol = String.Empty
            End If

            If Me.m_CollisionCappingIndicator Is Nothing Then
                Me.m_CollisionCappingIndicator = String.Empty
            End If

            If Me.m_ComprehensiveCappingIndicator Is Nothing Then
                Me.m_ComprehensiveCappingIndicator = String.Empty
            End If

            If Me.m_ComprehensiveNonGlassCappingIndicator Is Nothing Then
                Me.m_ComprehensiveNonGlassCappingIndicator = String.Empty
            End If

            If Me.m_CollisionIndicatedSymbol Is Nothing Then
                Me.m_CollisionIndicatedSymbol = String.Empty
            End If

            If Me.m_ComprehensiveIndicatedSymbol Is Nothing Then
                Me.m_ComprehensiveIndicatedSymbol = String.Empty
            End If

            If Me.m_ComprehensiveNonGlassIndicatedSymbol Is Nothing Then
                Me.m_ComprehensiveNonGlassIndicatedSymbol = String.Empty
            End If

            If Me.m_BodilyInjuryRatingSymbol Is Nothing Then
                ' The bodily injury rating symbol is restored to "" when absent. Its relativity
                ' keeps whatever the payload held, or 0 if nothing was sent.
                Me.m_BodilyInjuryRatingSymbol = String.Empty
            End If

            If Me.m_PropertyDamageRatingSymbol Is Nothing Then
                Me.m_PropertyDamageRatingSymbol = String.Empty
            End If

            If Me.m_MedPayRatingSymbol Is Nothing Then
                Me.m_MedPayRatingSymbol = String.Empty
            End If

            If Me.m_PIPRatingSymbol Is Nothing Then
                Me.m_PIPRatingSymbol = String.Empty
            End If

            If Me.m_SingleLimitRatingSymbol Is Nothing Then
                Me.m_SingleLimitRatingSymbol = String.Empty
            End If

            If Me.m_BodilyInjuryCappingIndicator Is Nothing Then
                Me.m_BodilyInjuryCappingIndicator = String.Empty
            End If

            If Me.m_PropertyDamageCappingIndicator Is Nothing Then
                Me.m_PropertyDamageCappingIndicator = String.Empty
            End If

            If Me.m_MedPayCappingIndicator Is Nothing Then
                Me.m_MedPayCappingIndicator = String.Empty
            End If

            If Me.m_PIPCappingIndicator Is Nothing Then
                Me.m_PIPCappingIndicator = String.Empty
            End If

            If Me.m_BodilyInjuryIndicatedSymbol Is Nothing Then
                Me.m_BodilyInjuryIndicatedSymbol = String.Empty
            End If

            If Me.m_PropertyDamageIndicatedSymbol Is Nothing Then
                Me.m_PropertyDamageIndicatedSymbol = String.Empty
            End If

            If Me.m_SingleLimitCappingIndicator Is Nothing Then
                ' SingleLimitCappingIndicator is restored at its usual position between the
                ' indicated symbols, matching the other two callbacks.
                Me.m_SingleLimitCappingIndicator = String.Empty
            End If

            If Me.m_MedPayIndicatedSymbol Is Nothing Then
                Me.m_MedPayIndicatedSymbol = String.Empty
            End If

            If Me.m_PIPIndicatedSymbol Is Nothing Then
                Me.m_PIPIndicatedSymbol = String.Empty
            End If

            If Me.m_SingleLimitIndicatedSymbol Is Nothing Then
                ' After this last block, every String field of the loaded record is non-Nothing,
                ' while the Decimal, Integer and IdValue fields hold the payload values or their
                ' type defaults. m_Children is still Nothing until Children is first read.
                Me.m_SingleLimitIndicatedSymbol = String.Empty
            End If

        End Sub
#End Region

    End Class

End Namespace
