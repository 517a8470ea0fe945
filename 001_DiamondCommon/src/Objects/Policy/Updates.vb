Imports System.Runtime.Serialization

Namespace Objects.Policy
    ''' <summary>
    ''' Rows of the Updates table are keyed by policy_id, policyimage_num and updates_num, and only
    ''' updates_num is mapped by a field in this class. The DataMember names and the contract
    ''' namespace make up the wire contract. Renaming an m_ field leaves that contract unchanged,
    ''' but changing a Name or the namespace changes what existing clients read. No member sets
    ''' Order, so DataContractSerializer writes members alphabetically by Name, and moving fields
    ''' within this file does not change the output.
    ''' </summary>
    <Serializable, _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    Attributes.DataLoader("Connection_Company", "Updates"), _
    Attributes.DataTable("Connection_Company", "Updates", _
                         "", _
                         New String() {"policy_id", "policyimage_num", "updates_num"})> _
    Public Class Updates
        Inherits InsPolicyDetailTableObject

        ''' <summary>
        ''' This is the only member without EmitDefaultValue False, so the key is always written.
        ''' Because it is a reference type, it can come back Nothing after deserialization, and the
        ''' UpdatesNum getter covers that case.
        ''' </summary>
        <Attributes.DataField("updates_num"), _
        DataMember(Name:="UpdatesNum")> _
        Protected m_UpdatesNum As New IdValue

        ''' <summary>
        ''' Years and type ids use 0 for "not set". With EmitDefaultValue False, a 0 is left out of
        ''' the output and reads back as 0. HasUpdates treats any value of 0 or below as blank, so a
        ''' year of -5 counts as no update.
        ''' </summary>
        <Attributes.DataField("roof_updateyear"), _
        DataMember(Name:="RoofUpdateYear", EmitDefaultValue:=False)> _
        Protected m_RoofUpdateYear As Integer

        ''' <summary>
        ''' HasUpdates counts a type id only when it is above 0. A RoofUpdateTypeId of 3 with every
        ''' other value blank makes IsEmpty False. A value of 0 is treated as unset and is left out
        ''' of the DataContractSerializer output.
        ''' </summary>
        <Attributes.DataField("roof_updatetype_id"), _
        DataMember(Name:="RoofUpdateTypeId", EmitDefaultValue:=False)> _
        Protected m_RoofUpdateTypeId As Integer

        ''' <summary>
        ''' A False flag is omitted when written and reads back as False, so only True flags appear
        ''' in the output.
        ''' </summary>
        <Attributes.DataField("roof_asphaltshingle"), _
        DataMember(Name:="RoofAsphaltShingle", EmitDefaultValue:=False)> _
        Protected m_RoofAsphaltShingle As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. Setting only RoofArchitecturalShingle to True makes the
        ''' record non-empty.
        ''' </summary>
        <Attributes.DataField("roof_architecturalshingle"), _
        DataMember(Name:="RoofArchitecturalShingle", EmitDefaultValue:=False)> _
        Protected m_RoofArchitecturalShingle As Boolean

        ''' <summary>
        ''' The roof material flags are independent Booleans. No code in this class ties them
        ''' together, so several can be True at once and each is written separately.
        ''' </summary>
        <Attributes.DataField("roof_compositionshingle"), _
        DataMember(Name:="RoofCompositionShingle", EmitDefaultValue:=False)> _
        Protected m_RoofCompositionShingle As Boolean

        ''' <summary>
        ''' The DataField column name and the DataMember name are separate strings. Renaming the
        ''' database column leaves the wire name unchanged, and the reverse is also true.
        ''' </summary>
        <Attributes.DataField("roof_shakeshingle"), _
        DataMember(Name:="RoofShakeShingle", EmitDefaultValue:=False)> _
        Protected m_RoofShakeShingle As Boolean

        ''' <summary>
        ''' RoofTile appears after RoofSlate in the HasUpdates chain. Every term is joined with
        ''' AndAlso, so their order changes only how early evaluation stops, never the result.
        ''' </summary>
        <Attributes.DataField("roof_tile"), _
        DataMember(Name:="RoofTile", EmitDefaultValue:=False)> _
        Protected m_RoofTile As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. A True value alone is enough to report an update.
        ''' </summary>
        <Attributes.DataField("roof_wood"), _
        DataMember(Name:="RoofWood", EmitDefaultValue:=False)> _
        Protected m_RoofWood As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. Like the other roof material flags, it is written only when
        ''' True.
        ''' </summary>
        <Attributes.DataField("roof_metal"), _
        DataMember(Name:="RoofMetal", EmitDefaultValue:=False)> _
        Protected m_RoofMetal As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. Setting RoofSlate True and clearing it again returns the
        ''' record to blank, because nothing else is remembered.
        ''' </summary>
        <Attributes.DataField("roof_slate"), _
        DataMember(Name:="RoofSlate", EmitDefaultValue:=False)> _
        Protected m_RoofSlate As Boolean

        ''' <summary>
        ''' The column carries an is_ prefix that the wire name drops. HasUpdates does not read this
        ''' flag, so a record whose only value is RoofImpactResistant = True still reports IsEmpty
        ''' as True.
        ''' </summary>
        <Attributes.DataField("is_roof_impact_resistant"), _
        DataMember(Name:="RoofImpactResistant", EmitDefaultValue:=False)> _
        Protected m_RoofImpactResistant As Boolean

        ''' <summary>
        ''' HasUpdates checks the flag and the RoofOtherDescription text separately, and either one
        ''' alone counts. RoofOther = False with a description such as "patch" still makes the
        ''' record non-empty.
        ''' </summary>
        <Attributes.DataField("roof_other"), _
        DataMember(Name:="RoofOther", EmitDefaultValue:=False)> _
        Protected m_RoofOther As Boolean

        ''' <summary>
        ''' This is one of only four strings (with CentralHeatOtherDescription, Description and
        ''' InspectionRemarks) that the serialization hooks blank out and restore.
        ''' </summary>
        <Attributes.DataField("roof_other_dscr"), _
        DataMember(Name:="RoofOtherDescription", EmitDefaultValue:=False)> _
        Protected m_RoofOtherDescription As String = String.Empty

        ''' <summary>
        ''' No range check applies, so 1850 and 3000 both count as updates. Only values of 0 or
        ''' below read as blank.
        ''' </summary>
        <Attributes.DataField("centralheat_updateyear"), _
        DataMember(Name:="CentralHeatUpdateYear", EmitDefaultValue:=False)> _
        Protected m_CentralHeatUpdateYear As Integer

        ''' <summary>
        ''' The value is a plain Integer id with no lookup in this class. HasUpdates treats any id
        ''' above 0 as a recorded update.
        ''' </summary>
        <Attributes.DataField("centralheat_updatetype_id"), _
        DataMember(Name:="CentralHeatUpdateTypeId", EmitDefaultValue:=False)> _
        Protected m_CentralHeatUpdateTypeId As Integer

        ''' <summary>
        ''' HasUpdates skips this flag. Marking central heat as none, with nothing else set, leaves
        ''' the record empty. Setting it also does not clear the other central heat flags.
        ''' </summary>
        <Attributes.DataField("is_centralheat_none"), _
        DataMember(Name:="CentralHeatNone", EmitDefaultValue:=False)> _
        Protected m_CentralHeatNone As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. A True value alone makes IsEmpty False.
        ''' </summary>
        <Attributes.DataField("centralheat_oil"), _
        DataMember(Name:="CentralHeatOil", EmitDefaultValue:=False)> _
        Protected m_CentralHeatOil As Boolean

        ''' <summary>
        ''' The central heat fuel flags are independent Booleans. For example, CentralHeatElectric
        ''' and CentralHeatGas can both be True, and both are then written.
        ''' </summary>
        <Attributes.DataField("centralheat_electric"), _
        DataMember(Name:="CentralHeatElectric", EmitDefaultValue:=False)> _
        Protected m_CentralHeatElectric As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. It is written only when True.
        ''' </summary>
        <Attributes.DataField("centralheat_gas"), _
        DataMember(Name:="CentralHeatGas", EmitDefaultValue:=False)> _
        Protected m_CentralHeatGas As Boolean

        ''' <summary>
        ''' The wire name keeps a capital T in GeoThermal. XML element names are case-sensitive, so
        ''' changing that casing would break existing readers.
        ''' </summary>
        <Attributes.DataField("centralheat_geothermal"), _
        DataMember(Name:="CentralHeatGeoThermal", EmitDefaultValue:=False)> _
        Protected m_CentralHeatGeoThermal As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. A False value is omitted and reads back as False.
        ''' </summary>
        <Attributes.DataField("centralheat_woodcoal"), _
        DataMember(Name:="CentralHeatWoodCoal", EmitDefaultValue:=False)> _
        Protected m_CentralHeatWoodCoal As Boolean

        ''' <summary>
        ''' As with RoofOther, HasUpdates counts this flag and CentralHeatOtherDescription
        ''' independently of each other.
        ''' </summary>
        <Attributes.DataField("centralheat_other"), _
        DataMember(Name:="CentralHeatOther", EmitDefaultValue:=False)> _
        Protected m_CentralHeatOther As Boolean

        ''' <summary>
        ''' All three serialization hooks cover this string, and HasUpdates checks it with
        ''' IsNullOrEmpty. Whitespace-only text therefore counts as an update until the record is
        ''' serialized.
        ''' </summary>
        <Attributes.DataField("centralheat_other_dscr"), _
        DataMember(Name:="CentralHeatOtherDescription", EmitDefaultValue:=False)> _
        Protected m_CentralHeatOtherDescription As String = String.Empty

        ''' <summary>
        ''' HasUpdates treats the plumbing year as blank at 0 or below. A year of 2010 makes the
        ''' record non-empty.
        ''' </summary>
        <Attributes.DataField("plumbing_updateyear"), _
        DataMember(Name:="PlumbingUpdateYear", EmitDefaultValue:=False)> _
        Protected m_PlumbingUpdateYear As Integer

        ''' <summary>
        ''' A type id of -1 is still written, because only 0 is the default that gets omitted.
        ''' HasUpdates nevertheless treats -1 as blank.
        ''' </summary>
        <Attributes.DataField("plumbing_updatetype_id"), _
        DataMember(Name:="PlumbingUpdateTypeId", EmitDefaultValue:=False)> _
        Protected m_PlumbingUpdateTypeId As Integer

        ''' <summary>
        ''' HasUpdates reads this flag. A True value alone marks an update.
        ''' </summary>
        <Attributes.DataField("plumbing_copper"), _
        DataMember(Name:="PlumbingCopper", EmitDefaultValue:=False)> _
        Protected m_PlumbingCopper As Boolean

        ''' <summary>
        ''' HasUpdates reads PlumbingPlastic, but it does not read the neighbouring PlumbingPvc or
        ''' PlumbingPEX flags.
        ''' </summary>
        <Attributes.DataField("plumbing_plastic"), _
        DataMember(Name:="PlumbingPlastic", EmitDefaultValue:=False)> _
        Protected m_PlumbingPlastic As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. It is written only when True.
        ''' </summary>
        <Attributes.DataField("plumbing_galvanized"), _
        DataMember(Name:="PlumbingGalvanized", EmitDefaultValue:=False)> _
        Protected m_PlumbingGalvanized As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. A False value is omitted from the output.
        ''' </summary>
        <Attributes.DataField("plumbing_rubber"), _
        DataMember(Name:="PlumbingRubber", EmitDefaultValue:=False)> _
        Protected m_PlumbingRubber As Boolean

        ''' <summary>
        ''' HasUpdates does not read this flag. A record whose only value is PlumbingPvc = True
        ''' reports IsEmpty as True.
        ''' </summary>
        <Attributes.DataField("plumbing_pvc"), _
        DataMember(Name:="PlumbingPvc", EmitDefaultValue:=False)> _
        Protected m_PlumbingPvc As Boolean

        ''' <summary>
        ''' HasUpdates does not read this flag. The wire name PlumbingPEX uses upper case, which
        ''' differs from the column name plumbing_pex.
        ''' </summary>
        <Attributes.DataField("plumbing_pex"), _
        DataMember(Name:="PlumbingPEX", EmitDefaultValue:=False)> _
        Protected m_PlumbingPEX As Boolean

        ''' <summary>
        ''' Unlike RoofOther, only this flag counts for plumbing, because HasUpdates skips
        ''' PlumbingOtherDescription. Description text entered without the flag leaves the record
        ''' empty.
        ''' </summary>
        <Attributes.DataField("plumbing_other"), _
        DataMember(Name:="PlumbingOther", EmitDefaultValue:=False)> _
        Protected m_PlumbingOther As Boolean

        ''' <summary>
        ''' The hooks do not cover this string, nor the supplemental heat, electric and exterior
        ''' finish description or info strings. An empty value is therefore still written as an
        ''' empty element. If the member is absent from the input, the string is not reset after
        ''' reading and stays Nothing.
        ''' </summary>
        <Attributes.DataField("plumbing_other_dscr"), _
        DataMember(Name:="PlumbingOtherDescription", EmitDefaultValue:=False)> _
        Protected m_PlumbingOtherDescription As String = String.Empty

        ''' <summary>
        ''' HasUpdates reads the supplemental heat year. Any value above 0 counts as an update.
        ''' </summary>
        <Attributes.DataField("supplementalheat_updateyear"), _
        DataMember(Name:="SupplementalHeatUpdateYear", EmitDefaultValue:=False)> _
        Protected m_SupplementalHeatUpdateYear As Integer

        ''' <summary>
        ''' HasUpdates reads this id. Any value above 0 counts as an update, and 0 is left out of
        ''' the output.
        ''' </summary>
        <Attributes.DataField("supplementalheat_updatetype_id"), _
        DataMember(Name:="SupplementalHeatUpdateTypeId", EmitDefaultValue:=False)> _
        Protected m_SupplementalHeatUpdateTypeId As Integer

        ''' <summary>
        ''' HasUpdates reads this flag, unlike CentralHeatNone. Setting SupplementalHeatNA alone
        ''' therefore makes the record non-empty.
        ''' </summary>
        <Attributes.DataField("supplementalheat_na"), _
        DataMember(Name:="SupplementalHeatNA", EmitDefaultValue:=False)> _
        Protected m_SupplementalHeatNA As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. Nothing links it to SupplementalHeatFireplaceInsert, and
        ''' both may be True.
        ''' </summary>
        <Attributes.DataField("supplementalheat_fireplace"), _
        DataMember(Name:="SupplementalHeatFireplace", EmitDefaultValue:=False)> _
        Protected m_SupplementalHeatFireplace As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. It is written only when True.
        ''' </summary>
        <Attributes.DataField("supplementalheat_fireplaceinsert"), _
        DataMember(Name:="SupplementalHeatFireplaceInsert", EmitDefaultValue:=False)> _
        Protected m_SupplementalHeatFireplaceInsert As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. A True value alone marks an update.
        ''' </summary>
        <Attributes.DataField("supplementalheat_solidfuel"), _
        DataMember(Name:="SupplementalHeatSolidFuel", EmitDefaultValue:=False)> _
        Protected m_SupplementalHeatSolidFuel As Boolean

        ''' <summary>
        ''' This flag is separate from ElectricBurningUnit, and HasUpdates reads both.
        ''' </summary>
        <Attributes.DataField("supplementalheat_burningunit"), _
        DataMember(Name:="SupplementalHeatBurningUnit", EmitDefaultValue:=False)> _
        Protected m_SupplementalHeatBurningUnit As Boolean

        ''' <summary>
        ''' This flag is separate from ElectricSpaceHeater, and HasUpdates reads both.
        ''' </summary>
        <Attributes.DataField("supplementalheat_spaceheater"), _
        DataMember(Name:="SupplementalHeatSpaceHeater", EmitDefaultValue:=False)> _
        Protected m_SupplementalHeatSpaceHeater As Boolean

        ''' <summary>
        ''' These two electric flags sit among the supplemental heat fields. Their position has no
        ''' effect on the serialized order, and HasUpdates reads neither of them.
        ''' </summary>
        <Attributes.DataField("electric_knob_and_tube"), _
        DataMember(Name:="ElectricKnobAndTube", EmitDefaultValue:=False)> _
        Protected m_ElectricKnobAndTube As Boolean

        ''' <summary>
        ''' The column is electric_aluminum_wiring. This flag is written only when True, and IsEmpty
        ''' ignores it.
        ''' </summary>
        <Attributes.DataField("electric_aluminum_wiring"), _
        DataMember(Name:="ElectricAluminumWiring", EmitDefaultValue:=False)> _
        Protected m_ElectricAluminumWiring As Boolean

        ''' <summary>
        ''' HasUpdates does read this flag, although it sits in the plumbing part of the expression.
        ''' It is not among the skipped geothermal or electric flags.
        ''' </summary>
        <Attributes.DataField("supplementalheat_geothermal"), _
        DataMember(Name:="SupplementalHeatGeoThermal", EmitDefaultValue:=False)> _
        Protected m_SupplementalHeatGeoThermal As Boolean

        ''' <summary>
        ''' The column carries an is_ prefix, but the wire name does not. HasUpdates reads this
        ''' flag, but not the matching description string.
        ''' </summary>
        <Attributes.DataField("is_supplementalheat_other"), _
        DataMember(Name:="SupplementalHeatOther", EmitDefaultValue:=False)> _
        Protected m_SupplementalHeatOther As Boolean

        ''' <summary>
        ''' None of the hooks covers this string, and HasUpdates ignores it. Text entered while
        ''' SupplementalHeatOther is False leaves the record empty, and after reading it can be
        ''' Nothing.
        ''' </summary>
        <Attributes.DataField("supplementalheat_other_dscr"), _
        DataMember(Name:="SupplementalHeatOtherDescription", EmitDefaultValue:=False)> _
        Protected m_SupplementalHeatOtherDescription As String = String.Empty

        ''' <summary>
        ''' HasUpdates reads the electric year. Any value above 0 counts as an update.
        ''' </summary>
        <Attributes.DataField("electric_updateyear"), _
        DataMember(Name:="ElectricUpdateYear", EmitDefaultValue:=False)> _
        Protected m_ElectricUpdateYear As Integer

        ''' <summary>
        ''' HasUpdates reads this id. Any value above 0 counts as an update.
        ''' </summary>
        <Attributes.DataField("electric_updatetype_id"), _
        DataMember(Name:="ElectricUpdateTypeId", EmitDefaultValue:=False)> _
        Protected m_ElectricUpdateTypeId As Integer

        ''' <summary>
        ''' ElectricCircuitBreaker and ElectricFuses are independent. Both may be True, and
        ''' HasUpdates counts either one.
        ''' </summary>
        <Attributes.DataField("electric_circuitbreaker"), _
        DataMember(Name:="ElectricCircuitBreaker", EmitDefaultValue:=False)> _
        Protected m_ElectricCircuitBreaker As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. It is written only when True.
        ''' </summary>
        <Attributes.DataField("electric_fuses"), _
        DataMember(Name:="ElectricFuses", EmitDefaultValue:=False)> _
        Protected m_ElectricFuses As Boolean

        ''' <summary>
        ''' Members are sorted by name character by character, so Electric60Amp is written after
        ''' Electric200Amp because 6 follows 2. It comes after Electric100Amp and Electric120Amp as
        ''' well.
        ''' </summary>
        <Attributes.DataField("electric_60amp"), _
        DataMember(Name:="Electric60Amp", EmitDefaultValue:=False)> _
        Protected m_Electric60Amp As Boolean

        ''' <summary>
        ''' The amperage flags are independent Booleans. No code here keeps only one of them True,
        ''' and HasUpdates counts each.
        ''' </summary>
        <Attributes.DataField("electric_100amp"), _
        DataMember(Name:="Electric100Amp", EmitDefaultValue:=False)> _
        Protected m_Electric100Amp As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. A True value alone marks an update.
        ''' </summary>
        <Attributes.DataField("electric_120amp"), _
        DataMember(Name:="Electric120Amp", EmitDefaultValue:=False)> _
        Protected m_Electric120Amp As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. It is written only when True.
        ''' </summary>
        <Attributes.DataField("electric_200amp"), _
        DataMember(Name:="Electric200Amp", EmitDefaultValue:=False)> _
        Protected m_Electric200Amp As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. Its column and wire names are distinct from the supplemental
        ''' heat burning unit flag.
        ''' </summary>
        <Attributes.DataField("electric_burningunit"), _
        DataMember(Name:="ElectricBurningUnit", EmitDefaultValue:=False)> _
        Protected m_ElectricBurningUnit As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. A False value is omitted from the output.
        ''' </summary>
        <Attributes.DataField("electric_spaceheater"), _
        DataMember(Name:="ElectricSpaceHeater", EmitDefaultValue:=False)> _
        Protected m_ElectricSpaceHeater As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag, but not ElectricOtherDescription. The flag alone marks an
        ''' update and the text alone does not.
        ''' </summary>
        <Attributes.DataField("electric_other"), _
        DataMember(Name:="ElectricOther", EmitDefaultValue:=False)> _
        Protected m_ElectricOther As Boolean

        ''' <summary>
        ''' No hook covers this string, so whitespace-only text is written unchanged. After reading
        ''' input that lacks the member, the string can be Nothing.
        ''' </summary>
        <Attributes.DataField("electric_other_dscr"), _
        DataMember(Name:="ElectricOtherDescription", EmitDefaultValue:=False)> _
        Protected m_ElectricOtherDescription As String = String.Empty

        ''' <summary>
        ''' Description is the only general text checked by HasUpdates. ElectricOtherDescription,
        ''' which precedes it, is not checked.
        ''' </summary>
        <Attributes.DataField("dscr"), _
        DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty

        ''' <summary>
        ''' Windows carry only a year, a type id and a completion id, with no material flags.
        ''' HasUpdates reads the year and the type id.
        ''' </summary>
        <Attributes.DataField("windows_updateyear"), _
        DataMember(Name:="WindowsUpdateYear", EmitDefaultValue:=False)> _
        Protected m_WindowsUpdateYear As Integer

        ''' <summary>
        ''' HasUpdates reads this id. A value above 0 marks an update.
        ''' </summary>
        <Attributes.DataField("windows_updatetype_id"), _
        DataMember(Name:="WindowsUpdateTypeId", EmitDefaultValue:=False)> _
        Protected m_WindowsUpdateTypeId As Integer

        'Paint Ext
        <Attributes.DataField("paint_exterior"), _
        DataMember(Name:="PaintExterior", EmitDefaultValue:=False)> _
        Protected m_PaintExterior As Boolean

        ''' <summary>
        ''' HasUpdates reads PaintExterior, this id and PaintExteriorUpdateYear separately, and any
        ''' one of them alone makes the record non-empty.
        ''' </summary>
        <Attributes.DataField("paint_exterior_updatetype_id"), _
         DataMember(Name:="PaintExteriorUpdateTypeId", EmitDefaultValue:=False)> _
         Protected m_PaintExteriorUpdateTypeId As Integer

        ''' <summary>
        ''' Only values of 0 or below are blank. A year of 2018 marks an update even when
        ''' PaintExterior is False.
        ''' </summary>
        <Attributes.DataField("paint_exterior_updateyear"), _
         DataMember(Name:="PaintExteriorUpdateYear", EmitDefaultValue:=False)> _
         Protected m_PaintExteriorUpdateYear As Integer

        'Inspection
        <Attributes.DataField("inspection_updatetype_id"), _
         DataMember(Name:="InspectionUpdateTypeId", EmitDefaultValue:=False)> _
         Protected m_InspectionUpdateTypeId As Integer

        ''' <summary>
        ''' All three hooks cover this string, and HasUpdates checks it. Remarks of "  " count as an
        ''' update until serialization reduces them to String.Empty.
        ''' </summary>
        <Attributes.DataField("inspection_remarks"), _
         DataMember(Name:="InspectionRemarks", EmitDefaultValue:=False)> _
         Protected m_InspectionRemarks As String = String.Empty

        ''' <summary>
        ''' InspectionDate has no initializer here. The serialization hooks switch it between its
        ''' empty and nothing states, and HasUpdates treats a date after 1 January 1800 as an update
        ''' by itself.
        ''' </summary>
        <Attributes.DataField("inspection_date"), _
         DataMember(Name:="InspectionDate", EmitDefaultValue:=False)> _
         Protected m_InspectionDate As InsDateTime

        'completions
        <Attributes.DataField("inspectioncompletiontype_id"), _
         DataMember(Name:="InspectionCompletionTypeId", EmitDefaultValue:=False)> _
         Protected m_InspectionCompletionTypeId As Integer

        ''' <summary>
        ''' HasUpdates reads none of the completion type ids, including InspectionCompletionTypeId
        ''' above. A record whose only values are completions reports IsEmpty as True.
        ''' </summary>
        <Attributes.DataField("exteriorpaintcompletiontype_id"), _
         DataMember(Name:="ExteriorPaintCompletionTypeId", EmitDefaultValue:=False)> _
         Protected m_ExteriorPaintCompletionTypeId As Integer

        ''' <summary>
        ''' The completion ids are written when they are non-zero. They never affect IsEmpty, so a
        ''' record carrying only WindowsCompletionTypeId = 2 reports IsEmpty as True.
        ''' </summary>
        <Attributes.DataField("windowscompletiontype_id"), _
         DataMember(Name:="WindowsCompletionTypeId", EmitDefaultValue:=False)> _
         Protected m_WindowsCompletionTypeId As Integer

        ''' <summary>
        ''' This completion id is written when it is non-zero, but HasUpdates does not read it.
        ''' </summary>
        <Attributes.DataField("plumbingcompletiontype_id"), _
         DataMember(Name:="PlumbingCompletionTypeId", EmitDefaultValue:=False)> _
         Protected m_PlumbingCompletionTypeId As Integer

        ''' <summary>
        ''' This completion id is written when it is non-zero, but HasUpdates does not read it.
        ''' </summary>
        <Attributes.DataField("electriccompletiontype_id"), _
         DataMember(Name:="ElectricCompletionTypeId", EmitDefaultValue:=False)> _
         Protected m_ElectricCompletionTypeId As Integer

        ''' <summary>
        ''' This completion id is written when it is non-zero, but HasUpdates does not read it.
        ''' </summary>
        <Attributes.DataField("supplementalheatcompletiontype_id"), _
         DataMember(Name:="SupplementalHeatCompletionTypeId", EmitDefaultValue:=False)> _
         Protected m_SupplementalHeatCompletionTypeId As Integer

        ''' <summary>
        ''' This completion id is written when it is non-zero, but HasUpdates does not read it.
        ''' </summary>
        <Attributes.DataField("centralheatcompletiontype_id"), _
         DataMember(Name:="CentralHeatCompletionTypeId", EmitDefaultValue:=False)> _
         Protected m_CentralHeatCompletionTypeId As Integer

        ''' <summary>
        ''' This completion id is written when it is non-zero, but HasUpdates does not read it.
        ''' </summary>
        <Attributes.DataField("roofcompletiontype_id"), _
         DataMember(Name:="RoofCompletionTypeId", EmitDefaultValue:=False)> _
         Protected m_RoofCompletionTypeId As Integer

        'Exterior Finish Fields
        <Attributes.DataField("exteriorfinish_updatetype_id"), _
         DataMember(Name:="ExteriorFinishUpdateTypeId", EmitDefaultValue:=False)> _
         Protected m_ExteriorFinishUpdateTypeId As Integer

        ''' <summary>
        ''' HasUpdates reads the exterior finish year and type id. Any value above 0 counts as an
        ''' update.
        ''' </summary>
        <Attributes.DataField("exteriorfinish_updateyear"), _
         DataMember(Name:="ExteriorFinishUpdateYear", EmitDefaultValue:=False)> _
         Protected m_ExteriorFinishUpdateYear As Integer

        ''' <summary>
        ''' The column carries an is_ prefix, but the wire name does not. HasUpdates reads this
        ''' flag.
        ''' </summary>
        <Attributes.DataField("is_exteriorfinish_vinylsiding"), _
         DataMember(Name:="ExteriorFinishVinylSiding", EmitDefaultValue:=False)> _
         Protected m_ExteriorFinishVinylSiding As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. It is written only when True.
        ''' </summary>
        <Attributes.DataField("is_exteriorfinish_aluminumsiding"), _
         DataMember(Name:="ExteriorFinishAluminumSiding", EmitDefaultValue:=False)> _
         Protected m_ExteriorFinishAluminumSiding As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. A True value alone marks an update.
        ''' </summary>
        <Attributes.DataField("is_exteriorfinish_masonryveneer"), _
         DataMember(Name:="ExteriorFinishMasonryVeneer", EmitDefaultValue:=False)> _
         Protected m_ExteriorFinishMasonryVeneer As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag, but not the ExteriorFinishWoodLastPaintedInfo text that
        ''' follows it.
        ''' </summary>
        <Attributes.DataField("is_exteriorfinish_wood"), _
         DataMember(Name:="ExteriorFinishWood", EmitDefaultValue:=False)> _
         Protected m_ExteriorFinishWood As Boolean

        ''' <summary>
        ''' This is free text with no hook and no HasUpdates check. It is kept independently of
        ''' ExteriorFinishWood, can be written as an empty element, and can read back as Nothing.
        ''' </summary>
        <Attributes.DataField("exteriorfinish_wood_lastpainted_info"), _
         DataMember(Name:="ExteriorFinishWoodLastPaintedInfo", EmitDefaultValue:=False)> _
         Protected m_ExteriorFinishWoodLastPaintedInfo As String = String.Empty

        ''' <summary>
        ''' HasUpdates reads this flag, but not ExteriorFinishLogLastSealedInfo.
        ''' </summary>
        <Attributes.DataField("is_exteriorfinish_log"), _
         DataMember(Name:="ExteriorFinishLog", EmitDefaultValue:=False)> _
         Protected m_ExteriorFinishLog As Boolean

        ''' <summary>
        ''' This is free text that none of the hooks covers and HasUpdates ignores. Code reading it
        ''' after deserialization has to allow for Nothing.
        ''' </summary>
        <Attributes.DataField("exteriorfinish_log_lastsealed_info"), _
         DataMember(Name:="ExteriorFinishLogLastSealedInfo", EmitDefaultValue:=False)> _
         Protected m_ExteriorFinishLogLastSealedInfo As String = String.Empty

        ''' <summary>
        ''' HasUpdates reads this flag. It is written only when True.
        ''' </summary>
        <Attributes.DataField("is_exteriorfinish_asbestossiding"), _
         DataMember(Name:="ExteriorFinishAsbestosSiding", EmitDefaultValue:=False)> _
         Protected m_ExteriorFinishAsbestosSiding As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag. The wire name uses EIFS in upper case, and that casing is
        ''' part of the contract.
        ''' </summary>
        <Attributes.DataField("is_exteriorfinish_eifs"), _
         DataMember(Name:="ExteriorFinishEIFS", EmitDefaultValue:=False)> _
         Protected m_ExteriorFinishEIFS As Boolean

        ''' <summary>
        ''' HasUpdates reads this flag, but not the ExteriorFinishOtherDescription text.
        ''' </summary>
        <Attributes.DataField("is_exteriorfinish_other"), _
         DataMember(Name:="ExteriorFinishOther", EmitDefaultValue:=False)> _
         Protected m_ExteriorFinishOther As Boolean

        ''' <summary>
        ''' This string is outside all three hooks and outside HasUpdates. Text entered without
        ''' ExteriorFinishOther leaves the record empty.
        ''' </summary>
        <Attributes.DataField("exteriorfinish_other_dscr"), _
         DataMember(Name:="ExteriorFinishOtherDescription", EmitDefaultValue:=False)> _
         Protected m_ExteriorFinishOtherDescription As String = String.Empty

        ''' <summary>
        ''' HasUpdates does not read RenovationWaiver or the roof, electric and plumbing flags that
        ''' follow. A field affects IsEmpty only once it is added to the HasUpdates expression.
        ''' </summary>
        <Attributes.DataField("has_renovation_waiver"), _
         DataMember(Name:="RenovationWaiver", EmitDefaultValue:=False)> _
         Protected m_RenovationWaiver As Boolean

        ''' <summary>
        ''' The column carries an is_ prefix. This flag is written only when True, and IsEmpty
        ''' ignores it.
        ''' </summary>
        <Attributes.DataField("is_roof_corrugatediron"), _
         DataMember(Name:="RoofCorrugatedIron", EmitDefaultValue:=False)> _
         Protected m_RoofCorrugatedIron As Boolean

        ''' <summary>
        ''' This flag is written only when True, and IsEmpty ignores it.
        ''' </summary>
        <Attributes.DataField("is_roof_flat"), _
         DataMember(Name:="RoofFlat", EmitDefaultValue:=False)> _
         Protected m_RoofFlat As Boolean

        ''' <summary>
        ''' This flag is written only when True, and IsEmpty ignores it.
        ''' </summary>
        <Attributes.DataField("is_roof_layered"), _
         DataMember(Name:="RoofLayered", EmitDefaultValue:=False)> _
         Protected m_RoofLayered As Boolean

        ''' <summary>
        ''' This flag is written only when True. IsEmpty ignores it, unlike the other electric
        ''' service flags.
        ''' </summary>
        <Attributes.DataField("is_electric_solar"), _
         DataMember(Name:="ElectricSolar", EmitDefaultValue:=False)> _
         Protected m_ElectricSolar As Boolean

        ''' <summary>
        ''' IsEmpty ignores this flag, unlike PlumbingCopper and PlumbingGalvanized.
        ''' </summary>
        <Attributes.DataField("is_plumbing_castiron"), _
         DataMember(Name:="PlumbingCastIron", EmitDefaultValue:=False)> _
         Protected m_PlumbingCastIron As Boolean

#Region "Public Properties"
        ''' <summary>
        ''' The key of the record within its policy image columns.
        ''' </summary>
        Public Property UpdatesNum() As IdValue
            Get
                ' DataContractSerializer does not run field initializers, so the New IdValue on
                ' the field can be skipped. Creating the value here means the getter never returns
                ' Nothing.
                If (m_UpdatesNum Is Nothing) Then
                    ' The repair assigns the field directly rather than through SetFieldValue, so
                    ' it does not go through the path a setter call takes.
                    m_UpdatesNum = New IdValue
                End If
                ' The same IdValue instance is returned on every call. Changes made on the
                ' returned object alter the record's key in place without passing through the
                ' setter.
                Return m_UpdatesNum
            End Get
            Set(value As IdValue)
                ' Every setter passes the field, the new value, its own property name and True to
                ' SetFieldValue. New properties should keep that name in step with the property.
                SetFieldValue(m_UpdatesNum, value, "UpdatesNum", True)
            End Set
        End Property

        ''' <summary>
        ''' All properties below follow this pattern. The getter returns the field as stored, and
        ''' the setter goes through SetFieldValue. No property validates its value, so years, ids
        ''' and texts hold whatever the caller sets.
        ''' </summary>
        Public Property RoofUpdateYear As Integer
            Get
                ' The stored value is returned unchanged, including negatives. The 0-or-below rule
                ' applies only inside HasUpdates.
                Return m_RoofUpdateYear
            End Get
            Set(value As Integer)
                ' The property name is passed as a string literal. A rename that misses this
                ' argument still compiles.
                SetFieldValue(m_RoofUpdateYear, value, "RoofUpdateYear", True)
            End Set
        End Property

        ''' <summary>
        ''' A value of -1 set here stays -1 and is written to the output, yet HasUpdates treats it
        ''' as blank.
        ''' </summary>
        Public Property RoofUpdateTypeId As Integer
            Get
                Return m_RoofUpdateTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_RoofUpdateTypeId, value, "RoofUpdateTypeId", True)
            End Set
        End Property


        ''' <summary>
        ''' Setting False stores False, and that value is then left out of the output.
        ''' </summary>
        Public Property RoofAsphaltShingle As Boolean
            Get
                Return m_RoofAsphaltShingle
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RoofAsphaltShingle, value, "RoofAsphaltShingle", True)
            End Set
        End Property

        Public Property RoofArchitecturalShingle As Boolean
            Get
                Return m_RoofArchitecturalShingle
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RoofArchitecturalShingle, value, "RoofArchitecturalShingle", True)
            End Set
        End Property

        Public Property RoofCompositionShingle As Boolean
            Get
                Return m_RoofCompositionShingle
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RoofCompositionShingle, value, "RoofCompositionShingle", True)
            End Set
        End Property

        Public Property RoofShakeShingle As Boolean
            Get
                Return m_RoofShakeShingle
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RoofShakeShingle, value, "RoofShakeShingle", True)
            End Set
        End Property

        Public Property RoofTile As Boolean
            Get
                Return m_RoofTile
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RoofTile, value, "RoofTile", True)
            End Set
        End Property

        Public Property RoofWood As Boolean
            Get
                Return m_RoofWood
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RoofWood, value, "RoofWood", True)
            End Set
        End Property

        Public Property RoofMetal As Boolean
            Get
                Return m_RoofMetal
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RoofMetal, value, "RoofMetal", True)
            End Set
        End Property

        Public Property RoofSlate As Boolean
            Get
                Return m_RoofSlate
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RoofSlate, value, "RoofSlate", True)
            End Set
        End Property

        Public Property RoofImpactResistant As Boolean
            Get
                Return m_RoofImpactResistant
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RoofImpactResistant, value, "RoofImpactResistant", True)
            End Set
        End Property

        ''' <summary>
        ''' This property and RoofOtherDescription are set independently. Neither setter changes the
        ''' other.
        ''' </summary>
        Public Property RoofOther As Boolean
            Get
                Return m_RoofOther
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RoofOther, value, "RoofOther", True)
            End Set
        End Property

        ''' <summary>
        ''' A whitespace-only value set here survives until the record is serialized. After that it
        ''' reads as String.Empty, because OnSerializing clears it and OnSerialized restores it as
        ''' empty.
        ''' </summary>
        Public Property RoofOtherDescription As String
            Get
                Return m_RoofOtherDescription
            End Get
            Set(value As String)
                SetFieldValue(m_RoofOtherDescription, value, "RoofOtherDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' The setter accepts any Integer, such as 0, -5 or 99999. Only HasUpdates interprets the
        ''' value.
        ''' </summary>
        Public Property CentralHeatUpdateYear As Integer
            Get
                Return m_CentralHeatUpdateYear
            End Get
            Set(value As Integer)
                SetFieldValue(m_CentralHeatUpdateYear, value, "CentralHeatUpdateYear", True)
            End Set
        End Property

        Public Property CentralHeatUpdateTypeId As Integer
            Get
                Return m_CentralHeatUpdateTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CentralHeatUpdateTypeId, value, "CentralHeatUpdateTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Setting this flag True does not clear CentralHeatOil or the other central heat flags.
        ''' </summary>
        Public Property CentralHeatNone As Boolean
            Get
                Return m_CentralHeatNone
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CentralHeatNone, value, "CentralHeatNone", True)
            End Set
        End Property

        Public Property CentralHeatOil As Boolean
            Get
                Return m_CentralHeatOil
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CentralHeatOil, value, "CentralHeatOil", True)
            End Set
        End Property

        Public Property CentralHeatElectric As Boolean
            Get
                Return m_CentralHeatElectric
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CentralHeatElectric, value, "CentralHeatElectric", True)
            End Set
        End Property

        Public Property CentralHeatGas As Boolean
            Get
                Return m_CentralHeatGas
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CentralHeatGas, value, "CentralHeatGas", True)
            End Set
        End Property

        Public Property CentralHeatGeoThermal As Boolean
            Get
                Return m_CentralHeatGeoThermal
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CentralHeatGeoThermal, value, "CentralHeatGeoThermal", True)
            End Set
        End Property

        Public Property CentralHeatWoodCoal As Boolean
            Get
                Return m_CentralHeatWoodCoal
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CentralHeatWoodCoal, value, "CentralHeatWoodCoal", True)
            End Set
        End Property

        Public Property CentralHeatOther As Boolean
            Get
                Return m_CentralHeatOther
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CentralHeatOther, value, "CentralHeatOther", True)
            End Set
        End Property

        ''' <summary>
        ''' Like RoofOtherDescription, a whitespace-only value becomes String.Empty once the record
        ''' has been serialized.
        ''' </summary>
        Public Property CentralHeatOtherDescription As String
            Get
                Return m_CentralHeatOtherDescription
            End Get
            Set(value As String)
                SetFieldValue(m_CentralHeatOtherDescription, value, "CentralHeatOtherDescription", True)
            End Set
        End Property

        Public Property PlumbingUpdateYear As Integer
            Get
                Return m_PlumbingUpdateYear
            End Get
            Set(value As Integer)
                SetFieldValue(m_PlumbingUpdateYear, value, "PlumbingUpdateYear", True)
            End Set
        End Property

        Public Property PlumbingUpdateTypeId As Integer
            Get
                Return m_PlumbingUpdateTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PlumbingUpdateTypeId, value, "PlumbingUpdateTypeId", True)
            End Set
        End Property

        Public Property PlumbingCopper As Boolean
            Get
                Return m_PlumbingCopper
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PlumbingCopper, value, "PlumbingCopper", True)
            End Set
        End Property

        Public Property PlumbingPlastic As Boolean
            Get
                Return m_PlumbingPlastic
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PlumbingPlastic, value, "PlumbingPlastic", True)
            End Set
        End Property

        Public Property PlumbingGalvanized As Boolean
            Get
                Return m_PlumbingGalvanized
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PlumbingGalvanized, value, "PlumbingGalvanized", True)
            End Set
        End Property

        Public Property PlumbingRubber As Boolean
            Get
                Return m_PlumbingRubber
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PlumbingRubber, value, "PlumbingRubber", True)
            End Set
        End Property

        Public Property PlumbingPvc As Boolean
            Get
                Return m_PlumbingPvc
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PlumbingPvc, value, "PlumbingPvc", True)
            End Set
        End Property

        Public Property PlumbingPEX As Boolean
            Get
                Return m_PlumbingPEX
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PlumbingPEX, value, "PlumbingPEX", True)
            End Set
        End Property
        ''' <summary>
        ''' Only this flag, not PlumbingOtherDescription, lets plumbing "other" count in HasUpdates.
        ''' </summary>
        Public Property PlumbingOther As Boolean
            Get
                Return m_PlumbingOther
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PlumbingOther, value, "PlumbingOther", True)
            End Set
        End Property

        ''' <summary>
        ''' After reading input that lacks this member, the getter can return Nothing, since
        ''' OnDeserializedMethod does not restore this string.
        ''' </summary>
        Public Property PlumbingOtherDescription As String
            Get
                Return m_PlumbingOtherDescription
            End Get
            Set(value As String)
                SetFieldValue(m_PlumbingOtherDescription, value, "PlumbingOtherDescription", True)
            End Set
        End Property

        Public Property SupplementalHeatUpdateYear As Integer
            Get
                Return m_SupplementalHeatUpdateYear
            End Get
            Set(value As Integer)
                SetFieldValue(m_SupplementalHeatUpdateYear, value, "SupplementalHeatUpdateYear", True)
            End Set
        End Property

        Public Property SupplementalHeatUpdateTypeId As Integer
            Get
                Return m_SupplementalHeatUpdateTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_SupplementalHeatUpdateTypeId, value, "SupplementalHeatUpdateTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Setting NA does not clear SupplementalHeatFireplace or the other supplemental heat
        ''' flags.
        ''' </summary>
        Public Property SupplementalHeatNA As Boolean
            Get
                Return m_SupplementalHeatNA
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SupplementalHeatNA, value, "SupplementalHeatNA", True)
            End Set
        End Property

        Public Property SupplementalHeatFireplace As Boolean
            Get
                Return m_SupplementalHeatFireplace
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SupplementalHeatFireplace, value, "SupplementalHeatFireplace", True)
            End Set
        End Property

        Public Property SupplementalHeatFireplaceInsert As Boolean
            Get
                Return m_SupplementalHeatFireplaceInsert
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SupplementalHeatFireplaceInsert, value, "SupplementalHeatFireplaceInsert", True)
            End Set
        End Property

        Public Property SupplementalHeatSolidFuel As Boolean
            Get
                Return m_SupplementalHeatSolidFuel
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SupplementalHeatSolidFuel, value, "SupplementalHeatSolidFuel", True)
            End Set
        End Property

        Public Property SupplementalHeatBurningUnit As Boolean
            Get
                Return m_SupplementalHeatBurningUnit
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SupplementalHeatBurningUnit, value, "SupplementalHeatBurningUnit", True)
            End Set
        End Property

        Public Property SupplementalHeatSpaceHeater As Boolean
            Get
                Return m_SupplementalHeatSpaceHeater
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SupplementalHeatSpaceHeater, value, "SupplementalHeatSpaceHeater", True)
            End Set
        End Property
        ''' <summary>
        ''' Nothing in this class reads this property apart from serialization of its field. IsEmpty
        ''' does not depend on it.
        ''' </summary>
        Public Property ElectricKnobAndTube As Boolean
            Get
                Return m_ElectricKnobAndTube
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ElectricKnobAndTube, value, "ElectricKnobAndTube", True)
            End Set
        End Property

        Public Property ElectricAluminumWiring As Boolean
            Get
                Return m_ElectricAluminumWiring
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ElectricAluminumWiring, value, "ElectricAluminumWiring", True)
            End Set
        End Property

        Public Property SupplementalHeatGeoThermal As Boolean
            Get
                Return m_SupplementalHeatGeoThermal
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SupplementalHeatGeoThermal, value, "SupplementalHeatGeoThermal", True)
            End Set
        End Property

        Public Property SupplementalHeatOther As Boolean
            Get
                Return m_SupplementalHeatOther
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SupplementalHeatOther, value, "SupplementalHeatOther", True)
            End Set
        End Property

        ''' <summary>
        ''' After reading input that lacks this member, the getter can return Nothing, because
        ''' OnDeserializedMethod does not reset this string.
        ''' </summary>
        Public Property SupplementalHeatOtherDescription As String
            Get
                Return m_SupplementalHeatOtherDescription
            End Get
            Set(value As String)
                SetFieldValue(m_SupplementalHeatOtherDescription, value, "SupplementalHeatOtherDescription", True)
            End Set
        End Property

        Public Property ElectricUpdateYear As Integer
            Get
                Return m_ElectricUpdateYear
            End Get
            Set(value As Integer)
                SetFieldValue(m_ElectricUpdateYear, value, "ElectricUpdateYear", True)
            End Set
        End Property

        Public Property ElectricUpdateTypeId As Integer
            Get
                Return m_ElectricUpdateTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ElectricUpdateTypeId, value, "ElectricUpdateTypeId", True)
            End Set
        End Property

        Public Property ElectricCircuitBreaker As Boolean
            Get
                Return m_ElectricCircuitBreaker
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ElectricCircuitBreaker, value, "ElectricCircuitBreaker", True)
            End Set
        End Property

        Public Property ElectricFuses As Boolean
            Get
                Return m_ElectricFuses
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ElectricFuses, value, "ElectricFuses", True)
            End Set
        End Property

        Public Property Electric60Amp As Boolean
            Get
                Return m_Electric60Amp
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Electric60Amp, value, "Electric60Amp", True)
            End Set
        End Property

        Public Property Electric100Amp As Boolean
            Get
                Return m_Electric100Amp
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Electric100Amp, value, "Electric100Amp", True)
            End Set
        End Property

        Public Property Electric120Amp As Boolean
            Get
                Return m_Electric120Amp
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Electric120Amp, value, "Electric120Amp", True)
            End Set
        End Property

        Public Property Electric200Amp As Boolean
            Get
                Return m_Electric200Amp
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Electric200Amp, value, "Electric200Amp", True)
            End Set
        End Property

        Public Property ElectricBurningUnit As Boolean
            Get
                Return m_ElectricBurningUnit
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ElectricBurningUnit, value, "ElectricBurningUnit", True)
            End Set
        End Property

        Public Property ElectricSpaceHeater As Boolean
            Get
                Return m_ElectricSpaceHeater
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ElectricSpaceHeater, value, "ElectricSpaceHeater", True)
            End Set
        End Property

        Public Property ElectricOther As Boolean
            Get
                Return m_ElectricOther
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ElectricOther, value, "ElectricOther", True)
            End Set
        End Property

        ''' <summary>
        ''' HasUpdates does not read this property. Text set here with every other value blank
        ''' leaves IsEmpty True.
        ''' </summary>
        Public Property ElectricOtherDescription As String
            Get
                Return m_ElectricOtherDescription
            End Get
            Set(value As String)
                SetFieldValue(m_ElectricOtherDescription, value, "ElectricOtherDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' HasUpdates reads this property. Description = "x" alone gives IsEmpty False, while "   "
        ''' gives False only until the record is serialized, after which it becomes empty.
        ''' </summary>
        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property WindowsUpdateYear As Integer
            Get
                Return m_WindowsUpdateYear
            End Get
            Set(value As Integer)
                SetFieldValue(m_WindowsUpdateYear, value, "WindowsUpdateYear", True)
            End Set
        End Property

        Public Property WindowsUpdateTypeId As Integer
            Get
                Return m_WindowsUpdateTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_WindowsUpdateTypeId, value, "WindowsUpdateTypeId", True)
            End Set
        End Property

        'Paint Ext
        Public Property PaintExterior As Boolean
            Get
                Return m_PaintExterior
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PaintExterior, value, "PaintExterior", True)
            End Set
        End Property

        Public Property PaintExteriorUpdateTypeId As Integer
            Get
                Return m_PaintExteriorUpdateTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PaintExteriorUpdateTypeId, value, "PaintExteriorUpdateTypeId", True)
            End Set
        End Property

        Public Property PaintExteriorUpdateYear As Integer
            Get
                Return m_PaintExteriorUpdateYear
            End Get
            Set(value As Integer)
                SetFieldValue(m_PaintExteriorUpdateYear, value, "PaintExteriorUpdateYear", True)
            End Set
        End Property

        'Inspection

        Public Property InspectionUpdateTypeId() As Integer
            Get
                Return m_InspectionUpdateTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_InspectionUpdateTypeId, value, "InspectionUpdateTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' HasUpdates reads this property. A value read back after deserialization is never
        ''' Nothing, because OnDeserializedMethod resets it.
        ''' </summary>
        Public Property InspectionRemarks() As String
            Get
                Return m_InspectionRemarks
            End Get
            Set(value As String)
                SetFieldValue(m_InspectionRemarks, value, "InspectionRemarks", True)
            End Set
        End Property

        ''' <summary>
        ''' The value is returned as stored. Outside serialization, the hooks keep an unset date in
        ''' its empty state rather than its nothing state.
        ''' </summary>
        Public Property InspectionDate() As InsDateTime
            Get
                ' HasUpdates compares this value against 1 January 1800 only after every other
                ' check has proved blank.
                Return m_InspectionDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_InspectionDate, value, "InspectionDate", True)
            End Set
        End Property

        'completions
        Public Property InspectionCompletionTypeId() As Integer
            Get
                Return m_InspectionCompletionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_InspectionCompletionTypeId, value, "InspectionCompletionTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Values set on any completion type id are written when non-zero but never make IsEmpty
        ''' False.
        ''' </summary>
        Public Property ExteriorPaintCompletionTypeId() As Integer
            Get
                Return m_ExteriorPaintCompletionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ExteriorPaintCompletionTypeId, value, "ExteriorPaintCompletionTypeId", True)
            End Set
        End Property

        Public Property WindowsCompletionTypeId() As Integer
            Get
                Return m_WindowsCompletionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_WindowsCompletionTypeId, value, "WindowsCompletionTypeId", True)
            End Set
        End Property

        Public Property PlumbingCompletionTypeId() As Integer
            Get
                Return m_PlumbingCompletionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PlumbingCompletionTypeId, value, "PlumbingCompletionTypeId", True)
            End Set
        End Property

        Public Property ElectricCompletionTypeId() As Integer
            Get
                Return m_ElectricCompletionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ElectricCompletionTypeId, value, "ElectricCompletionTypeId", True)
            End Set
        End Property

        Public Property SupplementalHeatCompletionTypeId() As Integer
            Get
                Return m_SupplementalHeatCompletionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_SupplementalHeatCompletionTypeId, value, "SupplementalHeatCompletionTypeId", True)
            End Set
        End Property

        Public Property CentralHeatCompletionTypeId() As Integer
            Get
                Return m_CentralHeatCompletionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CentralHeatCompletionTypeId, value, "CentralHeatCompletionTypeId", True)
            End Set
        End Property

        Public Property RoofCompletionTypeId() As Integer
            Get
                Return m_RoofCompletionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_RoofCompletionTypeId, value, "RoofCompletionTypeId", True)
            End Set
        End Property

        'exterior finish 
        Public Property ExteriorFinishUpdateTypeId() As Integer
            Get
                Return m_ExteriorFinishUpdateTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ExteriorFinishUpdateTypeId, value, "ExteriorFinishUpdateTypeId", True)
            End Set
        End Property

        Public Property ExteriorFinishUpdateYear() As Integer
            Get
                Return m_ExteriorFinishUpdateYear
            End Get
            Set(value As Integer)
                SetFieldValue(m_ExteriorFinishUpdateYear, value, "ExteriorFinishUpdateYear", True)
            End Set
        End Property

        Public Property ExteriorFinishVinylSiding() As Boolean
            Get
                Return m_ExteriorFinishVinylSiding
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExteriorFinishVinylSiding, value, "ExteriorFinishVinylSiding", True)
            End Set
        End Property

        Public Property ExteriorFinishAluminumSiding() As Boolean
            Get
                Return m_ExteriorFinishAluminumSiding
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExteriorFinishAluminumSiding, value, "ExteriorFinishAluminumSiding", True)
            End Set
        End Property

        Public Property ExteriorFinishMasonryVeneer() As Boolean
            Get
                Return m_ExteriorFinishMasonryVeneer
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExteriorFinishMasonryVeneer, value, "ExteriorFinishMasonryVeneer", True)
            End Set
        End Property

        Public Property ExteriorFinishWood() As Boolean
            Get
                Return m_ExteriorFinishWood
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExteriorFinishWood, value, "ExteriorFinishWood", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter can return Nothing after deserialization, since no hook resets this string.
        ''' </summary>
        Public Property ExteriorFinishWoodLastPaintedInfo() As String
            Get
                Return m_ExteriorFinishWoodLastPaintedInfo
            End Get
            Set(value As String)
                SetFieldValue(m_ExteriorFinishWoodLastPaintedInfo, value, "ExteriorFinishWoodLastPaintedInfo", True)
            End Set
        End Property

        Public Property ExteriorFinishLog() As Boolean
            Get
                Return m_ExteriorFinishLog
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExteriorFinishLog, value, "ExteriorFinishLog", True)
            End Set
        End Property

        Public Property ExteriorFinishLogLastSealedInfo() As String
            Get
                Return m_ExteriorFinishLogLastSealedInfo
            End Get
            Set(value As String)
                SetFieldValue(m_ExteriorFinishLogLastSealedInfo, value, "ExteriorFinishLogLastSealedInfo", True)
            End Set
        End Property

        Public Property ExteriorFinishAsbestosSiding() As Boolean
            Get
                Return m_ExteriorFinishAsbestosSiding
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExteriorFinishAsbestosSiding, value, "ExteriorFinishAsbestosSiding", True)
            End Set
        End Property

        Public Property ExteriorFinishEIFS() As Boolean
            Get
                Return m_ExteriorFinishEIFS
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExteriorFinishEIFS, value, "ExteriorFinishEIFS", True)
            End Set
        End Property

        Public Property ExteriorFinishOther() As Boolean
            Get
                Return m_ExteriorFinishOther
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExteriorFinishOther, value, "ExteriorFinishOther", True)
            End Set
        End Property

        Public Property ExteriorFinishOtherDescription() As String
            Get
                Return m_ExteriorFinishOtherDescription
            End Get
            Set(value As String)
                SetFieldValue(m_ExteriorFinishOtherDescription, value, "ExteriorFinishOtherDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' HasUpdates does not read RenovationWaiver, so a waiver alone leaves the record reported
        ''' as empty.
        ''' </summary>
        Public Property RenovationWaiver() As Boolean
            Get
                Return m_RenovationWaiver
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RenovationWaiver, value, "RenovationWaiver", True)
            End Set
        End Property

        Public Property RoofCorrugatedIron() As Boolean
            Get
                Return m_RoofCorrugatedIron
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RoofCorrugatedIron, value, "RoofCorrugatedIron", True)
            End Set
        End Property

        Public Property RoofFlat() As Boolean
            Get
                Return m_RoofFlat
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RoofFlat, value, "RoofFlat", True)
            End Set
        End Property

        Public Property RoofLayered() As Boolean
            Get
                Return m_RoofLayered
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RoofLayered, value, "RoofLayered", True)
            End Set
        End Property

        Public Property ElectricSolar() As Boolean
            Get
                Return m_ElectricSolar
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ElectricSolar, value, "ElectricSolar", True)
            End Set
        End Property

        ''' <summary>
        ''' HasUpdates does not read this property. Of the plumbing flags it is one of three, with
        ''' PlumbingPvc and PlumbingPEX, that are ignored.
        ''' </summary>
        Public Property PlumbingCastIron() As Boolean
            Get
                Return m_PlumbingCastIron
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PlumbingCastIron, value, "PlumbingCastIron", True)
            End Set
        End Property


#End Region

        ''' <summary>
        ''' This is the exact negation of HasUpdates, so every rule listed there (which fields
        ''' count, 0 or below as blank, the InspectionDate cutoff) decides whether the record is
        ''' empty.
        ''' </summary>
        Public Overrides ReadOnly Property IsEmpty() As Boolean
            Get
                ' The value is recomputed from the properties on every read and never cached. With
                ' all the listed values blank, the result rests only on the InspectionDate
                ' comparison.
                Return Not HasUpdates()
            End Get
        End Property

        ''' <summary>
        ''' Returns True when at least one tracked renovation value is set, or when an inspection
        ''' date is recorded.
        ''' </summary>
        Private Function HasUpdates() As Boolean
            ' The inner AndAlso chain is True only when every listed check is blank, and Not turns
            ' that into "something is set". Example: RoofUpdateYear = 2015 with everything else
            ' blank makes the chain False, so the result is True. Example: RoofUpdateYear = 0 and
            ' RoofUpdateTypeId = -1 both count as blank. Text checks use IsNullOrEmpty, so
            ' RoofOtherDescription = "  " counts as an update, even though serialization drops
            ' that same value. Once serialized, the record then reports empty. The fields not
            ' listed never make the record non-empty. These include RoofImpactResistant,
            ' CentralHeatNone, PlumbingPvc, PlumbingPEX, PlumbingCastIron, the supplemental heat,
            ' electric and exterior finish texts, the knob-and-tube and aluminium wiring flags,
            ' ElectricSolar, RoofCorrugatedIron, RoofFlat, RoofLayered, RenovationWaiver and all
            ' completion type ids. Because of OrElse, InspectionDate is compared only when every
            ' other check is blank. Any date after 1 January 1800 then makes the result True by
            ' itself.
            Return (Not ((RoofUpdateYear <= 0) AndAlso (RoofUpdateTypeId <= 0) AndAlso
                       Not RoofAsphaltShingle AndAlso
                       Not RoofArchitecturalShingle AndAlso
                       Not RoofCompositionShingle AndAlso
                       Not RoofShakeShingle AndAlso
                       Not RoofWood AndAlso
                       Not RoofMetal AndAlso
                       Not RoofSlate AndAlso
                       Not RoofTile AndAlso
                       Not RoofOther AndAlso
                           String.IsNullOrEmpty(RoofOtherDescription) AndAlso
                       (CentralHeatUpdateYear <= 0) AndAlso (CentralHeatUpdateTypeId <= 0) AndAlso
                       Not CentralHeatOil AndAlso
                       Not CentralHeatElectric AndAlso
                       Not CentralHeatGas AndAlso
                       Not CentralHeatGeoThermal AndAlso
                       Not CentralHeatWoodCoal AndAlso
                       Not CentralHeatOther AndAlso
                       String.IsNullOrEmpty(CentralHeatOtherDescription) AndAlso
                       (PlumbingUpdateYear <= 0) AndAlso (PlumbingUpdateTypeId <= 0) AndAlso
                       Not PlumbingCopper AndAlso
                       Not PlumbingPlastic AndAlso
                       Not PlumbingGalvanized AndAlso
                       Not PlumbingRubber AndAlso
                       Not PlumbingOther AndAlso
                       Not SupplementalHeatGeoThermal AndAlso
                       (SupplementalHeatUpdateYear <= 0) AndAlso (SupplementalHeatUpdateTypeId <= 0) AndAlso
                       Not SupplementalHeatNA AndAlso
                       Not SupplementalHeatOther AndAlso
                       Not SupplementalHeatFireplace AndAlso
                       Not SupplementalHeatFireplaceInsert AndAlso
                       Not SupplementalHeatSolidFuel AndAlso
                       Not SupplementalHeatBurningUnit AndAlso
                       Not SupplementalHeatSpaceHeater AndAlso
                       (ElectricUpdateYear <= 0) AndAlso (ElectricUpdateTypeId <= 0) AndAlso
                       Not ElectricCircuitBreaker AndAlso
                       Not ElectricFuses AndAlso
                       Not Electric60Amp AndAlso
                       Not Electric100Amp AndAlso
                       Not Electric120Amp AndAlso
                       Not Electric200Amp AndAlso
                       Not ElectricBurningUnit AndAlso
                       Not ElectricSpaceHeater AndAlso
                       Not ElectricOther AndAlso
                       String.IsNullOrEmpty(Description) AndAlso
                       (WindowsUpdateYear <= 0) AndAlso (WindowsUpdateTypeId <= 0) AndAlso
                       Not PaintExterior AndAlso
                       PaintExteriorUpdateTypeId <= 0 AndAlso
                       PaintExteriorUpdateYear <= 0 AndAlso
                       ExteriorFinishUpdateTypeId <= 0 AndAlso
                       ExteriorFinishUpdateYear <= 0 AndAlso
                       Not ExteriorFinishVinylSiding AndAlso
                       Not ExteriorFinishAluminumSiding AndAlso
                       Not ExteriorFinishMasonryVeneer AndAlso
                       Not ExteriorFinishWood AndAlso
                       Not ExteriorFinishLog AndAlso
                       Not ExteriorFinishAsbestosSiding AndAlso
                       Not ExteriorFinishEIFS AndAlso
                       Not ExteriorFinishOther AndAlso
                       InspectionUpdateTypeId <= 0 AndAlso
                       String.IsNullOrEmpty(InspectionRemarks))) OrElse
                       InspectionDate > New Date(1800, 1, 1)
        End Function

        ''' <summary>
        ''' Runs before writing. It turns blank values into the default that EmitDefaultValue False
        ''' leaves out, so blank text is not written as empty elements. The serializer finds this
        ''' method by its attribute, so its single StreamingContext parameter must stay. Any string
        ''' added here must also be added to both hooks below, or it stays Nothing on the live
        ''' object after writing.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace treats "   " like "", so whitespace-only text is discarded here.
            ' After OnSerialized, the object holds String.Empty in its place.
            If String.IsNullOrWhiteSpace(m_RoofOtherDescription) Then m_RoofOtherDescription = Nothing
            ' The same whitespace rule applies here. A value of "\t" is set to Nothing, omitted
            ' from the output, and restored as String.Empty afterwards.
            If String.IsNullOrWhiteSpace(m_CentralHeatOtherDescription) Then m_CentralHeatOtherDescription = Nothing
            ' Description is read by HasUpdates, so a record whose only content is Description = "
            ' " reports non-empty before this line runs and empty after the write completes.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            ' InspectionRemarks gets the same treatment, so whitespace-only remarks never reach
            ' the output and no longer count as an update once OnSerializedMethod runs.
            If String.IsNullOrWhiteSpace(m_InspectionRemarks) Then m_InspectionRemarks = Nothing
            ' An empty date is switched to its nothing state for writing. The next two hooks
            ' switch it back with SetToEmpty.
            If m_InspectionDate.IsEmpty Then m_InspectionDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing and restores the live object. Without this step, the four strings
        ''' would read as Nothing, and the date would stay in its nothing state, for the rest of the
        ''' object's life.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Any Nothing here was set by OnSerializingMethod, so String.Empty restores the
            ' non-null state the field initializers give.
            If m_RoofOtherDescription Is Nothing Then m_RoofOtherDescription = String.Empty
            ' The same restore applies to this string, pairing with its line in
            ' OnSerializingMethod.
            If m_CentralHeatOtherDescription Is Nothing Then m_CentralHeatOtherDescription = String.Empty
            ' Description is restored to String.Empty, so HasUpdates, which uses IsNullOrEmpty,
            ' sees it as blank either way.
            If m_Description Is Nothing Then m_Description = String.Empty
            ' InspectionRemarks is restored to String.Empty, matching its initializer.
            If m_InspectionRemarks Is Nothing Then m_InspectionRemarks = String.Empty
            ' Pairs with the SetToNothing in OnSerializingMethod, so the date goes back to its
            ' empty state.
            If m_InspectionDate.IsNothing Then m_InspectionDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after reading. Deserialization skips the field initializers, and blank members were
        ''' omitted when written, so an absent member leaves its field Nothing. This method puts
        ''' back the same non-null values as the initializers and OnSerializedMethod, and the three
        ''' lists must stay identical.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Only these four strings are reset. The other description and info strings can remain
            ' Nothing after reading.
            If m_RoofOtherDescription Is Nothing Then m_RoofOtherDescription = String.Empty
            ' An absent member leaves the field Nothing, because deserialization skips
            ' initializers. Resetting it here means a blank or whitespace value written earlier
            ' reads back as String.Empty.
            If m_CentralHeatOtherDescription Is Nothing Then m_CentralHeatOtherDescription = String.Empty
            ' Description is reset here, so the property never returns Nothing after a read. The
            ' other description strings get no such reset.
            If m_Description Is Nothing Then m_Description = String.Empty
            ' InspectionRemarks is reset here, completing the four strings that all three hooks
            ' share.
            If m_InspectionRemarks Is Nothing Then m_InspectionRemarks = String.Empty
            ' A date read in its nothing state, or one never set because it was absent, is moved
            ' to the empty state the rest of the class expects.
            If m_InspectionDate.IsNothing Then m_InspectionDate.SetToEmpty()
        End Sub


    End Class
End Namespace
