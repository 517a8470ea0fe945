Imports Diamond.Common.Services
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports System.Runtime.CompilerServices

Namespace Objects.VehicleInfoLookup


    ''' <summary>
    ''' Result record of a vehicle lookup, exchanged through DataContract serialization. Every
    ''' member is declared with EmitDefaultValue:=False, so a 0 in an Int32 or Decimal field, a
    ''' False flag and a Nothing reference are never written. On receipt, an absent member reads as
    ''' its type's default. A received 0, False or blank string therefore cannot be told apart from
    ''' a value the sender never filled in. The callbacks at the end of the class keep the listed
    ''' string fields non-Nothing in memory on both the sending and the receiving side.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class VehicleInfoLookupResults
        Inherits InsObject

        ''' <summary>
        ''' Declaration order does not decide where a member appears in the XML. No DataMember here
        ''' sets an Order, so DataContractSerializer writes the members sorted by wire name, after
        ''' any members of the base class. Moving a field within this file therefore changes nothing
        ''' on the wire. This Int32 has no DataField attribute, unlike ModelISOId below, and a
        ''' stored 0 is left out of the payload.
        ''' </summary>
        <DataMember(Name:="VehicleInfoLookupTypeId", EmitDefaultValue:=False)> _
        Protected m_VehicleInfoLookupTypeId As Int32

        ''' <summary>
        ''' Integer and Int32 name the same .NET type in Visual Basic, so this field serializes
        ''' exactly like the Int32 fields around it. The DataField name "modeliso_id" and the wire
        ''' name "ModelISOId" are separate strings, and changing one does not change the other. A
        ''' ModelISOId of 0 is omitted and reads back as 0.
        ''' </summary>
        <DataField("modeliso_id")> _
        <DataMember(Name:="ModelISOId", EmitDefaultValue:=False)> Protected m_ModelISOId As Integer

        ''' <summary>
        ''' DriveTrain is the first string in each of the three callback lists. Its "= String.Empty"
        ''' initializer runs only when the object is built with New; a received object gets
        ''' String.Empty from OnDeserializedMethod instead. A drive train of "  " is dropped on send
        ''' and ends as String.Empty on both sides.
        ''' </summary>
        <DataMember(Name:="DriveTrain", EmitDefaultValue:=False)> Protected m_DriveTrain As String = String.Empty

        ''' <summary>
        ''' m_DriveTypeId and m_MaxSeating are Private, while the fields around them are Protected.
        ''' Derived classes can reach these two only through the DriveTypeId and MaxSeating
        ''' properties.
        ''' </summary>
        <DataField("drivetype_id")> _
        <DataMember(Name:="DriveTypeId", EmitDefaultValue:=False)> Private m_DriveTypeId As Int32

        ''' <summary>
        ''' MaxSeating and NumOfPassengers are separate Int32 members, and nothing in this class
        ''' compares them. A MaxSeating of 5 next to a NumOfPassengers of 7 is stored and sent
        ''' exactly as given.
        ''' </summary>
        <DataField("max_seating")> _
        <DataMember(Name:="MaxSeating", EmitDefaultValue:=False)> Private m_MaxSeating As Int32

        ''' <summary>
        ''' AntiLockBrakes and AntiLockBrakesDescription travel as two independent members. Setting
        ''' one leaves the other as it was, so a caller that changes this value must update the
        ''' description itself if the two have to agree.
        ''' </summary>
        <DataMember(Name:="AntiLockBrakes", EmitDefaultValue:=False)> Protected m_AntiLockBrakes As String = String.Empty

        ''' <summary>
        ''' AirConditioning is held as text, not as a Boolean. Unlike ExtraHazard, a blank value
        ''' therefore goes through the callbacks. A non-blank value is sent exactly as stored, with
        ''' no trimming and no check of its content.
        ''' </summary>
        <DataMember(Name:="AirConditioning", EmitDefaultValue:=False)> Protected m_AirConditioning As String = String.Empty

        ''' <summary>
        ''' AntiTheft is paired with AntiTheftDescription further down, in the same way as
        ''' AntiLockBrakes; the class keeps no link between the two.
        ''' </summary>
        <DataMember(Name:="AntiTheft", EmitDefaultValue:=False)> Protected m_AntiTheft As String = String.Empty

        ''' <summary>
        ''' BedCode and the other plain code fields around it share one round trip: non-blank text
        ''' is sent exactly as held, and blank text of any length ends as String.Empty on both the
        ''' sender and the receiver.
        ''' </summary>
        <DataMember(Name:="BedCode", EmitDefaultValue:=False)> Protected m_BedCode As String = String.Empty

        ''' <summary>
        ''' Body data is spread over BodyInfo, BodyTypeId, BodyType and ISOBodyStyle. These are four
        ''' independent members, and none is derived from another anywhere in this class.
        ''' </summary>
        <DataMember(Name:="BodyInfo", EmitDefaultValue:=False)> Protected m_BodyInfo As String = String.Empty

        ''' <summary>
        ''' BodyTypeId is an Int32 identifier beside the text BodyType. A BodyTypeId of 0 is
        ''' omitted, while a blank BodyType is blanked and restored by the callbacks. A receiver can
        ''' therefore see the two "empty" forms 0 and String.Empty side by side.
        ''' </summary>
        <DataMember(Name:="BodyTypeId", EmitDefaultValue:=False)> Protected m_BodyTypeId As Int32

        ''' <summary>
        ''' BrakeCode and AntiLockBrakes are separate members, and this class never derives one from
        ''' the other.
        ''' </summary>
        <DataMember(Name:="BrakeCode", EmitDefaultValue:=False)> Protected m_BrakeCode As String = String.Empty

        <DataMember(Name:="BypassCode", EmitDefaultValue:=False)> Protected m_BypassCode As String = String.Empty

        <DataMember(Name:="CabDesignation", EmitDefaultValue:=False)> Protected m_CabDesignation As String = String.Empty

        ''' <summary>
        ''' The wire name "Class" belongs to this field. The DataField name "class" further down is
        ''' attached to ClassDescription, not to this one.
        ''' </summary>
        <DataMember(Name:="Class", EmitDefaultValue:=False)> Protected m_Class As String = String.Empty

        ''' <summary>
        ''' A CostNew of 0 is not sent, so a receiver sees 0 both for a cost of zero and for a cost
        ''' that was never filled in. The same holds for every Int32 and Decimal field in this
        ''' class.
        ''' </summary>
        <DataMember(Name:="CostNew", EmitDefaultValue:=False)> Protected m_CostNew As Decimal

        ''' <summary>
        ''' Declared without "= String.Empty", so Cylinders returns Nothing on a newly built
        ''' instance. After the first serialization of that instance, OnSerializedMethod leaves
        ''' String.Empty in it.
        ''' </summary>
        <DataMember(Name:="Cylinders", EmitDefaultValue:=False)> Protected m_Cylinders As String

        ''' <summary>
        ''' DayRunningLights and DayRunningLightsDescription both appear in all three callback
        ''' lists, so each comes back as String.Empty when blank, independently of the other.
        ''' </summary>
        <DataMember(Name:="DayRunningLights", EmitDefaultValue:=False)> Protected m_DayRunningLights As String = String.Empty

        ''' <summary>
        ''' The wire name is spelled "Desription", while the field and the property are spelled
        ''' Description. Peers read and write the wire spelling, so correcting it here alone would
        ''' make existing payloads stop filling this field.
        ''' </summary>
        <DataMember(Name:="Desription", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty

        ''' <summary>
        ''' InsDateTime is not a string, so the callbacks convert it with its own IsEmpty,
        ''' SetToNothing, IsNothing and SetToEmpty members rather than with String tests.
        ''' </summary>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> Protected m_EffectiveDate As InsDateTime

        ''' <summary>
        ''' Whitespace counts as blank here too. An EncodedData made only of spaces or line breaks
        ''' is dropped on send and becomes String.Empty, so such content does not survive a round
        ''' trip.
        ''' </summary>
        <DataMember(Name:="EncodedData", EmitDefaultValue:=False)> Protected m_EncodedData As String = String.Empty

        <DataMember(Name:="EngineInfo", EmitDefaultValue:=False)> Protected m_EngineInfo As String = String.Empty

        ''' <summary>
        ''' EngineCubicInch and EngineSize are independent Decimal members. Nothing converts one
        ''' into the other, so each has to be set on its own, and a 0 in either one is omitted.
        ''' </summary>
        <DataMember(Name:="EngineCubicInch", EmitDefaultValue:=False)> Protected m_EngineCubicInch As Decimal

        ''' <summary>
        ''' The omission test compares against the Decimal default. An EngineSize of 0.00 equals 0
        ''' and is left out just like 0, while 0.01 is written.
        ''' </summary>
        <DataMember(Name:="EngineSize", EmitDefaultValue:=False)> Protected m_EngineSize As Decimal

        ''' <summary>
        ''' EngineType and EngineTypeDescription are independent members. The description carries a
        ''' DataField attribute, and this field has none.
        ''' </summary>
        <DataMember(Name:="EngineType", EmitDefaultValue:=False)> Protected m_EngineType As String = String.Empty

        <DataMember(Name:="EquipmentCode", EmitDefaultValue:=False)> Protected m_EquipmentCode As String = String.Empty

        ''' <summary>
        ''' Only blank text is dropped. " E1 " contains non-space characters, so it is sent with its
        ''' spaces intact, because IsNullOrWhiteSpace only tests the value and never trims it. A
        ''' receiver that finds String.Empty cannot tell whether the sender held "" or "   ".
        ''' </summary>
        <DataMember(Name:="ErrorStatus", EmitDefaultValue:=False)> Protected m_ErrorStatus As String = String.Empty

        ''' <summary>
        ''' False is the Boolean default, so a False flag is never written; a receiver reads False
        ''' whether it was sent or not.
        ''' </summary>
        <DataMember(Name:="ExtraHazard", EmitDefaultValue:=False)> Protected m_ExtraHazard As Boolean

        <DataMember(Name:="FieldChange", EmitDefaultValue:=False)> Protected m_FieldChange As String = String.Empty

        ''' <summary>
        ''' FuelUsed is normalised by the callbacks, while FuelType is not. A blank FuelUsed arrives
        ''' as String.Empty. A FuelType missing from a payload arrives as Nothing, so code reading
        ''' both has to treat them differently.
        ''' </summary>
        <DataMember(Name:="FuelUsed", EmitDefaultValue:=False)> Protected m_FuelUsed As String = String.Empty

        ''' <summary>
        ''' This Decimal field and the Int32 ISOGrossVehicleWeight are separate wire members, and
        ''' nothing in this class keeps them in agreement. A whole-number weight such as 5000 can
        ''' sit in both, but each has to be set on its own.
        ''' </summary>
        <DataMember(Name:="GrossVehicleWeight", EmitDefaultValue:=False)> Protected m_GrossVehicleWeight As Decimal

        <DataMember(Name:="HighwayLossDataInstituteCode", EmitDefaultValue:=False)> Protected m_HighwayLossDataInstituteCode As String = String.Empty

        ''' <summary>
        ''' InsuranceIdentificationNumber is text, so leading zeros and letters are kept exactly as
        ''' given. No length or format check happens in this class.
        ''' </summary>
        <DataMember(Name:="InsuranceIdentificationNumber", EmitDefaultValue:=False)> Protected m_InsuranceIdentificationNumber As String = String.Empty

        ''' <summary>
        ''' Group identifiers such as this one and PhysicalDamageGroupId are Int32. A group id of 0
        ''' is never written and reads as 0, so across the wire 0 cannot serve as a real group id
        ''' distinct from "not filled in".
        ''' </summary>
        <DataMember(Name:="LiabilitySurchargeGroupId", EmitDefaultValue:=False)> Protected m_LiabilitySurchargeGroupId As Int32

        <DataMember(Name:="LiabilitySymbol", EmitDefaultValue:=False)> Protected m_LiabilitySymbol As String = String.Empty

        ''' <summary>
        ''' The symbol factors are kept as text. A caller doing arithmetic with a factor such as
        ''' "1.25" has to parse it first, and a blank factor comes back as String.Empty rather than
        ''' 0.
        ''' </summary>
        <DataMember(Name:="LiabilitySymbolFactor", EmitDefaultValue:=False)> Protected m_LiabilitySymbolFactor As String = String.Empty

        <DataMember(Name:="Make", EmitDefaultValue:=False)> Protected m_Make As String = String.Empty

        ''' <summary>
        ''' MakeId is an Int32 next to the text Make. The two are independent, so a new Make does
        ''' not change MakeId, and a MakeId of 0 is omitted.
        ''' </summary>
        <DataMember(Name:="MakeId", EmitDefaultValue:=False)> Protected m_MakeId As Int32

        ''' <summary>
        ''' Manufacturer, Make and NcicMake are three separate text members, and setting one never
        ''' fills the others.
        ''' </summary>
        <DataMember(Name:="Manufacturer", EmitDefaultValue:=False)> Protected m_Manufacturer As String = String.Empty

        <DataMember(Name:="MilesTable", EmitDefaultValue:=False)> Protected m_MilesTable As String = String.Empty

        <DataMember(Name:="Model", EmitDefaultValue:=False)> Protected m_Model As String = String.Empty

        <DataMember(Name:="ModelInfo", EmitDefaultValue:=False)> Protected m_ModelInfo As String = String.Empty

        ''' <summary>
        ''' ModelNum is text, so leading zeros are kept: "007" stays "007", whereas an Int32 field
        ''' would hold 7.
        ''' </summary>
        <DataMember(Name:="ModelNum", EmitDefaultValue:=False)> Protected m_ModelNum As String = String.Empty

        <DataMember(Name:="NcicMake", EmitDefaultValue:=False)> Protected m_NcicMake As String = String.Empty

        ''' <summary>
        ''' The Nc-prefixed factors sit beside LiabilitySymbolFactor and PipMedPaySymbolFactor as
        ''' separate members. Nothing here copies one into another.
        ''' </summary>
        <DataMember(Name:="NcLiabilitySymbolFactor", EmitDefaultValue:=False)> Protected m_NcLiabilitySymbolFactor As String = String.Empty

        <DataMember(Name:="NcPipMedPaySymbolFactor", EmitDefaultValue:=False)> Protected m_NcPipMedPaySymbolFactor As String = String.Empty

        ''' <summary>
        ''' Weight kept as text, unlike GrossVehicleWeight and CurbWeight. A blank NetWeight is
        ''' dropped on send and comes back as String.Empty.
        ''' </summary>
        <DataMember(Name:="NetWeight", EmitDefaultValue:=False)> Protected m_NetWeight As String = String.Empty

        <DataMember(Name:="NonIsoRatingSymbol", EmitDefaultValue:=False)> Protected m_NonIsoRatingSymbol As String = String.Empty

        <DataMember(Name:="NonIsoSymbol", EmitDefaultValue:=False)> Protected m_NonIsoSymbol As String = String.Empty

        ''' <summary>
        ''' NonVSRPerform and NonVehicleSeriesRatingPerformanceDescription are separate members with
        ''' separate callback lines. Blanking one has no effect on the other.
        ''' </summary>
        <DataMember(Name:="NonVSRPerform", EmitDefaultValue:=False)> Protected m_NonVSRPerform As String = String.Empty

        <DataMember(Name:="NonVSRSymbol", EmitDefaultValue:=False)> Protected m_NonVSRSymbol As String = String.Empty

        ''' <summary>
        ''' NonVSRSymbol2Digit is text, so a value like "07" keeps its leading zero. Nothing checks
        ''' that it has exactly two characters or that it agrees with NonVSRSymbol.
        ''' </summary>
        <DataMember(Name:="NonVSRSymbol2Digit", EmitDefaultValue:=False)> Protected m_NonVSRSymbol2Digit As String = String.Empty

        ''' <summary>
        ''' NumOfDoors accepts any Int32, including negative numbers. Only 0 is left off the wire,
        ''' and a received 0 means either zero doors or no value.
        ''' </summary>
        <DataMember(Name:="NumOfDoors", EmitDefaultValue:=False)> Protected m_NumOfDoors As Int32

        <DataMember(Name:="NumOfPassengers", EmitDefaultValue:=False)> Protected m_NumOfPassengers As Int32

        ''' <summary>
        ''' NumOfSpeedOfTrans is a count stored as Int32, while TransmissionType and
        ''' TransmissionInfo are text. Nothing keeps the count and the text consistent.
        ''' </summary>
        <DataMember(Name:="NumOfSpeedOfTrans", EmitDefaultValue:=False)> Protected m_NumOfSpeedOfTrans As Int32

        <DataMember(Name:="OtherInfo", EmitDefaultValue:=False)> Protected m_OtherInfo As String = String.Empty

        <DataMember(Name:="Perform", EmitDefaultValue:=False)> Protected m_Perform As String = String.Empty

        ''' <summary>
        ''' PhysicalDamageGroupId behaves like LiabilitySurchargeGroupId. A 0 is never written, so a
        ''' receiver reads 0 for both "group 0" and "no group".
        ''' </summary>
        <DataMember(Name:="PhysicalDamageGroupId", EmitDefaultValue:=False)> Protected m_PhysicalDamageGroupId As Int32

        <DataMember(Name:="PipMedPaySymbol", EmitDefaultValue:=False)> Protected m_PipMedPaySymbol As String = String.Empty

        ''' <summary>
        ''' PipMedPaySymbol, RAPAMedPaySymbol and RAPAPIPSymbol are independent text members, and
        ''' the class keeps no link between them.
        ''' </summary>
        <DataMember(Name:="PipMedPaySymbolFactor", EmitDefaultValue:=False)> Protected m_PipMedPaySymbolFactor As String = String.Empty

        <DataMember(Name:="Restraint", EmitDefaultValue:=False)> Protected m_Restraint As String = String.Empty

        ''' <summary>
        ''' Restraint, RestraintInfo and RestraintDescription are three separate members. Each is
        ''' blanked and restored on its own line of every callback list.
        ''' </summary>
        <DataMember(Name:="RestraintInfo", EmitDefaultValue:=False)> Protected m_RestraintInfo As String = String.Empty

        ''' <summary>
        ''' SerialNum and Vin are stored independently, and nothing in this class compares or copies
        ''' them.
        ''' </summary>
        <DataMember(Name:="SerialNum", EmitDefaultValue:=False)> Protected m_SerialNum As String = String.Empty

        <DataMember(Name:="SeriesName", EmitDefaultValue:=False)> Protected m_SeriesName As String = String.Empty

        ''' <summary>
        ''' Like m_Cylinders, this starts as Nothing and only becomes String.Empty once the instance
        ''' has been serialized or when it is received.
        ''' </summary>
        <DataMember(Name:="ShippingWeight", EmitDefaultValue:=False)> Protected m_ShippingWeight As String

        <DataMember(Name:="SpecialInfo", EmitDefaultValue:=False)> Protected m_SpecialInfo As String = String.Empty

        <DataMember(Name:="StateException", EmitDefaultValue:=False)> Protected m_StateException As String = String.Empty

        <DataMember(Name:="StyleCode", EmitDefaultValue:=False)> Protected m_StyleCode As String = String.Empty

        <DataMember(Name:="Symbol", EmitDefaultValue:=False)> Protected m_Symbol As String = String.Empty

        ''' <summary>
        ''' Symbol2Digit is text, so "05" keeps its leading zero. Nothing checks that it has two
        ''' characters or that it matches Symbol.
        ''' </summary>
        <DataMember(Name:="Symbol2Digit", EmitDefaultValue:=False)> Protected m_Symbol2Digit As String = String.Empty

        <DataMember(Name:="SymbolChange", EmitDefaultValue:=False)> Protected m_SymbolChange As String = String.Empty

        <DataMember(Name:="TopCode", EmitDefaultValue:=False)> Protected m_TopCode As String = String.Empty

        <DataMember(Name:="TradeName", EmitDefaultValue:=False)> Protected m_TradeName As String = String.Empty

        ''' <summary>
        ''' TransmissionInfo and TransmissionType are text. AutoInfoTransmissionId, near the end of
        ''' the fields, is a separate Int32 that this class never relates to them.
        ''' </summary>
        <DataMember(Name:="TransmissionInfo", EmitDefaultValue:=False)> Protected m_TransmissionInfo As String = String.Empty

        <DataMember(Name:="TransmissionType", EmitDefaultValue:=False)> Protected m_TransmissionType As String = String.Empty

        ''' <summary>
        ''' TrimCodeOfModel and TrimName are separate members, and both are in the callback lists.
        ''' </summary>
        <DataMember(Name:="TrimCodeOfModel", EmitDefaultValue:=False)> Protected m_TrimCodeOfModel As String = String.Empty

        <DataMember(Name:="TurboType", EmitDefaultValue:=False)> Protected m_TurboType As String = String.Empty

        ''' <summary>
        ''' The wire name and the property name are both "Type". VehicleType and VehicleTypeId are
        ''' different members with their own values.
        ''' </summary>
        <DataMember(Name:="Type", EmitDefaultValue:=False)> Protected m_Type As String = String.Empty

        <DataMember(Name:="UnadjustedInsuranceSymbol", EmitDefaultValue:=False)> Protected m_UnadjustedInsuranceSymbol As String = String.Empty

        <DataMember(Name:="VehicleSeriesRatingInsuranceSymbol", EmitDefaultValue:=False)> Protected m_VehicleSeriesRatingInsuranceSymbol As String = String.Empty

        ''' <summary>
        ''' VehicleType is text and VehicleTypeId is an Int32. A blank VehicleType returns as
        ''' String.Empty, while a VehicleTypeId of 0 is omitted and reads 0.
        ''' </summary>
        <DataMember(Name:="VehicleType", EmitDefaultValue:=False)> Protected m_VehicleType As String = String.Empty

        ''' <summary>
        ''' Vin is not trimmed or validated here. Any non-blank text is sent as given, including
        ''' surrounding spaces, and a whitespace-only Vin ends as String.Empty.
        ''' </summary>
        <DataMember(Name:="Vin", EmitDefaultValue:=False)> Protected m_Vin As String = String.Empty

        <DataMember(Name:="VinChange", EmitDefaultValue:=False)> Protected m_VinChange As String = String.Empty

        <DataMember(Name:="VinPatternIndicator", EmitDefaultValue:=False)> Protected m_VinPatternIndicator As String = String.Empty

        ''' <summary>
        ''' VisReturnCode is text. A return code of "0" is not blank, so it is written and arrives
        ''' as "0". An Int32 member holding 0 would be left out instead.
        ''' </summary>
        <DataMember(Name:="VisReturnCode", EmitDefaultValue:=False)> Protected m_VisReturnCode As String = String.Empty

        ''' <summary>
        ''' WheelBase is text, not a number. A value like "120.5" has to be parsed by the caller,
        ''' and blank text goes through the callbacks like the other strings.
        ''' </summary>
        <DataMember(Name:="WheelBase", EmitDefaultValue:=False)> Protected m_WheelBase As String = String.Empty

        <DataMember(Name:="WheelPower", EmitDefaultValue:=False)> Protected m_WheelPower As String = String.Empty

        ''' <summary>
        ''' A Year of 0 is not sent and reads back as 0.
        ''' </summary>
        <DataMember(Name:="Year", EmitDefaultValue:=False)> Protected m_Year As Int32

        ''' <summary>
        ''' FactorySRP and the six value fields below are text, while BaseMSRP is an Int32. A caller
        ''' comparing or adding them has to parse the text first, and a blank value is left off the
        ''' wire.
        ''' </summary>
        <DataMember(Name:="FactorySRP", EmitDefaultValue:=False)> Protected m_FactorySRP As String = String.Empty

        ''' <summary>
        ''' FinanceValue and FinanceValueB, like the Wholesale and Retail pairs, are independent
        ''' members. Setting the plain one never fills the B one.
        ''' </summary>
        <DataMember(Name:="FinanceValue", EmitDefaultValue:=False)> Protected m_FinanceValue As String = String.Empty

        <DataMember(Name:="WholesaleValue", EmitDefaultValue:=False)> Protected m_WholesaleValue As String = String.Empty

        <DataMember(Name:="RetailValue", EmitDefaultValue:=False)> Protected m_RetailValue As String = String.Empty

        <DataMember(Name:="FinanceValueB", EmitDefaultValue:=False)> Protected m_FinanceValueB As String = String.Empty

        <DataMember(Name:="WholesaleValueB", EmitDefaultValue:=False)> Protected m_WholesaleValueB As String = String.Empty

        <DataMember(Name:="RetailValueB", EmitDefaultValue:=False)> Protected m_RetailValueB As String = String.Empty

        ''' <summary>
        ''' SystemControlNumber is text, so any format is stored. A whitespace-only value is dropped
        ''' on send and reads back as String.Empty.
        ''' </summary>
        <DataMember(Name:="SystemControlNumber", EmitDefaultValue:=False)> Protected m_SystemControlNumber As String = String.Empty

        ''' <summary>
        ''' The second DataField argument is True here, on the other description fields and on
        ''' Height. It is False on Chassis through InterimIndicator and absent elsewhere. Nothing in
        ''' this class reads that argument, so its effect does not depend on the callbacks.
        ''' </summary>
        <DataField("antilockbrakes", True)> _
        <DataMember(Name:="AntiLockBrakesDescription", EmitDefaultValue:=False)> Protected m_AntiLockBrakesDescription As String = String.Empty

        <DataField("antitheft", True)> _
        <DataMember(Name:="AntiTheftDescription", EmitDefaultValue:=False)> Protected m_AntiTheftDescription As String = String.Empty

        <DataField("bodytype", True)> _
        <DataMember(Name:="BodyType", EmitDefaultValue:=False)> Protected m_BodyType As String = String.Empty

        ''' <summary>
        ''' The DataField name here is "class", not "classdescription". The lowercase name that
        ''' matches the Class property is therefore attached to this description field, while
        ''' m_Class itself has no DataField.
        ''' </summary>
        <DataField("class", True)> _
        <DataMember(Name:="ClassDescription", EmitDefaultValue:=False)> Protected m_ClassDescription As String = String.Empty

        ''' <summary>
        ''' CylindersDescription has an initializer while Cylinders has none. On a new instance,
        ''' CylindersDescription reads "" but Cylinders reads Nothing, until the object is first
        ''' serialized.
        ''' </summary>
        <DataField("cylindersdescription", True)> _
        <DataMember(Name:="CylindersDescription", EmitDefaultValue:=False)> Protected m_CylindersDescription As String = String.Empty

        <DataField("dayrunninglights", True)> _
        <DataMember(Name:="DayRunningLightsDescription", EmitDefaultValue:=False)> Protected m_DayRunningLightsDescription As String = String.Empty

        <DataField("enginetype", True)> _
        <DataMember(Name:="EngineTypeDescription", EmitDefaultValue:=False)> Protected m_EngineTypeDescription As String = String.Empty

        ''' <summary>
        ''' The DataField name "nonvehicleseriesratingperformance" and the wire name
        ''' NonVehicleSeriesRatingPerformanceDescription differ, and the property uses the wire
        ''' form. Renaming either string alone does not rename the other.
        ''' </summary>
        <DataField("nonvehicleseriesratingperformance", True)> _
        <DataMember(Name:="NonVehicleSeriesRatingPerformanceDescription", EmitDefaultValue:=False)> Protected m_NonVehicleSeriesRatingPerformanceDescription As String = String.Empty

        <DataField("performance", True)> _
        <DataMember(Name:="PerformanceDescription", EmitDefaultValue:=False)> Protected m_PerformanceDescription As String = String.Empty

        <DataField("restraint", True)> _
        <DataMember(Name:="RestraintDescription", EmitDefaultValue:=False)> Protected m_RestraintDescription As String = String.Empty

        ''' <summary>
        ''' IsoCollisionSymbol and IsoCompSymbol are text, while ISOPriceNewSymbol is an Int32.
        ''' Symbols in this class do not share one type, so a caller comparing them must convert
        ''' first.
        ''' </summary>
        <DataField("isocollisionsymbol")> _
        <DataMember(Name:="IsoCollisionSymbol", EmitDefaultValue:=False)> Protected m_IsoCollisionSymbol As String = String.Empty

        <DataField("isocompsymbol")> _
        <DataMember(Name:="IsoCompSymbol", EmitDefaultValue:=False)> Protected m_IsoCompSymbol As String = String.Empty

        ''' <summary>
        ''' m_Id has no DataField attribute, and its setter writes the field directly. An Id of 0 is
        ''' omitted, so a receiver cannot tell Id 0 from an unset Id.
        ''' </summary>
        <DataMember(Name:="Id", EmitDefaultValue:=False)> Protected m_Id As Int32

        ''' <summary>
        ''' IsoProgramNumber is an Int32 with DataField name "isoprogramnumber". A 0 is omitted and
        ''' reads back as 0.
        ''' </summary>
        <DataField("isoprogramnumber")> _
        <DataMember(Name:="IsoProgramNumber", EmitDefaultValue:=False)> Protected m_IsoProgramNumber As Int32

        ''' <summary>
        ''' ISOLiabilityCircularNumber and ISOCircularNumber use the different DataField names
        ''' "liability_circular_number" and "circular_number". They are two separate members, and
        ''' neither defaults to the other.
        ''' </summary>
        <DataField("liability_circular_number")> _
        <DataMember(Name:="ISOLiabilityCircularNumber", EmitDefaultValue:=False)> Protected m_ISOLiabilityCircularNumber As String = String.Empty

        ''' <summary>
        ''' Height is in all three callback lists, but Length and Width are in none. A blank Height
        ''' returns as String.Empty, while a blank Length or Width is sent as an empty element and a
        ''' missing one arrives as Nothing.
        ''' </summary>
        <DataField("height", True)> _
        <DataMember(Name:="Height", EmitDefaultValue:=False)> Protected m_Height As String = String.Empty

        <DataField("circular_number")> _
        <DataMember(Name:="ISOCircularNumber", EmitDefaultValue:=False)> Protected m_ISOCircularNumber As String = String.Empty

        ''' <summary>
        ''' ISOPayloadCapacity, ISOTonnageInfo, ISOStabilityInfo and ISOPerformanceInfo are text, so
        ''' the caller parses them if it needs numbers. Blank text is dropped on send.
        ''' </summary>
        <DataField("payload_capacity")> _
        <DataMember(Name:="ISOPayloadCapacity", EmitDefaultValue:=False)> Protected m_ISOPayloadCapacity As String = String.Empty

        <DataField("tonnage_info")> _
        <DataMember(Name:="ISOTonnageInfo", EmitDefaultValue:=False)> Protected m_ISOTonnageInfo As String = String.Empty

        <DataField("stability_info")> _
        <DataMember(Name:="ISOStabilityInfo", EmitDefaultValue:=False)> Protected m_ISOStabilityInfo As String = String.Empty

        <DataField("performance_info")> _
        <DataMember(Name:="ISOPerformanceInfo", EmitDefaultValue:=False)> Protected m_ISOPerformanceInfo As String = String.Empty

        <DataField("body_style")> _
        <DataMember(Name:="ISOBodyStyle", EmitDefaultValue:=False)> Protected m_ISOBodyStyle As String = String.Empty

        ''' <summary>
        ''' LPMPCircularIndicator is text and LPMPSymbolDistribution_Date is an InsDateTime. They go
        ''' through different branches of the callbacks, string tests for one and IsEmpty/IsNothing
        ''' for the other.
        ''' </summary>
        <DataField("lpmp_circular_indicator")> _
        <DataMember(Name:="LPMPCircularIndicator", EmitDefaultValue:=False)> Protected m_LPMPCircularIndicator As String = String.Empty

        ''' <summary>
        ''' Horsepower is an Int32, so a fractional figure cannot be stored. A 0 is not written and
        ''' reads as 0.
        ''' </summary>
        <DataField("horsepower")> _
        <DataMember(Name:="Horsepower", EmitDefaultValue:=False)> Protected m_Horsepower As Int32

        ''' <summary>
        ''' Int32 counterpart of the Decimal GrossVehicleWeight. Because it is an Int32, a
        ''' fractional weight cannot be stored here, and a 0 is not sent.
        ''' </summary>
        <DataField("gross_vehicle_weight")> _
        <DataMember(Name:="ISOGrossVehicleWeight", EmitDefaultValue:=False)> Protected m_ISOGrossVehicleWeight As Int32

        ''' <summary>
        ''' CurbWeight is an Int32, while NetWeight and ShippingWeight are text and
        ''' GrossVehicleWeight is a Decimal. Comparing weights across these members needs a
        ''' conversion for each type.
        ''' </summary>
        <DataField("curb_weight")> _
        <DataMember(Name:="CurbWeight", EmitDefaultValue:=False)> Protected m_CurbWeight As Int32

        ''' <summary>
        ''' ISOPriceNewSymbol is an Int32, unlike the other symbol members, which are text. A symbol
        ''' such as "07" can only be held here as 7, and a 0 is omitted.
        ''' </summary>
        <DataField("price_new_symbol")> _
        <DataMember(Name:="ISOPriceNewSymbol", EmitDefaultValue:=False)> Protected m_ISOPriceNewSymbol As Int32

        ''' <summary>
        ''' Handled in the callbacks together with EffectiveDate: empty before sending, empty again
        ''' after sending and after receipt.
        ''' </summary>
        <DataField("lpmp_symbol_distribution_date")> _
        <DataMember(Name:="LPMPSymbolDistribution_Date", EmitDefaultValue:=False)> Protected m_LPMPSymbolDistribution_Date As InsDateTime

        ''' <summary>
        ''' VehicleTypeId is an Int32 next to the text VehicleType. A 0 here is not sent.
        ''' </summary>
        <DataMember(Name:="VehicleTypeId", EmitDefaultValue:=False)> Protected m_VehicleTypeId As Int32

        ''' <summary>
        ''' GrossCombinedWeight is a Decimal. A value of 0 or 0.00 is omitted, and nothing checks it
        ''' against GrossVehicleWeight.
        ''' </summary>
        <DataField("gross_combined_weight")> _
        <DataMember(Name:="GrossCombinedWeight", EmitDefaultValue:=False)> Protected m_GrossCombinedWeight As Decimal

        ''' <summary>
        ''' The four axle fields have no initializer. Each one starts as Nothing and becomes
        ''' String.Empty after the instance is serialized or deserialized.
        ''' </summary>
        <DataField("rear_axle_model")> _
        <DataMember(Name:="RearAxleModel", EmitDefaultValue:=False)> Protected m_RearAxleModel As String

        <DataField("rear_axle_manufacturer")> _
        <DataMember(Name:="RearAxleManufacturer", EmitDefaultValue:=False)> Protected m_RearAxleManufacturer As String

        ''' <summary>
        ''' The front axle pair mirrors the rear pair. Each of the four fields is handled on its own
        ''' line in every callback, so they never influence one another.
        ''' </summary>
        <DataField("front_axle_model")> _
        <DataMember(Name:="FrontAxleModel", EmitDefaultValue:=False)> Protected m_FrontAxleModel As String

        <DataField("front_axle_manufacturer")> _
        <DataMember(Name:="FrontAxleManufacturer", EmitDefaultValue:=False)> Protected m_FrontAxleManufacturer As String

        ''' <summary>
        ''' The eight RAPA symbol fields are text and appear near the end of every callback list.
        ''' Their position in the lists carries no meaning; each one is blanked before sending and
        ''' restored after sending and after receipt.
        ''' </summary>
        <DataMember(Name:="RAPACollisionSymbol", EmitDefaultValue:=False)> Protected m_RAPACollisionSymbol As String = String.Empty

        <DataMember(Name:="RAPAComprehensiveNonGlassSymbol", EmitDefaultValue:=False)> Protected m_RAPAComprehensiveNonGlassSymbol As String = String.Empty

        <DataMember(Name:="RAPAComprehensiveSymbol", EmitDefaultValue:=False)> Protected m_RAPAComprehensiveSymbol As String = String.Empty

        <DataMember(Name:="RAPABodilyInjurySymbol", EmitDefaultValue:=False)> Protected m_RAPABodilyInjurySymbol As String = String.Empty

        <DataMember(Name:="RAPAPropertyDamageSymbol", EmitDefaultValue:=False)> Protected m_RAPAPropertyDamageSymbol As String = String.Empty

        <DataMember(Name:="RAPAMedPaySymbol", EmitDefaultValue:=False)> Protected m_RAPAMedPaySymbol As String = String.Empty

        <DataMember(Name:="RAPAPIPSymbol", EmitDefaultValue:=False)> Protected m_RAPAPIPSymbol As String = String.Empty

        <DataMember(Name:="RAPACSLSymbol", EmitDefaultValue:=False)> Protected m_RAPACSLSymbol As String = String.Empty

        ''' <summary>
        ''' As with ExtraHazard, a False value is omitted and reads back as False. Only True is
        ''' distinguishable on the wire.
        ''' </summary>
        <DataMember(Name:="IsUnacceptable", EmitDefaultValue:=False)> Protected m_IsUnacceptable As Boolean

        ''' <summary>
        ''' Nothing in this class checks that MinYear is not greater than MaxYear, or that Year
        ''' falls between them. A value of 0 in either bound is omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="MinYear", EmitDefaultValue:=False)> Protected m_MinYear As Int32

        ''' <summary>
        ''' With MinYear 2010 and MaxYear 0, MaxYear is left off the wire and the receiver reads 0.
        ''' Any range check written against these fields has to treat 0 as unset.
        ''' </summary>
        <DataMember(Name:="MaxYear", EmitDefaultValue:=False)> Protected m_MaxYear As Int32

        ''' <summary>
        ''' TrimName is the last line of every callback list. A new string field added to the lists
        ''' can go anywhere, as long as all three lists get it.
        ''' </summary>
        <DataMember(Name:="TrimName", EmitDefaultValue:=False)> Protected m_TrimName As String = String.Empty

        ''' <summary>
        ''' Not in the callback lists: an empty FuelType is sent rather than left out, and a missing
        ''' one stays Nothing on receipt.
        ''' </summary>
        <DataMember(Name:="FuelType", EmitDefaultValue:=False)> Protected m_FuelType As String = String.Empty

        ''' <summary>
        ''' A Nothing array is not sent. An empty array is not Nothing, so it is sent, and the
        ''' callbacks never touch this field. When it is absent from a payload, it arrives as
        ''' Nothing.
        ''' </summary>
        <DataField("response")> _
        <DataMember(Name:="Response", EmitDefaultValue:=False)> Protected m_Response As Byte()

        ''' <summary>
        ''' m_Chassis, m_Length, m_Width, m_SpecialHandlingIndicator and m_InterimIndicator are not
        ''' normalised by the callbacks. Blank text is sent as empty elements, and absent members
        ''' come back as Nothing.
        ''' </summary>
        <DataField("chassis", False)> _
         <DataMember(Name:="Chassis", EmitDefaultValue:=False)> Protected m_Chassis As String = String.Empty

        <DataField("length", False)> _
             <DataMember(Name:="Length", EmitDefaultValue:=False)> Protected m_Length As String = String.Empty

        <DataField("width", False)> _
           <DataMember(Name:="Width", EmitDefaultValue:=False)> Protected m_Width As String = String.Empty

        ''' <summary>
        ''' Int32, unlike the text value fields above. A BaseMSRP of 0 is not sent.
        ''' </summary>
        <DataField("base_msrp", False)> _
        <DataMember(Name:="BaseMSRP", EmitDefaultValue:=False)> Protected m_BaseMSRP As Int32

        <DataField("special_handling_indicator", False)> _
        <DataMember(Name:="SpecialHandlingIndicator", EmitDefaultValue:=False)> Protected m_SpecialHandlingIndicator As String = String.Empty

        <DataField("interim_indicator", False)> _
        <DataMember(Name:="InterimIndicator", EmitDefaultValue:=False)> Protected m_InterimIndicator As String = String.Empty

        ''' <summary>
        ''' AutoInfoTransmissionId is an Int32 with no DataField attribute, and its setter assigns
        ''' the field directly. A 0 is not written.
        ''' </summary>
        <DataMember(Name:="AutoInfoTransmissionId", EmitDefaultValue:=False)> Protected m_AutoInfoTransmissionId As Int32

        Public Property VehicleInfoLookupTypeId As Int32
            Get
                ' Getters return the field as stored, with no defaulting. On a received object, a
                ' VehicleInfoLookupTypeId missing from the payload reads 0.
                Return m_VehicleInfoLookupTypeId
            End Get
            Set(ByVal value As Int32)
                ' Each setter passes its own property name as a string literal. Nothing here
                ' checks that the literal matches the property, so renaming a property means
                ' updating its literal by hand.
                SetFieldValue(m_VehicleInfoLookupTypeId, value, "VehicleInfoLookupTypeId")
            End Set
        End Property

        Public Property ModelISOId As Integer
            Get
                ' A derived class writing m_ModelISOId directly gets the same effect as this
                ' property's setter, because both skip SetFieldValue.
                Return m_ModelISOId
            End Get
            Set(ByVal value As Integer)
                ' Assigns the field directly instead of calling SetFieldValue as nearly every
                ' other setter does. Whatever SetFieldValue does for the other properties does not
                ' happen when ModelISOId changes.
                m_ModelISOId = value
            End Set
        End Property

        Public Property DriveTrain As String
            Get
                Return m_DriveTrain
            End Get
            Set(ByVal value As String)
                ' SetFieldValue is handed the field, the new value and the property's own name.
                ' That name is the property name, not the DataMember or DataField name, which
                ' differ for several members.
                SetFieldValue(m_DriveTrain, value, "DriveTrain")
            End Set
        End Property

        Public Property DriveTypeId As Int32
            Get
                Return m_DriveTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_DriveTypeId, value, "DriveTypeId")
            End Set
        End Property

        Public Property MaxSeating As Int32
            Get
                Return m_MaxSeating
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_MaxSeating, value, "MaxSeating")
            End Set
        End Property

        Public Property AntiLockBrakes As String
            Get
                Return m_AntiLockBrakes
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AntiLockBrakes, value, "AntiLockBrakes")
            End Set
        End Property

        Public Property AirConditioning As String
            Get
                Return m_AirConditioning
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AirConditioning, value, "AirConditioning")
            End Set
        End Property

        Public Property AntiTheft As String
            Get
                Return m_AntiTheft
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AntiTheft, value, "AntiTheft")
            End Set
        End Property

        Public Property BedCode As String
            Get
                Return m_BedCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BedCode, value, "BedCode")
            End Set
        End Property

        Public Property BodyInfo As String
            Get
                Return m_BodyInfo
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BodyInfo, value, "BodyInfo")
            End Set
        End Property

        Public Property BodyTypeId As Int32
            Get
                Return m_BodyTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_BodyTypeId, value, "BodyTypeId")
            End Set
        End Property

        Public Property BrakeCode As String
            Get
                Return m_BrakeCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BrakeCode, value, "BrakeCode")
            End Set
        End Property

        Public Property BypassCode As String
            Get
                Return m_BypassCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BypassCode, value, "BypassCode")
            End Set
        End Property

        Public Property CabDesignation As String
            Get
                Return m_CabDesignation
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CabDesignation, value, "CabDesignation")
            End Set
        End Property

        ''' <summary>
        ''' Brackets are needed because Class is a Visual Basic keyword. The wire name is plain
        ''' "Class".
        ''' </summary>
        Public Property [Class] As String
            Get
                Return m_Class
            End Get
            Set(ByVal value As String)
                ' The literal passed here is "Class", without brackets. The brackets belong only
                ' to the Visual Basic declaration.
                SetFieldValue(m_Class, value, "Class")
            End Set
        End Property

        Public Property CostNew As Decimal
            Get
                Return m_CostNew
            End Get
            Set(ByVal value As Decimal)
                ' CostNew accepts any Decimal. Setting 0.00 is the same as setting 0 for the wire,
                ' so the value is omitted.
                SetFieldValue(m_CostNew, value, "CostNew")
            End Set
        End Property

        Public Property Cylinders As String
            Get
                ' Callers that call Length or Trim on the result need a Nothing check until the
                ' instance has been serialized or was received.
                Return m_Cylinders
            End Get
            Set(ByVal value As String)
                ' Setting Nothing on a string property in the callback lists behaves like setting
                ' "". The field is omitted on send, and OnSerializedMethod then stores
                ' String.Empty, so after the send the getter returns "" rather than Nothing.
                SetFieldValue(m_Cylinders, value, "Cylinders")
            End Set
        End Property

        Public Property DayRunningLights As String
            Get
                Return m_DayRunningLights
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DayRunningLights, value, "DayRunningLights")
            End Set
        End Property

        Public Property Description As String
            Get
                ' Reads the field that is serialized under "Desription". A peer that writes
                ' "Description" instead leaves this field unfilled, and OnDeserializedMethod makes
                ' it String.Empty.
                Return m_Description
            End Get
            Set(ByVal value As String)
                ' The literal "Description" uses the property spelling, not the wire spelling
                ' "Desription". Only the DataMember name governs the wire.
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

        Public Property EffectiveDate As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                ' EffectiveDate is assigned as a whole InsDateTime. The callbacks later call
                ' IsEmpty, SetToNothing, IsNothing and SetToEmpty on whatever value is stored
                ' here.
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate")
            End Set
        End Property

        Public Property EncodedData As String
            Get
                Return m_EncodedData
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_EncodedData, value, "EncodedData")
            End Set
        End Property

        Public Property EngineInfo As String
            Get
                Return m_EngineInfo
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_EngineInfo, value, "EngineInfo")
            End Set
        End Property

        Public Property EngineCubicInch As Decimal
            Get
                Return m_EngineCubicInch
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_EngineCubicInch, value, "EngineCubicInch")
            End Set
        End Property

        Public Property EngineSize As Decimal
            Get
                Return m_EngineSize
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_EngineSize, value, "EngineSize")
            End Set
        End Property

        Public Property EngineType As String
            Get
                Return m_EngineType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_EngineType, value, "EngineType")
            End Set
        End Property

        Public Property EquipmentCode As String
            Get
                Return m_EquipmentCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_EquipmentCode, value, "EquipmentCode")
            End Set
        End Property

        Public Property ErrorStatus As String
            Get
                Return m_ErrorStatus
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ErrorStatus, value, "ErrorStatus")
            End Set
        End Property

        Public Property ExtraHazard As Boolean
            Get
                Return m_ExtraHazard
            End Get
            Set(ByVal value As Boolean)
                ' Setting False is indistinguishable on the wire from never setting ExtraHazard,
                ' because only True is written.
                SetFieldValue(m_ExtraHazard, value, "ExtraHazard")
            End Set
        End Property

        Public Property FieldChange As String
            Get
                Return m_FieldChange
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FieldChange, value, "FieldChange")
            End Set
        End Property

        Public Property FuelUsed As String
            Get
                Return m_FuelUsed
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FuelUsed, value, "FuelUsed")
            End Set
        End Property

        Public Property GrossVehicleWeight As Decimal
            Get
                Return m_GrossVehicleWeight
            End Get
            Set(ByVal value As Decimal)
                ' Setting GrossVehicleWeight leaves ISOGrossVehicleWeight unchanged. A caller that
                ' keeps both must assign each one.
                SetFieldValue(m_GrossVehicleWeight, value, "GrossVehicleWeight")
            End Set
        End Property

        Public Property HighwayLossDataInstituteCode As String
            Get
                Return m_HighwayLossDataInstituteCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_HighwayLossDataInstituteCode, value, "HighwayLossDataInstituteCode")
            End Set
        End Property

        Public Property InsuranceIdentificationNumber As String
            Get
                Return m_InsuranceIdentificationNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_InsuranceIdentificationNumber, value, "InsuranceIdentificationNumber")
            End Set
        End Property

        Public Property LiabilitySurchargeGroupId As Int32
            Get
                Return m_LiabilitySurchargeGroupId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_LiabilitySurchargeGroupId, value, "LiabilitySurchargeGroupId")
            End Set
        End Property

        Public Property LiabilitySymbol As String
            Get
                Return m_LiabilitySymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LiabilitySymbol, value, "LiabilitySymbol")
            End Set
        End Property

        Public Property LiabilitySymbolFactor As String
            Get
                Return m_LiabilitySymbolFactor
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LiabilitySymbolFactor, value, "LiabilitySymbolFactor")
            End Set
        End Property

        Public Property Make As String
            Get
                Return m_Make
            End Get
            Set(ByVal value As String)
                ' Setting Make to "   " stores the spaces. They survive until the next send, after
                ' which the sender holds "" in their place.
                SetFieldValue(m_Make, value, "Make")
            End Set
        End Property

        Public Property MakeId As Int32
            Get
                Return m_MakeId
            End Get
            Set(ByVal value As Int32)
                ' MakeId is set independently of Make, so changing Make through the setter above
                ' never updates this value.
                SetFieldValue(m_MakeId, value, "MakeId")
            End Set
        End Property

        Public Property Manufacturer As String
            Get
                Return m_Manufacturer
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Manufacturer, value, "Manufacturer")
            End Set
        End Property

        Public Property MilesTable As String
            Get
                Return m_MilesTable
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_MilesTable, value, "MilesTable")
            End Set
        End Property

        Public Property Model As String
            Get
                Return m_Model
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Model, value, "Model")
            End Set
        End Property

        Public Property ModelInfo As String
            Get
                Return m_ModelInfo
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ModelInfo, value, "ModelInfo")
            End Set
        End Property

        Public Property ModelNum As String
            Get
                Return m_ModelNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ModelNum, value, "ModelNum")
            End Set
        End Property

        Public Property NcicMake As String
            Get
                Return m_NcicMake
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_NcicMake, value, "NcicMake")
            End Set
        End Property

        Public Property NcLiabilitySymbolFactor As String
            Get
                Return m_NcLiabilitySymbolFactor
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_NcLiabilitySymbolFactor, value, "NcLiabilitySymbolFactor")
            End Set
        End Property

        Public Property NcPipMedPaySymbolFactor As String
            Get
                Return m_NcPipMedPaySymbolFactor
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_NcPipMedPaySymbolFactor, value, "NcPipMedPaySymbolFactor")
            End Set
        End Property

        Public Property NetWeight As String
            Get
                Return m_NetWeight
            End Get
            Set(ByVal value As String)
                ' NetWeight stores whatever text is given, such as "3,200 lb". Nothing parses or
                ' normalises it beyond the blank test in the callbacks.
                SetFieldValue(m_NetWeight, value, "NetWeight")
            End Set
        End Property

        Public Property NonIsoRatingSymbol As String
            Get
                Return m_NonIsoRatingSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_NonIsoRatingSymbol, value, "NonIsoRatingSymbol")
            End Set
        End Property

        Public Property NonIsoSymbol As String
            Get
                Return m_NonIsoSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_NonIsoSymbol, value, "NonIsoSymbol")
            End Set
        End Property

        Public Property NonVSRPerform As String
            Get
                Return m_NonVSRPerform
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_NonVSRPerform, value, "NonVSRPerform")
            End Set
        End Property

        Public Property NonVSRSymbol As String
            Get
                Return m_NonVSRSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_NonVSRSymbol, value, "NonVSRSymbol")
            End Set
        End Property

        Public Property NonVSRSymbol2Digit As String
            Get
                Return m_NonVSRSymbol2Digit
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_NonVSRSymbol2Digit, value, "NonVSRSymbol2Digit")
            End Set
        End Property

        Public Property NumOfDoors As Int32
            Get
                Return m_NumOfDoors
            End Get
            Set(ByVal value As Int32)
                ' No range check happens here, so -1 or 100 doors is stored and sent unchanged.
                ' Only 0 is dropped from the payload.
                SetFieldValue(m_NumOfDoors, value, "NumOfDoors")
            End Set
        End Property

        Public Property NumOfPassengers As Int32
            Get
                Return m_NumOfPassengers
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_NumOfPassengers, value, "NumOfPassengers")
            End Set
        End Property

        Public Property NumOfSpeedOfTrans As Int32
            Get
                Return m_NumOfSpeedOfTrans
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_NumOfSpeedOfTrans, value, "NumOfSpeedOfTrans")
            End Set
        End Property

        Public Property OtherInfo As String
            Get
                Return m_OtherInfo
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_OtherInfo, value, "OtherInfo")
            End Set
        End Property

        Public Property Perform As String
            Get
                Return m_Perform
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Perform, value, "Perform")
            End Set
        End Property

        Public Property PhysicalDamageGroupId As Int32
            Get
                Return m_PhysicalDamageGroupId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_PhysicalDamageGroupId, value, "PhysicalDamageGroupId")
            End Set
        End Property

        Public Property PipMedPaySymbol As String
            Get
                Return m_PipMedPaySymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PipMedPaySymbol, value, "PipMedPaySymbol")
            End Set
        End Property

        Public Property PipMedPaySymbolFactor As String
            Get
                Return m_PipMedPaySymbolFactor
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PipMedPaySymbolFactor, value, "PipMedPaySymbolFactor")
            End Set
        End Property

        Public Property Restraint As String
            Get
                Return m_Restraint
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Restraint, value, "Restraint")
            End Set
        End Property

        Public Property RestraintInfo As String
            Get
                Return m_RestraintInfo
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RestraintInfo, value, "RestraintInfo")
            End Set
        End Property

        Public Property SerialNum As String
            Get
                Return m_SerialNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SerialNum, value, "SerialNum")
            End Set
        End Property

        Public Property SeriesName As String
            Get
                Return m_SeriesName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SeriesName, value, "SeriesName")
            End Set
        End Property

        Public Property ShippingWeight As String
            Get
                Return m_ShippingWeight
            End Get
            Set(ByVal value As String)
                ' ShippingWeight set to Nothing behaves like the uninitialised field. It is left
                ' out when sent and becomes String.Empty afterwards.
                SetFieldValue(m_ShippingWeight, value, "ShippingWeight")
            End Set
        End Property

        Public Property SpecialInfo As String
            Get
                Return m_SpecialInfo
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfo, value, "SpecialInfo")
            End Set
        End Property

        Public Property StateException As String
            Get
                Return m_StateException
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StateException, value, "StateException")
            End Set
        End Property

        Public Property StyleCode As String
            Get
                Return m_StyleCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StyleCode, value, "StyleCode")
            End Set
        End Property

        Public Property Symbol As String
            Get
                Return m_Symbol
            End Get
            Set(ByVal value As String)
                ' Symbol is stored as given. Symbol2Digit and SymbolChange are not derived from
                ' it.
                SetFieldValue(m_Symbol, value, "Symbol")
            End Set
        End Property

        Public Property Symbol2Digit As String
            Get
                Return m_Symbol2Digit
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Symbol2Digit, value, "Symbol2Digit")
            End Set
        End Property

        Public Property SymbolChange As String
            Get
                Return m_SymbolChange
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SymbolChange, value, "SymbolChange")
            End Set
        End Property

        Public Property TopCode As String
            Get
                Return m_TopCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TopCode, value, "TopCode")
            End Set
        End Property

        Public Property TradeName As String
            Get
                Return m_TradeName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TradeName, value, "TradeName")
            End Set
        End Property

        Public Property TransmissionInfo As String
            Get
                Return m_TransmissionInfo
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TransmissionInfo, value, "TransmissionInfo")
            End Set
        End Property

        Public Property TransmissionType As String
            Get
                Return m_TransmissionType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TransmissionType, value, "TransmissionType")
            End Set
        End Property

        Public Property TrimCodeOfModel As String
            Get
                Return m_TrimCodeOfModel
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TrimCodeOfModel, value, "TrimCodeOfModel")
            End Set
        End Property

        Public Property TurboType As String
            Get
                Return m_TurboType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TurboType, value, "TurboType")
            End Set
        End Property

        Public Property Type As String
            Get
                Return m_Type
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Type, value, "Type")
            End Set
        End Property

        Public Property UnadjustedInsuranceSymbol As String
            Get
                Return m_UnadjustedInsuranceSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_UnadjustedInsuranceSymbol, value, "UnadjustedInsuranceSymbol")
            End Set
        End Property

        Public Property VehicleSeriesRatingInsuranceSymbol As String
            Get
                Return m_VehicleSeriesRatingInsuranceSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VehicleSeriesRatingInsuranceSymbol, value, "VehicleSeriesRatingInsuranceSymbol")
            End Set
        End Property

        Public Property VehicleType As String
            Get
                Return m_VehicleType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VehicleType, value, "VehicleType")
            End Set
        End Property

        Public Property Vin As String
            Get
                Return m_Vin
            End Get
            Set(ByVal value As String)
                ' The Vin is stored as given, with no length or character check, so validation has
                ' to happen before this setter is called.
                SetFieldValue(m_Vin, value, "Vin")
            End Set
        End Property

        Public Property VinChange As String
            Get
                Return m_VinChange
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VinChange, value, "VinChange")
            End Set
        End Property

        Public Property VinPatternIndicator As String
            Get
                Return m_VinPatternIndicator
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VinPatternIndicator, value, "VinPatternIndicator")
            End Set
        End Property

        Public Property VisReturnCode As String
            Get
                Return m_VisReturnCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VisReturnCode, value, "VisReturnCode")
            End Set
        End Property

        Public Property WheelBase As String
            Get
                Return m_WheelBase
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_WheelBase, value, "WheelBase")
            End Set
        End Property

        Public Property WheelPower As String
            Get
                Return m_WheelPower
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_WheelPower, value, "WheelPower")
            End Set
        End Property

        Public Property Year As Int32
            Get
                Return m_Year
            End Get
            Set(ByVal value As Int32)
                ' Year accepts any Int32. A Year of 0 is left off the wire, and nothing compares
                ' it with MinYear or MaxYear.
                SetFieldValue(m_Year, value, "Year")
            End Set
        End Property

        Public Property FactorySRP As String
            Get
                Return m_FactorySRP
            End Get
            Set(ByVal value As String)
                ' FactorySRP holds text such as "12,500". Comparing it with the Int32 BaseMSRP
                ' requires parsing, and nothing in this class does that.
                SetFieldValue(m_FactorySRP, value, "FactorySRP")
            End Set
        End Property

        Public Property FinanceValue As String
            Get
                Return m_FinanceValue
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FinanceValue, value, "FinanceValue")
            End Set
        End Property

        Public Property WholesaleValue As String
            Get
                Return m_WholesaleValue
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_WholesaleValue, value, "WholesaleValue")
            End Set
        End Property

        Public Property RetailValue As String
            Get
                Return m_RetailValue
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RetailValue, value, "RetailValue")
            End Set
        End Property

        Public Property FinanceValueB As String
            Get
                Return m_FinanceValueB
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FinanceValueB, value, "FinanceValueB")
            End Set
        End Property

        Public Property WholesaleValueB As String
            Get
                Return m_WholesaleValueB
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_WholesaleValueB, value, "WholesaleValueB")
            End Set
        End Property

        Public Property RetailValueB As String
            Get
                Return m_RetailValueB
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RetailValueB, value, "RetailValueB")
            End Set
        End Property

        Public Property SystemControlNumber As String
            Get
                Return m_SystemControlNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SystemControlNumber, value, "SystemControlNumber")
            End Set
        End Property

        Public Property AntiLockBrakesDescription As String
            Get
                Return m_AntiLockBrakesDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AntiLockBrakesDescription, value, "AntiLockBrakesDescription")
            End Set
        End Property

        Public Property AntiTheftDescription As String
            Get
                Return m_AntiTheftDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AntiTheftDescription, value, "AntiTheftDescription")
            End Set
        End Property

        Public Property BodyType As String
            Get
                Return m_BodyType
            End Get
            Set(ByVal value As String)
                ' BodyType is the text counterpart of BodyTypeId. Setting one leaves the other
                ' untouched.
                SetFieldValue(m_BodyType, value, "BodyType")
            End Set
        End Property

        Public Property ClassDescription As String
            Get
                Return m_ClassDescription
            End Get
            Set(ByVal value As String)
                ' ClassDescription is set independently of Class, so the two can disagree.
                SetFieldValue(m_ClassDescription, value, "ClassDescription")
            End Set
        End Property

        Public Property CylindersDescription As String
            Get
                Return m_CylindersDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CylindersDescription, value, "CylindersDescription")
            End Set
        End Property

        Public Property DayRunningLightsDescription As String
            Get
                Return m_DayRunningLightsDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DayRunningLightsDescription, value, "DayRunningLightsDescription")
            End Set
        End Property

        Public Property EngineTypeDescription As String
            Get
                Return m_EngineTypeDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_EngineTypeDescription, value, "EngineTypeDescription")
            End Set
        End Property

        Public Property NonVehicleSeriesRatingPerformanceDescription As String
            Get
                Return m_NonVehicleSeriesRatingPerformanceDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_NonVehicleSeriesRatingPerformanceDescription, value, "NonVehicleSeriesRatingPerformanceDescription")
            End Set
        End Property

        Public Property PerformanceDescription As String
            Get
                Return m_PerformanceDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PerformanceDescription, value, "PerformanceDescription")
            End Set
        End Property

        Public Property RestraintDescription As String
            Get
                Return m_RestraintDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RestraintDescription, value, "RestraintDescription")
            End Set
        End Property

        Public Property IsoCollisionSymbol As String
            Get
                Return m_IsoCollisionSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoCollisionSymbol, value, "IsoCollisionSymbol")
            End Set
        End Property

        Public Property IsoCompSymbol As String
            Get
                Return m_IsoCompSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoCompSymbol, value, "IsoCompSymbol")
            End Set
        End Property

        Public Property Id As Int32
            Get
                ' Id returns the stored Int32. On a received object it is 0 whenever the sender's
                ' Id was 0 or missing.
                Return m_Id
            End Get
            Set(ByVal value As Int32)
                ' Direct assignment, like ModelISOId and AutoInfoTransmissionId. SetFieldValue is
                ' not called when Id changes.
                m_Id = value
            End Set
        End Property

        Public Property IsoProgramNumber As Int32
            Get
                Return m_IsoProgramNumber
            End Get
            Set(ByVal value As Int32)
                ' IsoProgramNumber goes through SetFieldValue, unlike Id just above.
                SetFieldValue(m_IsoProgramNumber, value, "IsoProgramNumber")
            End Set
        End Property

        Public Property ISOLiabilityCircularNumber As String
            Get
                Return m_ISOLiabilityCircularNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ISOLiabilityCircularNumber, value, "ISOLiabilityCircularNumber")
            End Set
        End Property

        Public Property Height As String
            Get
                Return m_Height
            End Get
            Set(ByVal value As String)
                ' Height is text, and this setter stores it unchanged. Only the callbacks turn a
                ' blank Height into Nothing for the send.
                SetFieldValue(m_Height, value, "Height")
            End Set
        End Property

        Public Property ISOCircularNumber As String
            Get
                Return m_ISOCircularNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ISOCircularNumber, value, "ISOCircularNumber")
            End Set
        End Property

        Public Property ISOPayloadCapacity As String
            Get
                Return m_ISOPayloadCapacity
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ISOPayloadCapacity, value, "ISOPayloadCapacity")
            End Set
        End Property

        Public Property ISOTonnageInfo As String
            Get
                Return m_ISOTonnageInfo
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ISOTonnageInfo, value, "ISOTonnageInfo")
            End Set
        End Property

        Public Property ISOStabilityInfo As String
            Get
                Return m_ISOStabilityInfo
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ISOStabilityInfo, value, "ISOStabilityInfo")
            End Set
        End Property

        Public Property ISOPerformanceInfo As String
            Get
                Return m_ISOPerformanceInfo
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ISOPerformanceInfo, value, "ISOPerformanceInfo")
            End Set
        End Property

        Public Property ISOBodyStyle As String
            Get
                Return m_ISOBodyStyle
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ISOBodyStyle, value, "ISOBodyStyle")
            End Set
        End Property

        Public Property LPMPCircularIndicator As String
            Get
                Return m_LPMPCircularIndicator
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LPMPCircularIndicator, value, "LPMPCircularIndicator")
            End Set
        End Property

        Public Property Horsepower As Int32
            Get
                Return m_Horsepower
            End Get
            Set(ByVal value As Int32)
                ' Horsepower set to 0 is treated on the wire like an unset horsepower.
                SetFieldValue(m_Horsepower, value, "Horsepower")
            End Set
        End Property

        Public Property ISOGrossVehicleWeight As Int32
            Get
                Return m_ISOGrossVehicleWeight
            End Get
            Set(ByVal value As Int32)
                ' Only whole numbers fit here. If a Decimal is converted with CInt to pass in,
                ' Visual Basic rounds half to even: 5000.5 becomes 5000 and 5001.5 becomes 5002.
                SetFieldValue(m_ISOGrossVehicleWeight, value, "ISOGrossVehicleWeight")
            End Set
        End Property

        Public Property CurbWeight As Int32
            Get
                Return m_CurbWeight
            End Get
            Set(ByVal value As Int32)
                ' CurbWeight is independent of GrossVehicleWeight and ISOGrossVehicleWeight. No
                ' relation between the weights is enforced.
                SetFieldValue(m_CurbWeight, value, "CurbWeight")
            End Set
        End Property

        Public Property ISOPriceNewSymbol As Int32
            Get
                Return m_ISOPriceNewSymbol
            End Get
            Set(ByVal value As Int32)
                ' ISOPriceNewSymbol passes through SetFieldValue as an Int32, so any text symbol
                ' has to be converted before it is assigned.
                SetFieldValue(m_ISOPriceNewSymbol, value, "ISOPriceNewSymbol")
            End Set
        End Property

        Public Property LPMPSymbolDistribution_Date As InsDateTime
            Get
                Return m_LPMPSymbolDistribution_Date
            End Get
            Set(ByVal value As InsDateTime)
                ' LPMPSymbolDistribution_Date is replaced as a whole InsDateTime. The callbacks
                ' then act on the replacement, not on the value previously held.
                SetFieldValue(m_LPMPSymbolDistribution_Date, value, "LPMPSymbolDistribution_Date")
            End Set
        End Property

        Public Property VehicleTypeId As Int32
            Get
                Return m_VehicleTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_VehicleTypeId, value, "VehicleTypeId")
            End Set
        End Property

        Public Property GrossCombinedWeight As Decimal
            Get
                Return m_GrossCombinedWeight
            End Get
            Set(ByVal value As Decimal)
                ' GrossCombinedWeight is set independently of the vehicle weights. Nothing
                ' compares it with GrossVehicleWeight.
                SetFieldValue(m_GrossCombinedWeight, value, "GrossCombinedWeight")
            End Set
        End Property

        Public Property RearAxleModel As String
            Get
                Return m_RearAxleModel
            End Get
            Set(ByVal value As String)
                ' RearAxleModel set to Nothing, or never set, stays Nothing only until the
                ' instance is serialized.
                SetFieldValue(m_RearAxleModel, value, "RearAxleModel")
            End Set
        End Property

        Public Property RearAxleManufacturer As String
            Get
                Return m_RearAxleManufacturer
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RearAxleManufacturer, value, "RearAxleManufacturer")
            End Set
        End Property

        Public Property FrontAxleModel As String
            Get
                Return m_FrontAxleModel
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FrontAxleModel, value, "FrontAxleModel")
            End Set
        End Property

        Public Property FrontAxleManufacturer As String
            Get
                Return m_FrontAxleManufacturer
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FrontAxleManufacturer, value, "FrontAxleManufacturer")
            End Set
        End Property

        Public Property RAPACollisionSymbol As String
            Get
                Return m_RAPACollisionSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RAPACollisionSymbol, value, "RAPACollisionSymbol")
            End Set
        End Property

        Public Property RAPAComprehensiveNonGlassSymbol As String
            Get
                Return m_RAPAComprehensiveNonGlassSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RAPAComprehensiveNonGlassSymbol, value, "RAPAComprehensiveNonGlassSymbol")
            End Set
        End Property

        Public Property RAPAComprehensiveSymbol As String
            Get
                Return m_RAPAComprehensiveSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RAPAComprehensiveSymbol, value, "RAPAComprehensiveSymbol")
            End Set
        End Property

        Public Property RAPABodilyInjurySymbol As String
            Get
                Return m_RAPABodilyInjurySymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RAPABodilyInjurySymbol, value, "RAPABodilyInjurySymbol")
            End Set
        End Property

        Public Property RAPAPropertyDamageSymbol As String
            Get
                Return m_RAPAPropertyDamageSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RAPAPropertyDamageSymbol, value, "RAPAPropertyDamageSymbol")
            End Set
        End Property

        Public Property RAPAMedPaySymbol As String
            Get
                Return m_RAPAMedPaySymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RAPAMedPaySymbol, value, "RAPAMedPaySymbol")
            End Set
        End Property

        Public Property RAPAPIPSymbol As String
            Get
                Return m_RAPAPIPSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RAPAPIPSymbol, value, "RAPAPIPSymbol")
            End Set
        End Property

        Public Property RAPACSLSymbol As String
            Get
                Return m_RAPACSLSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RAPACSLSymbol, value, "RAPACSLSymbol")
            End Set
        End Property

        Public Property IsUnacceptable As Boolean
            Get
                Return m_IsUnacceptable
            End Get
            Set(ByVal value As Boolean)
                ' Only True reaches a receiver. Clearing the flag to False is seen there the same
                ' as never setting it.
                SetFieldValue(m_IsUnacceptable, value, "IsUnacceptable")
            End Set
        End Property

        Public Property MinYear As Int32
            Get
                Return m_MinYear
            End Get
            Set(ByVal value As Int32)
                ' MinYear is stored without comparing it to MaxYear or Year.
                SetFieldValue(m_MinYear, value, "MinYear")
            End Set
        End Property

        Public Property MaxYear As Int32
            Get
                Return m_MaxYear
            End Get
            Set(ByVal value As Int32)
                ' MaxYear is stored without comparing it to MinYear. A MaxYear lower than MinYear
                ' is accepted.
                SetFieldValue(m_MaxYear, value, "MaxYear")
            End Set
        End Property

        Public Property TrimName As String
            Get
                Return m_TrimName
            End Get
            Set(ByVal value As String)
                ' TrimName set to "  " is dropped on send and held as "" afterwards, like every
                ' string in the callback lists.
                SetFieldValue(m_TrimName, value, "TrimName")
            End Set
        End Property

        Public Property FuelType As String
            Get
                Return m_FuelType
            End Get
            Set(ByVal value As String)
                ' FuelType is outside the callback lists. Setting Nothing here keeps it Nothing
                ' after a send, and setting "" sends an empty element.
                SetFieldValue(m_FuelType, value, "FuelType")
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the stored array itself, not a copy. Writing into the returned array
        ''' changes this object's Response without going through the setter.
        ''' </summary>
        Public Property Response As Byte()
            Get
                Return m_Response
            End Get
            Set(ByVal value As Byte())
                ' A Nothing array keeps Response off the wire. The callbacks never replace it, so
                ' it remains Nothing afterwards too.
                SetFieldValue(m_Response, value, "Response")
            End Set
        End Property

        Public Property Chassis As String
            Get
                Return m_Chassis
            End Get
            Set(ByVal value As String)
                ' Chassis is outside the callbacks. A blank value is written as an empty element
                ' rather than omitted, and Nothing set here stays Nothing.
                SetFieldValue(m_Chassis, value, "Chassis")
            End Set
        End Property

        Public Property Length As String
            Get
                Return m_Length
            End Get
            Set(ByVal value As String)
                ' Length behaves like Chassis: "" is sent as an empty element, and a Length
                ' missing from a payload arrives as Nothing.
                SetFieldValue(m_Length, value, "Length")
            End Set
        End Property

        'Width
        Public Property Width As String
            Get
                ' The getter returns Nothing on a received object whose payload lacked Width,
                ' because no callback restores it.
                Return m_Width
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Width, value, "Width")
            End Set
        End Property

        Public Property BaseMSRP As Int32
            Get
                Return m_BaseMSRP
            End Get
            Set(ByVal value As Int32)
                ' BaseMSRP is an Int32, so cents cannot be stored. A 0 is omitted and reads back
                ' as 0.
                SetFieldValue(m_BaseMSRP, value, "BaseMSRP")
            End Set
        End Property

        Public Property SpecialHandlingIndicator As String
            Get
                Return m_SpecialHandlingIndicator
            End Get
            Set(ByVal value As String)
                ' SpecialHandlingIndicator is outside the callback lists. Code reading it from a
                ' received object should expect Nothing as well as text.
                SetFieldValue(m_SpecialHandlingIndicator, value, "SpecialHandlingIndicator")
            End Set
        End Property

        Public Property InterimIndicator As String
            Get
                Return m_InterimIndicator
            End Get
            Set(ByVal value As String)
                ' InterimIndicator behaves like SpecialHandlingIndicator: no callback turns
                ' Nothing into String.Empty.
                SetFieldValue(m_InterimIndicator, value, "InterimIndicator")
            End Set
        End Property

        Public Property AutoInfoTransmissionId As Int32
            Get
                ' AutoInfoTransmissionId returns the raw field. It is 0 on a received object when
                ' the sender held 0 or omitted it.
                Return m_AutoInfoTransmissionId
            End Get
            Set(ByVal value As Int32)
                ' Direct assignment; SetFieldValue is not called when AutoInfoTransmissionId
                ' changes, unlike most properties in this class.
                m_AutoInfoTransmissionId = value
            End Set
        End Property

        ''' <summary>
        ''' This field is declared among the properties, but it is still a DataMember like the
        ''' fields at the top. It is not in any callback list, so an empty NADAId is sent as an
        ''' empty element, and a payload without it leaves the field Nothing on the receiver.
        ''' </summary>
        <DataMember(Name:="NADAId", EmitDefaultValue:=False)> Protected m_NADAId As String = String.Empty
        ''' <summary>
        ''' Declared late in the file, but NADAId still takes its place on the wire by alphabetical
        ''' order of the member names, not by position here.
        ''' </summary>
        Public Property NADAId As String
            Get
                Return m_NADAId
            End Get
            Set(ByVal value As String)
                ' NADAId set to Nothing stays Nothing across a send, because NADAId is in none of
                ' the callbacks.
                SetFieldValue(m_NADAId, value, "NADAId")
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the serializer reads the fields. EmitDefaultValue:=False only drops a
        ''' string that is Nothing; String.Empty is not the default for String and would be written
        ''' as an empty element. So each blank string is set to Nothing here to keep it off the
        ''' wire. The fields are written directly, not through the properties, so SetFieldValue is
        ''' not called for any of these changes. This mutates the live object. Between this call and
        ''' OnSerializedMethod, the affected getters return Nothing, and code reading the instance
        ''' from another thread in that window can see Nothing. If the serializer throws after this
        ''' method has run, OnSerializedMethod is not called and the blanked fields stay Nothing on
        ''' the sender.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace counts whitespace-only text as blank. A Make of "   " is dropped
            ' exactly like "". OnSerializedMethod then restores String.Empty, not the spaces, so
            ' the sending object itself holds "" after the send. This list, the one in
            ' OnSerializedMethod and the one in OnDeserializedMethod must name the same fields. A
            ' field blanked here but missing from OnSerializedMethod stays Nothing on the sender
            ' after every send. A field missing here is sent as an empty element instead of being
            ' left out. A field missing from OnDeserializedMethod reads as Nothing on the receiver
            ' whenever it was blank.
            If String.IsNullOrWhiteSpace(m_DriveTrain) Then m_DriveTrain = Nothing
            ' Because the class is also marked Serializable, the formatters that honour
            ' Serializable types run these three callback attributes as well, so the same blanking
            ' happens for them. AntiLockBrakes of " " becomes Nothing here and is left out of the
            ' payload.
            If String.IsNullOrWhiteSpace(m_AntiLockBrakes) Then m_AntiLockBrakes = Nothing
            If String.IsNullOrWhiteSpace(m_AirConditioning) Then m_AirConditioning = Nothing
            If String.IsNullOrWhiteSpace(m_AntiTheft) Then m_AntiTheft = Nothing
            If String.IsNullOrWhiteSpace(m_BedCode) Then m_BedCode = Nothing
            If String.IsNullOrWhiteSpace(m_BodyInfo) Then m_BodyInfo = Nothing
            If String.IsNullOrWhiteSpace(m_BrakeCode) Then m_BrakeCode = Nothing
            If String.IsNullOrWhiteSpace(m_BypassCode) Then m_BypassCode = Nothing
            If String.IsNullOrWhiteSpace(m_CabDesignation) Then m_CabDesignation = Nothing
            If String.IsNullOrWhiteSpace(m_Class) Then m_Class = Nothing
            ' On a new instance, m_Cylinders is already Nothing. The test passes and assigning
            ' Nothing again changes nothing.
            If String.IsNullOrWhiteSpace(m_Cylinders) Then m_Cylinders = Nothing
            If String.IsNullOrWhiteSpace(m_DayRunningLights) Then m_DayRunningLights = Nothing
            ' The field is blanked under its field name. The omission is therefore visible on the
            ' wire under the spelling "Desription".
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            ' An EncodedData of only whitespace is treated as blank and is not sent, even though
            ' it held characters.
            If String.IsNullOrWhiteSpace(m_EncodedData) Then m_EncodedData = Nothing
            If String.IsNullOrWhiteSpace(m_EngineInfo) Then m_EngineInfo = Nothing
            If String.IsNullOrWhiteSpace(m_EngineType) Then m_EngineType = Nothing
            If String.IsNullOrWhiteSpace(m_EquipmentCode) Then m_EquipmentCode = Nothing
            ' A non-blank ErrorStatus passes this test unchanged and is written as held.
            If String.IsNullOrWhiteSpace(m_ErrorStatus) Then m_ErrorStatus = Nothing
            If String.IsNullOrWhiteSpace(m_FieldChange) Then m_FieldChange = Nothing
            If String.IsNullOrWhiteSpace(m_FuelUsed) Then m_FuelUsed = Nothing
            If String.IsNullOrWhiteSpace(m_HighwayLossDataInstituteCode) Then m_HighwayLossDataInstituteCode = Nothing
            If String.IsNullOrWhiteSpace(m_InsuranceIdentificationNumber) Then m_InsuranceIdentificationNumber = Nothing
            If String.IsNullOrWhiteSpace(m_LiabilitySymbol) Then m_LiabilitySymbol = Nothing
            If String.IsNullOrWhiteSpace(m_LiabilitySymbolFactor) Then m_LiabilitySymbolFactor = Nothing
            If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing
            If String.IsNullOrWhiteSpace(m_Manufacturer) Then m_Manufacturer = Nothing
            If String.IsNullOrWhiteSpace(m_MilesTable) Then m_MilesTable = Nothing
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
            If String.IsNullOrWhiteSpace(m_ModelInfo) Then m_ModelInfo = Nothing
            If String.IsNullOrWhiteSpace(m_ModelNum) Then m_ModelNum = Nothing
            If String.IsNullOrWhiteSpace(m_NcicMake) Then m_NcicMake = Nothing
            If String.IsNullOrWhiteSpace(m_NcLiabilitySymbolFactor) Then m_NcLiabilitySymbolFactor = Nothing
            If String.IsNullOrWhiteSpace(m_NcPipMedPaySymbolFactor) Then m_NcPipMedPaySymbolFactor = Nothing
            ' NetWeight "0" is not blank, so it is sent, while a CurbWeight of 0 would be omitted.
            If String.IsNullOrWhiteSpace(m_NetWeight) Then m_NetWeight = Nothing
            If String.IsNullOrWhiteSpace(m_NonIsoRatingSymbol) Then m_NonIsoRatingSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_NonIsoSymbol) Then m_NonIsoSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_NonVSRPerform) Then m_NonVSRPerform = Nothing
            If String.IsNullOrWhiteSpace(m_NonVSRSymbol) Then m_NonVSRSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_NonVSRSymbol2Digit) Then m_NonVSRSymbol2Digit = Nothing
            If String.IsNullOrWhiteSpace(m_OtherInfo) Then m_OtherInfo = Nothing
            If String.IsNullOrWhiteSpace(m_Perform) Then m_Perform = Nothing
            If String.IsNullOrWhiteSpace(m_PipMedPaySymbol) Then m_PipMedPaySymbol = Nothing
            If String.IsNullOrWhiteSpace(m_PipMedPaySymbolFactor) Then m_PipMedPaySymbolFactor = Nothing
            If String.IsNullOrWhiteSpace(m_Restraint) Then m_Restraint = Nothing
            If String.IsNullOrWhiteSpace(m_RestraintInfo) Then m_RestraintInfo = Nothing
            If String.IsNullOrWhiteSpace(m_SerialNum) Then m_SerialNum = Nothing
            If String.IsNullOrWhiteSpace(m_SeriesName) Then m_SeriesName = Nothing
            ' m_ShippingWeight may already be Nothing here on a new instance; IsNullOrWhiteSpace
            ' accepts Nothing, so no separate test is needed.
            If String.IsNullOrWhiteSpace(m_ShippingWeight) Then m_ShippingWeight = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfo) Then m_SpecialInfo = Nothing
            If String.IsNullOrWhiteSpace(m_StateException) Then m_StateException = Nothing
            If String.IsNullOrWhiteSpace(m_StyleCode) Then m_StyleCode = Nothing
            If String.IsNullOrWhiteSpace(m_Symbol) Then m_Symbol = Nothing
            If String.IsNullOrWhiteSpace(m_Symbol2Digit) Then m_Symbol2Digit = Nothing
            If String.IsNullOrWhiteSpace(m_SymbolChange) Then m_SymbolChange = Nothing
            If String.IsNullOrWhiteSpace(m_TopCode) Then m_TopCode = Nothing
            If String.IsNullOrWhiteSpace(m_TradeName) Then m_TradeName = Nothing
            If String.IsNullOrWhiteSpace(m_TransmissionInfo) Then m_TransmissionInfo = Nothing
            If String.IsNullOrWhiteSpace(m_TransmissionType) Then m_TransmissionType = Nothing
            If String.IsNullOrWhiteSpace(m_TrimCodeOfModel) Then m_TrimCodeOfModel = Nothing
            If String.IsNullOrWhiteSpace(m_TurboType) Then m_TurboType = Nothing
            If String.IsNullOrWhiteSpace(m_Type) Then m_Type = Nothing
            If String.IsNullOrWhiteSpace(m_UnadjustedInsuranceSymbol) Then m_UnadjustedInsuranceSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_VehicleSeriesRatingInsuranceSymbol) Then m_VehicleSeriesRatingInsuranceSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_VehicleType) Then m_VehicleType = Nothing
            ' A Vin of "  1A" is not blank, so it passes here with its leading spaces and is
            ' written as is.
            If String.IsNullOrWhiteSpace(m_Vin) Then m_Vin = Nothing
            If String.IsNullOrWhiteSpace(m_VinChange) Then m_VinChange = Nothing
            If String.IsNullOrWhiteSpace(m_VinPatternIndicator) Then m_VinPatternIndicator = Nothing
            If String.IsNullOrWhiteSpace(m_VisReturnCode) Then m_VisReturnCode = Nothing
            If String.IsNullOrWhiteSpace(m_WheelBase) Then m_WheelBase = Nothing
            If String.IsNullOrWhiteSpace(m_WheelPower) Then m_WheelPower = Nothing
            ' FactorySRP "0" is written, because only blank text is turned into Nothing. A
            ' BaseMSRP of 0 is omitted instead, so the two arrive differently for the same amount.
            If String.IsNullOrWhiteSpace(m_FactorySRP) Then m_FactorySRP = Nothing
            If String.IsNullOrWhiteSpace(m_FinanceValue) Then m_FinanceValue = Nothing
            If String.IsNullOrWhiteSpace(m_WholesaleValue) Then m_WholesaleValue = Nothing
            If String.IsNullOrWhiteSpace(m_RetailValue) Then m_RetailValue = Nothing
            If String.IsNullOrWhiteSpace(m_FinanceValueB) Then m_FinanceValueB = Nothing
            If String.IsNullOrWhiteSpace(m_WholesaleValueB) Then m_WholesaleValueB = Nothing
            If String.IsNullOrWhiteSpace(m_RetailValueB) Then m_RetailValueB = Nothing
            If String.IsNullOrWhiteSpace(m_SystemControlNumber) Then m_SystemControlNumber = Nothing
            ' The description fields follow the same rule as their code fields. Each is blanked
            ' only by its own test, regardless of the paired code field's value.
            If String.IsNullOrWhiteSpace(m_AntiLockBrakesDescription) Then m_AntiLockBrakesDescription = Nothing
            If String.IsNullOrWhiteSpace(m_AntiTheftDescription) Then m_AntiTheftDescription = Nothing
            If String.IsNullOrWhiteSpace(m_BodyType) Then m_BodyType = Nothing
            If String.IsNullOrWhiteSpace(m_ClassDescription) Then m_ClassDescription = Nothing
            If String.IsNullOrWhiteSpace(m_CylindersDescription) Then m_CylindersDescription = Nothing
            If String.IsNullOrWhiteSpace(m_DayRunningLightsDescription) Then m_DayRunningLightsDescription = Nothing
            If String.IsNullOrWhiteSpace(m_EngineTypeDescription) Then m_EngineTypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_NonVehicleSeriesRatingPerformanceDescription) Then m_NonVehicleSeriesRatingPerformanceDescription = Nothing
            If String.IsNullOrWhiteSpace(m_PerformanceDescription) Then m_PerformanceDescription = Nothing
            If String.IsNullOrWhiteSpace(m_RestraintDescription) Then m_RestraintDescription = Nothing
            If String.IsNullOrWhiteSpace(m_IsoCollisionSymbol) Then m_IsoCollisionSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_IsoCompSymbol) Then m_IsoCompSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_ISOLiabilityCircularNumber) Then m_ISOLiabilityCircularNumber = Nothing
            ' Height is blanked here, while Length and Width have no line in this list and are
            ' sent even when blank.
            If String.IsNullOrWhiteSpace(m_Height) Then m_Height = Nothing
            If String.IsNullOrWhiteSpace(m_ISOCircularNumber) Then m_ISOCircularNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ISOPayloadCapacity) Then m_ISOPayloadCapacity = Nothing
            If String.IsNullOrWhiteSpace(m_ISOTonnageInfo) Then m_ISOTonnageInfo = Nothing
            If String.IsNullOrWhiteSpace(m_ISOStabilityInfo) Then m_ISOStabilityInfo = Nothing
            If String.IsNullOrWhiteSpace(m_ISOPerformanceInfo) Then m_ISOPerformanceInfo = Nothing
            If String.IsNullOrWhiteSpace(m_ISOBodyStyle) Then m_ISOBodyStyle = Nothing
            If String.IsNullOrWhiteSpace(m_LPMPCircularIndicator) Then m_LPMPCircularIndicator = Nothing
            ' The four axle fields may be Nothing already on a new instance. IsNullOrWhiteSpace
            ' returns True for Nothing, so they simply remain Nothing.
            If String.IsNullOrWhiteSpace(m_RearAxleModel) Then m_RearAxleModel = Nothing
            If String.IsNullOrWhiteSpace(m_RearAxleManufacturer) Then m_RearAxleManufacturer = Nothing
            If String.IsNullOrWhiteSpace(m_FrontAxleModel) Then m_FrontAxleModel = Nothing
            If String.IsNullOrWhiteSpace(m_FrontAxleManufacturer) Then m_FrontAxleManufacturer = Nothing
            ' The two InsDateTime fields are handled through their own IsEmpty and SetToNothing
            ' members, not a Nothing test. These calls must stay paired with IsNothing and
            ' SetToEmpty in both OnSerializedMethod and OnDeserializedMethod. If either side is
            ' dropped, an empty date is either sent or comes back in a different state than it
            ' left.
            If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing()
            ' LPMPSymbolDistribution_Date follows the same IsEmpty to SetToNothing step as
            ' EffectiveDate, and is undone by the matching IsNothing to SetToEmpty lines later.
            If m_LPMPSymbolDistribution_Date.IsEmpty Then m_LPMPSymbolDistribution_Date.SetToNothing()
            ' The position of a line in this list carries no meaning, because each line touches
            ' only its own field. The RAPA symbols and m_TrimName being listed after the dates
            ' changes nothing; what matters is that all three lists name the same fields.
            If String.IsNullOrWhiteSpace(m_RAPAComprehensiveSymbol) Then m_RAPAComprehensiveSymbol = Nothing
            ' RAPAComprehensiveSymbol is tested before RAPACollisionSymbol here, while the fields
            ' are declared in the other order. Only membership of the list matters.
            If String.IsNullOrWhiteSpace(m_RAPACollisionSymbol) Then m_RAPACollisionSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_RAPAComprehensiveNonGlassSymbol) Then m_RAPAComprehensiveNonGlassSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_RAPABodilyInjurySymbol) Then m_RAPABodilyInjurySymbol = Nothing
            If String.IsNullOrWhiteSpace(m_RAPAPropertyDamageSymbol) Then m_RAPAPropertyDamageSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_RAPAMedPaySymbol) Then m_RAPAMedPaySymbol = Nothing
            If String.IsNullOrWhiteSpace(m_RAPAPIPSymbol) Then m_RAPAPIPSymbol = Nothing
            ' RAPACSLSymbol is the last RAPA line. Any RAPA symbol added later needs a line in
            ' this list and in both restore lists.
            If String.IsNullOrWhiteSpace(m_RAPACSLSymbol) Then m_RAPACSLSymbol = Nothing
            ' m_FuelType, m_Chassis, m_Length, m_Width, m_SpecialHandlingIndicator,
            ' m_InterimIndicator and m_NADAId are not handled in any of the three callbacks, and
            ' neither is m_Response. For these, an empty string is sent as an empty element rather
            ' than left out. When such a member is absent from a payload, it stays Nothing on the
            ' receiver, because initializers do not run on deserialization.
            If String.IsNullOrWhiteSpace(m_TrimName) Then m_TrimName = Nothing
        End Sub
        ''' <summary>
        ''' Runs after the payload has been written and undoes OnSerializingMethod on the sending
        ''' object. Every field that was set to Nothing gets String.Empty back, so a send does not
        ''' leave Nothing behind in the getters. The test here is only "Is Nothing". As a result, it
        ''' also converts the six string fields declared without an initializer (m_Cylinders,
        ''' m_ShippingWeight and the four axle fields). Those hold Nothing on a new instance and
        ''' String.Empty once the instance has been serialized, so their getters can return
        ''' different values before and after a send.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' The serializer finds this method by its OnSerialized attribute. That attribute
            ' requires a Sub taking a single StreamingContext, so the method can be renamed, but a
            ' changed parameter list makes the serializer reject the type.
            If m_DriveTrain Is Nothing Then m_DriveTrain = String.Empty
            If m_AntiLockBrakes Is Nothing Then m_AntiLockBrakes = String.Empty
            If m_AirConditioning Is Nothing Then m_AirConditioning = String.Empty
            If m_AntiTheft Is Nothing Then m_AntiTheft = String.Empty
            If m_BedCode Is Nothing Then m_BedCode = String.Empty
            If m_BodyInfo Is Nothing Then m_BodyInfo = String.Empty
            If m_BrakeCode Is Nothing Then m_BrakeCode = String.Empty
            If m_BypassCode Is Nothing Then m_BypassCode = String.Empty
            If m_CabDesignation Is Nothing Then m_CabDesignation = String.Empty
            ' Class gets "" back here after a blank or whitespace value was dropped, so the getter
            ' shows "" after the send.
            If m_Class Is Nothing Then m_Class = String.Empty
            ' On a new instance, m_Cylinders is Nothing even before OnSerializingMethod ran, so
            ' this line also gives it its first non-Nothing value.
            If m_Cylinders Is Nothing Then m_Cylinders = String.Empty
            If m_DayRunningLights Is Nothing Then m_DayRunningLights = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_EncodedData Is Nothing Then m_EncodedData = String.Empty
            If m_EngineInfo Is Nothing Then m_EngineInfo = String.Empty
            If m_EngineType Is Nothing Then m_EngineType = String.Empty
            If m_EquipmentCode Is Nothing Then m_EquipmentCode = String.Empty
            If m_ErrorStatus Is Nothing Then m_ErrorStatus = String.Empty
            If m_FieldChange Is Nothing Then m_FieldChange = String.Empty
            If m_FuelUsed Is Nothing Then m_FuelUsed = String.Empty
            If m_HighwayLossDataInstituteCode Is Nothing Then m_HighwayLossDataInstituteCode = String.Empty
            If m_InsuranceIdentificationNumber Is Nothing Then m_InsuranceIdentificationNumber = String.Empty
            If m_LiabilitySymbol Is Nothing Then m_LiabilitySymbol = String.Empty
            If m_LiabilitySymbolFactor Is Nothing Then m_LiabilitySymbolFactor = String.Empty
            ' The sender's Make of "  " was set to Nothing before writing and becomes "" here. Its
            ' original spaces are not restored.
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Manufacturer Is Nothing Then m_Manufacturer = String.Empty
            If m_MilesTable Is Nothing Then m_MilesTable = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_ModelInfo Is Nothing Then m_ModelInfo = String.Empty
            If m_ModelNum Is Nothing Then m_ModelNum = String.Empty
            If m_NcicMake Is Nothing Then m_NcicMake = String.Empty
            If m_NcLiabilitySymbolFactor Is Nothing Then m_NcLiabilitySymbolFactor = String.Empty
            If m_NcPipMedPaySymbolFactor Is Nothing Then m_NcPipMedPaySymbolFactor = String.Empty
            ' NetWeight restored to "" here matches what OnDeserializedMethod produces on the
            ' receiver, so both sides hold the same value.
            If m_NetWeight Is Nothing Then m_NetWeight = String.Empty
            If m_NonIsoRatingSymbol Is Nothing Then m_NonIsoRatingSymbol = String.Empty
            If m_NonIsoSymbol Is Nothing Then m_NonIsoSymbol = String.Empty
            If m_NonVSRPerform Is Nothing Then m_NonVSRPerform = String.Empty
            If m_NonVSRSymbol Is Nothing Then m_NonVSRSymbol = String.Empty
            If m_NonVSRSymbol2Digit Is Nothing Then m_NonVSRSymbol2Digit = String.Empty
            If m_OtherInfo Is Nothing Then m_OtherInfo = String.Empty
            If m_Perform Is Nothing Then m_Perform = String.Empty
            If m_PipMedPaySymbol Is Nothing Then m_PipMedPaySymbol = String.Empty
            If m_PipMedPaySymbolFactor Is Nothing Then m_PipMedPaySymbolFactor = String.Empty
            If m_Restraint Is Nothing Then m_Restraint = String.Empty
            If m_RestraintInfo Is Nothing Then m_RestraintInfo = String.Empty
            If m_SerialNum Is Nothing Then m_SerialNum = String.Empty
            If m_SeriesName Is Nothing Then m_SeriesName = String.Empty
            ' Like m_Cylinders, ShippingWeight gets its first non-Nothing value here on an
            ' instance that never had it set.
            If m_ShippingWeight Is Nothing Then m_ShippingWeight = String.Empty
            If m_SpecialInfo Is Nothing Then m_SpecialInfo = String.Empty
            If m_StateException Is Nothing Then m_StateException = String.Empty
            If m_StyleCode Is Nothing Then m_StyleCode = String.Empty
            If m_Symbol Is Nothing Then m_Symbol = String.Empty
            If m_Symbol2Digit Is Nothing Then m_Symbol2Digit = String.Empty
            If m_SymbolChange Is Nothing Then m_SymbolChange = String.Empty
            If m_TopCode Is Nothing Then m_TopCode = String.Empty
            If m_TradeName Is Nothing Then m_TradeName = String.Empty
            If m_TransmissionInfo Is Nothing Then m_TransmissionInfo = String.Empty
            If m_TransmissionType Is Nothing Then m_TransmissionType = String.Empty
            If m_TrimCodeOfModel Is Nothing Then m_TrimCodeOfModel = String.Empty
            If m_TurboType Is Nothing Then m_TurboType = String.Empty
            If m_Type Is Nothing Then m_Type = String.Empty
            If m_UnadjustedInsuranceSymbol Is Nothing Then m_UnadjustedInsuranceSymbol = String.Empty
            If m_VehicleSeriesRatingInsuranceSymbol Is Nothing Then m_VehicleSeriesRatingInsuranceSymbol = String.Empty
            If m_VehicleType Is Nothing Then m_VehicleType = String.Empty
            If m_Vin Is Nothing Then m_Vin = String.Empty
            If m_VinChange Is Nothing Then m_VinChange = String.Empty
            If m_VinPatternIndicator Is Nothing Then m_VinPatternIndicator = String.Empty
            If m_VisReturnCode Is Nothing Then m_VisReturnCode = String.Empty
            If m_WheelBase Is Nothing Then m_WheelBase = String.Empty
            If m_WheelPower Is Nothing Then m_WheelPower = String.Empty
            ' The value fields are restored as "", not as "0". A caller that parses them must
            ' still handle empty text.
            If m_FactorySRP Is Nothing Then m_FactorySRP = String.Empty
            If m_FinanceValue Is Nothing Then m_FinanceValue = String.Empty
            If m_WholesaleValue Is Nothing Then m_WholesaleValue = String.Empty
            If m_RetailValue Is Nothing Then m_RetailValue = String.Empty
            If m_FinanceValueB Is Nothing Then m_FinanceValueB = String.Empty
            If m_WholesaleValueB Is Nothing Then m_WholesaleValueB = String.Empty
            If m_RetailValueB Is Nothing Then m_RetailValueB = String.Empty
            If m_SystemControlNumber Is Nothing Then m_SystemControlNumber = String.Empty
            If m_AntiLockBrakesDescription Is Nothing Then m_AntiLockBrakesDescription = String.Empty
            If m_AntiTheftDescription Is Nothing Then m_AntiTheftDescription = String.Empty
            If m_BodyType Is Nothing Then m_BodyType = String.Empty
            If m_ClassDescription Is Nothing Then m_ClassDescription = String.Empty
            If m_CylindersDescription Is Nothing Then m_CylindersDescription = String.Empty
            If m_DayRunningLightsDescription Is Nothing Then m_DayRunningLightsDescription = String.Empty
            If m_EngineTypeDescription Is Nothing Then m_EngineTypeDescription = String.Empty
            If m_NonVehicleSeriesRatingPerformanceDescription Is Nothing Then m_NonVehicleSeriesRatingPerformanceDescription = String.Empty
            If m_PerformanceDescription Is Nothing Then m_PerformanceDescription = String.Empty
            If m_RestraintDescription Is Nothing Then m_RestraintDescription = String.Empty
            If m_IsoCollisionSymbol Is Nothing Then m_IsoCollisionSymbol = String.Empty
            If m_IsoCompSymbol Is Nothing Then m_IsoCompSymbol = String.Empty
            If m_ISOLiabilityCircularNumber Is Nothing Then m_ISOLiabilityCircularNumber = String.Empty
            ' Height is restored here. Length and Width have no counterpart line, which matches
            ' their absence from OnSerializingMethod.
            If m_Height Is Nothing Then m_Height = String.Empty
            If m_ISOCircularNumber Is Nothing Then m_ISOCircularNumber = String.Empty
            If m_ISOPayloadCapacity Is Nothing Then m_ISOPayloadCapacity = String.Empty
            If m_ISOTonnageInfo Is Nothing Then m_ISOTonnageInfo = String.Empty
            If m_ISOStabilityInfo Is Nothing Then m_ISOStabilityInfo = String.Empty
            If m_ISOPerformanceInfo Is Nothing Then m_ISOPerformanceInfo = String.Empty
            If m_ISOBodyStyle Is Nothing Then m_ISOBodyStyle = String.Empty
            If m_LPMPCircularIndicator Is Nothing Then m_LPMPCircularIndicator = String.Empty
            ' The axle fields never had an initializer. After this line they are String.Empty even
            ' if the caller never assigned them.
            If m_RearAxleModel Is Nothing Then m_RearAxleModel = String.Empty
            ' After this line, RearAxleManufacturer is "" even on an instance where it was never
            ' assigned.
            If m_RearAxleManufacturer Is Nothing Then m_RearAxleManufacturer = String.Empty
            If m_FrontAxleModel Is Nothing Then m_FrontAxleModel = String.Empty
            If m_FrontAxleManufacturer Is Nothing Then m_FrontAxleManufacturer = String.Empty
            ' Counterpart of the IsEmpty/SetToNothing step in OnSerializingMethod. It returns each
            ' date to its empty state on the sender after the payload has been written.
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            ' LPMPSymbolDistribution_Date returns to its empty state on the sender, matching the
            ' state the receiver produces.
            If m_LPMPSymbolDistribution_Date.IsNothing Then m_LPMPSymbolDistribution_Date.SetToEmpty()
            ' The RAPA restores mirror the RAPA blanking lines. A RAPA symbol missing here would
            ' stay Nothing on the sender after each send.
            If m_RAPAComprehensiveSymbol Is Nothing Then m_RAPAComprehensiveSymbol = String.Empty
            If m_RAPACollisionSymbol Is Nothing Then m_RAPACollisionSymbol = String.Empty
            If m_RAPAComprehensiveNonGlassSymbol Is Nothing Then m_RAPAComprehensiveNonGlassSymbol = String.Empty
            If m_RAPABodilyInjurySymbol Is Nothing Then m_RAPABodilyInjurySymbol = String.Empty
            If m_RAPAPropertyDamageSymbol Is Nothing Then m_RAPAPropertyDamageSymbol = String.Empty
            If m_RAPAMedPaySymbol Is Nothing Then m_RAPAMedPaySymbol = String.Empty
            If m_RAPAPIPSymbol Is Nothing Then m_RAPAPIPSymbol = String.Empty
            If m_RAPACSLSymbol Is Nothing Then m_RAPACSLSymbol = String.Empty
            ' TrimName is the last restore. FuelType, Chassis, Length, Width, the two indicators
            ' and NADAId are not restored, because they were never blanked.
            If m_TrimName Is Nothing Then m_TrimName = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after every member has been read. DataContractSerializer builds the object without
        ''' running constructors or field initializers, so the "= String.Empty" on the field
        ''' declarations has no effect on a received object. Every string member missing from the
        ''' payload arrives as Nothing. That includes every blank string the sender dropped in
        ''' OnSerializingMethod. This method puts String.Empty back so received getters return ""
        ''' rather than Nothing. Worked through: the sender's Make of "" or "   " is omitted from
        ''' the payload, arrives as Nothing, and leaves this method as String.Empty.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' These tests mirror OnSerializedMethod line for line, because every string blanked by
            ' the sender arrives here as Nothing.
            If m_DriveTrain Is Nothing Then m_DriveTrain = String.Empty
            ' Runs once every member has been read, so field values here already reflect the
            ' payload, and the order of these lines does not affect the result.
            If m_AntiLockBrakes Is Nothing Then m_AntiLockBrakes = String.Empty
            If m_AirConditioning Is Nothing Then m_AirConditioning = String.Empty
            If m_AntiTheft Is Nothing Then m_AntiTheft = String.Empty
            If m_BedCode Is Nothing Then m_BedCode = String.Empty
            If m_BodyInfo Is Nothing Then m_BodyInfo = String.Empty
            If m_BrakeCode Is Nothing Then m_BrakeCode = String.Empty
            If m_BypassCode Is Nothing Then m_BypassCode = String.Empty
            If m_CabDesignation Is Nothing Then m_CabDesignation = String.Empty
            If m_Class Is Nothing Then m_Class = String.Empty
            ' A received Cylinders is either the text the sender had or "". It is never Nothing
            ' after this line, even though a new local instance starts with Nothing.
            If m_Cylinders Is Nothing Then m_Cylinders = String.Empty
            If m_DayRunningLights Is Nothing Then m_DayRunningLights = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_EncodedData Is Nothing Then m_EncodedData = String.Empty
            If m_EngineInfo Is Nothing Then m_EngineInfo = String.Empty
            If m_EngineType Is Nothing Then m_EngineType = String.Empty
            If m_EquipmentCode Is Nothing Then m_EquipmentCode = String.Empty
            If m_ErrorStatus Is Nothing Then m_ErrorStatus = String.Empty
            If m_FieldChange Is Nothing Then m_FieldChange = String.Empty
            If m_FuelUsed Is Nothing Then m_FuelUsed = String.Empty
            If m_HighwayLossDataInstituteCode Is Nothing Then m_HighwayLossDataInstituteCode = String.Empty
            If m_InsuranceIdentificationNumber Is Nothing Then m_InsuranceIdentificationNumber = String.Empty
            If m_LiabilitySymbol Is Nothing Then m_LiabilitySymbol = String.Empty
            If m_LiabilitySymbolFactor Is Nothing Then m_LiabilitySymbolFactor = String.Empty
            ' A Make the sender held as "" or "   " was omitted and is Nothing at this point; it
            ' leaves as "".
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Manufacturer Is Nothing Then m_Manufacturer = String.Empty
            If m_MilesTable Is Nothing Then m_MilesTable = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_ModelInfo Is Nothing Then m_ModelInfo = String.Empty
            If m_ModelNum Is Nothing Then m_ModelNum = String.Empty
            If m_NcicMake Is Nothing Then m_NcicMake = String.Empty
            If m_NcLiabilitySymbolFactor Is Nothing Then m_NcLiabilitySymbolFactor = String.Empty
            If m_NcPipMedPaySymbolFactor Is Nothing Then m_NcPipMedPaySymbolFactor = String.Empty
            If m_NetWeight Is Nothing Then m_NetWeight = String.Empty
            If m_NonIsoRatingSymbol Is Nothing Then m_NonIsoRatingSymbol = String.Empty
            If m_NonIsoSymbol Is Nothing Then m_NonIsoSymbol = String.Empty
            If m_NonVSRPerform Is Nothing Then m_NonVSRPerform = String.Empty
            If m_NonVSRSymbol Is Nothing Then m_NonVSRSymbol = String.Empty
            If m_NonVSRSymbol2Digit Is Nothing Then m_NonVSRSymbol2Digit = String.Empty
            If m_OtherInfo Is Nothing Then m_OtherInfo = String.Empty
            If m_Perform Is Nothing Then m_Perform = String.Empty
            If m_PipMedPaySymbol Is Nothing Then m_PipMedPaySymbol = String.Empty
            If m_PipMedPaySymbolFactor Is Nothing Then m_PipMedPaySymbolFactor = String.Empty
            If m_Restraint Is Nothing Then m_Restraint = String.Empty
            If m_RestraintInfo Is Nothing Then m_RestraintInfo = String.Empty
            If m_SerialNum Is Nothing Then m_SerialNum = String.Empty
            If m_SeriesName Is Nothing Then m_SeriesName = String.Empty
            ' ShippingWeight, whether absent or blank at the sender, reads "" here.
            If m_ShippingWeight Is Nothing Then m_ShippingWeight = String.Empty
            If m_SpecialInfo Is Nothing Then m_SpecialInfo = String.Empty
            If m_StateException Is Nothing Then m_StateException = String.Empty
            If m_StyleCode Is Nothing Then m_StyleCode = String.Empty
            If m_Symbol Is Nothing Then m_Symbol = String.Empty
            If m_Symbol2Digit Is Nothing Then m_Symbol2Digit = String.Empty
            If m_SymbolChange Is Nothing Then m_SymbolChange = String.Empty
            If m_TopCode Is Nothing Then m_TopCode = String.Empty
            If m_TradeName Is Nothing Then m_TradeName = String.Empty
            If m_TransmissionInfo Is Nothing Then m_TransmissionInfo = String.Empty
            If m_TransmissionType Is Nothing Then m_TransmissionType = String.Empty
            If m_TrimCodeOfModel Is Nothing Then m_TrimCodeOfModel = String.Empty
            If m_TurboType Is Nothing Then m_TurboType = String.Empty
            If m_Type Is Nothing Then m_Type = String.Empty
            If m_UnadjustedInsuranceSymbol Is Nothing Then m_UnadjustedInsuranceSymbol = String.Empty
            If m_VehicleSeriesRatingInsuranceSymbol Is Nothing Then m_VehicleSeriesRatingInsuranceSymbol = String.Empty
            If m_VehicleType Is Nothing Then m_VehicleType = String.Empty
            If m_Vin Is Nothing Then m_Vin = String.Empty
            If m_VinChange Is Nothing Then m_VinChange = String.Empty
            If m_VinPatternIndicator Is Nothing Then m_VinPatternIndicator = String.Empty
            If m_VisReturnCode Is Nothing Then m_VisReturnCode = String.Empty
            If m_WheelBase Is Nothing Then m_WheelBase = String.Empty
            If m_WheelPower Is Nothing Then m_WheelPower = String.Empty
            If m_FactorySRP Is Nothing Then m_FactorySRP = String.Empty
            If m_FinanceValue Is Nothing Then m_FinanceValue = String.Empty
            If m_WholesaleValue Is Nothing Then m_WholesaleValue = String.Empty
            If m_RetailValue Is Nothing Then m_RetailValue = String.Empty
            If m_FinanceValueB Is Nothing Then m_FinanceValueB = String.Empty
            If m_WholesaleValueB Is Nothing Then m_WholesaleValueB = String.Empty
            If m_RetailValueB Is Nothing Then m_RetailValueB = String.Empty
            If m_SystemControlNumber Is Nothing Then m_SystemControlNumber = String.Empty
            If m_AntiLockBrakesDescription Is Nothing Then m_AntiLockBrakesDescription = String.Empty
            If m_AntiTheftDescription Is Nothing Then m_AntiTheftDescription = String.Empty
            If m_BodyType Is Nothing Then m_BodyType = String.Empty
            If m_ClassDescription Is Nothing Then m_ClassDescription = String.Empty
            If m_CylindersDescription Is Nothing Then m_CylindersDescription = String.Empty
            If m_DayRunningLightsDescription Is Nothing Then m_DayRunningLightsDescription = String.Empty
            If m_EngineTypeDescription Is Nothing Then m_EngineTypeDescription = String.Empty
            If m_NonVehicleSeriesRatingPerformanceDescription Is Nothing Then m_NonVehicleSeriesRatingPerformanceDescription = String.Empty
            If m_PerformanceDescription Is Nothing Then m_PerformanceDescription = String.Empty
            If m_RestraintDescription Is Nothing Then m_RestraintDescription = String.Empty
            If m_IsoCollisionSymbol Is Nothing Then m_IsoCollisionSymbol = String.Empty
            If m_IsoCompSymbol Is Nothing Then m_IsoCompSymbol = String.Empty
            If m_ISOLiabilityCircularNumber Is Nothing Then m_ISOLiabilityCircularNumber = String.Empty
            ' Height is restored on receipt, while Length and Width are not and can remain
            ' Nothing.
            If m_Height Is Nothing Then m_Height = String.Empty
            If m_ISOCircularNumber Is Nothing Then m_ISOCircularNumber = String.Empty
            If m_ISOPayloadCapacity Is Nothing Then m_ISOPayloadCapacity = String.Empty
            If m_ISOTonnageInfo Is Nothing Then m_ISOTonnageInfo = String.Empty
            If m_ISOStabilityInfo Is Nothing Then m_ISOStabilityInfo = String.Empty
            If m_ISOPerformanceInfo Is Nothing Then m_ISOPerformanceInfo = String.Empty
            If m_ISOBodyStyle Is Nothing Then m_ISOBodyStyle = String.Empty
            If m_LPMPCircularIndicator Is Nothing Then m_LPMPCircularIndicator = String.Empty
            ' The axle fields on a received object are "" when absent, which differs from a new
            ' local instance, where they are Nothing.
            If m_RearAxleModel Is Nothing Then m_RearAxleModel = String.Empty
            If m_RearAxleManufacturer Is Nothing Then m_RearAxleManufacturer = String.Empty
            If m_FrontAxleModel Is Nothing Then m_FrontAxleModel = String.Empty
            If m_FrontAxleManufacturer Is Nothing Then m_FrontAxleManufacturer = String.Empty
            ' Same as the string handling above: a date that was left out by the sender, or never
            ' set, is brought back to its empty state here. Receivers can then test IsEmpty rather
            ' than deal with the state SetToNothing produces.
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            ' A received LPMPSymbolDistribution_Date that was omitted is brought to its empty
            ' state, the same as EffectiveDate.
            If m_LPMPSymbolDistribution_Date.IsNothing Then m_LPMPSymbolDistribution_Date.SetToEmpty()
            ' An omitted RAPA symbol is restored to "" here, so every RAPA getter on a received
            ' object returns text.
            If m_RAPAComprehensiveSymbol Is Nothing Then m_RAPAComprehensiveSymbol = String.Empty
            If m_RAPACollisionSymbol Is Nothing Then m_RAPACollisionSymbol = String.Empty
            If m_RAPAComprehensiveNonGlassSymbol Is Nothing Then m_RAPAComprehensiveNonGlassSymbol = String.Empty
            If m_RAPABodilyInjurySymbol Is Nothing Then m_RAPABodilyInjurySymbol = String.Empty
            If m_RAPAPropertyDamageSymbol Is Nothing Then m_RAPAPropertyDamageSymbol = String.Empty
            If m_RAPAMedPaySymbol Is Nothing Then m_RAPAMedPaySymbol = String.Empty
            If m_RAPAPIPSymbol Is Nothing Then m_RAPAPIPSymbol = String.Empty
            If m_RAPACSLSymbol Is Nothing Then m_RAPACSLSymbol = String.Empty
            ' After this last line, every string in the callback lists is non-Nothing. FuelType,
            ' Chassis, Length, Width, SpecialHandlingIndicator, InterimIndicator and NADAId can
            ' still be Nothing.
            If m_TrimName Is Nothing Then m_TrimName = String.Empty
        End Sub

    End Class

End Namespace
