Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.VehicleInfoLookup

	''' <summary>
	''' This holds one row of the ModelISO table read through Connection_Company, and it is also
	''' sent as a data contract. Text fields hold String.Empty rather than Nothing at all times,
	''' except while the object is being serialized. The callbacks at the end of the class maintain
	''' that rule.
	''' </summary>
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataLoader("Connection_Company", "ModelISO")>
	<DataTable("Connection_Company", "ModelISO", "modeliso_id",
	New String() {"vin", "serial_num", "effective_date"})>
	Public Class ModelISOLookup
		Inherits InsTableObject

#Region " Fields "

		''' <summary>
		''' Each DataMember Name is part of the wire contract. Fields and properties can be renamed
		''' freely, but changing a Name breaks clients that use the old one. With
		''' EmitDefaultValue:=False, an Int32 of 0, a Boolean of False and a Decimal of 0 are left
		''' out of the output. They come back as those same defaults when deserialized.
		''' </summary>
		<DataField("modeliso_id")>
		<DataMember(Name:="ModelISOId", EmitDefaultValue:=False)>
		Protected m_ModelISOId As Int32

		''' <summary>
		''' The vin column is one of the three names listed in this class's DataTable attribute,
		''' beside serial_num and effective_date, so renaming the column means changing both places.
		''' ConvertFromGeneric writes it back from the generic Vin through the setter.
		''' </summary>
		<DataField("vin")>
		<DataMember(Name:="Vin", EmitDefaultValue:=False)>
		Protected m_Vin As String = String.Empty

		''' <summary>
		''' serial_num is the second of the three columns named in the DataTable attribute. It is
		''' copied unchanged in both conversion directions under the same name, SerialNum.
		''' </summary>
		<DataField("serial_num")>
		<DataMember(Name:="SerialNum", EmitDefaultValue:=False)>
		Protected m_SerialNum As String = String.Empty

		''' <summary>
		''' This holds the code read from isodayrunninglights, while DayRunningLightsDescription
		''' further down holds the text from the dayrunninglights column. ConvertToGeneric sends
		''' both, but ConvertFromGeneric brings only this code back.
		''' </summary>
		<DataField("isodayrunninglights")>
		<DataMember(Name:="DayRunningLights", EmitDefaultValue:=False)>
		Protected m_DayRunningLights As String = String.Empty

		''' <summary>
		''' This DataField passes True as a second argument. So do Symbol, Make, the four
		''' Iso...Symbol fields and the ...Description fields, and nothing in this class reads that
		''' flag, so keep it as it is when a mapping is edited.
		''' </summary>
		<DataField("isosymbol_2digit", True)>
		<DataMember(Name:="SymbolTwoDigit", EmitDefaultValue:=False)>
		Protected m_SymbolTwoDigit As String = String.Empty

		''' <summary>
		''' The numeric id from isobodytype_id travels next to the BodyType text from the bodytype
		''' column. Both reach the generic result, but only the id is copied back by
		''' ConvertFromGeneric, so BodyType keeps its old text after a round trip.
		''' </summary>
		<DataField("isobodytype_id")>
		<DataMember(Name:="BodyTypeId", EmitDefaultValue:=False)>
		Protected m_BodyTypeId As Int32

		''' <summary>
		''' On the generic type this becomes NonVSRSymbol, and its two-digit partner becomes
		''' NonVSRSymbol2Digit. Both conversion methods apply the rename, in opposite directions.
		''' </summary>
		<DataField("isononvsrsymbol")>
		<DataMember(Name:="NonVehicleSeriesRatingSymbol", EmitDefaultValue:=False)>
		Protected m_NonVehicleSeriesRatingSymbol As String = String.Empty

		''' <summary>
		''' Copied under the same name in both directions. As an Int32 it has no empty or Nothing
		''' state, so the serialization callbacks leave it alone.
		''' </summary>
		<DataField("physicaldamagegroup_id")>
		<DataMember(Name:="PhysicalDamageGroupId", EmitDefaultValue:=False)>
		Protected m_PhysicalDamageGroupId As Int32

		''' <summary>
		''' The only Boolean in the class. The serialization callbacks touch only the strings and
		''' the two dates, so this flag is written as its plain value, subject to the default-value
		''' rule.
		''' </summary>
		<DataField("extrahazard")>
		<DataMember(Name:="ExtraHazard", EmitDefaultValue:=False)>
		Protected m_ExtraHazard As Boolean

		''' <summary>
		''' From isofieldchange, copied unchanged both ways as FieldChange.
		''' </summary>
		<DataField("isofieldchange")>
		<DataMember(Name:="FieldChange", EmitDefaultValue:=False)>
		Protected m_FieldChange As String = String.Empty

		''' <summary>
		''' The column is named dscr, while the property, the DataMember Name and the generic member
		''' all use Description.
		''' </summary>
		<DataField("dscr")>
		<DataMember(Name:="Description", EmitDefaultValue:=False)>
		Protected m_Description As String = String.Empty

		''' <summary>
		''' effective_date is the third column named in the DataTable attribute. While the object is
		''' being written, this field is switched to its nothing state if IsEmpty is true, and it is
		''' switched back afterwards.
		''' </summary>
		<DataField("effective_date")>
		<DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
		Protected m_EffectiveDate As InsDateTime

		''' <summary>
		''' EngineSize is kept as text here but is a Decimal on the generic side, converted with Val
		''' on the way out.
		''' </summary>
		<DataField("isoenginesize")>
		<DataMember(Name:="EngineSize", EmitDefaultValue:=False)>
		Protected m_EngineSize As String = String.Empty

		''' <summary>
		''' Read from iso4wd. On the way back, ConvertFromGeneric fills this from DriveTrain, so
		''' whatever text the generic side holds there is stored here without any check.
		''' </summary>
		<DataField("iso4wd")>
		<DataMember(Name:="FourWheelDrive", EmitDefaultValue:=False)>
		Protected m_FourWheelDrive As String = String.Empty

		''' <summary>
		''' The engine type code. EngineTypeDescription holds the matching text from the enginetype
		''' column, and ConvertFromGeneric restores only this code.
		''' </summary>
		<DataField("isoenginetype")>
		<DataMember(Name:="EngineType", EmitDefaultValue:=False)>
		Protected m_EngineType As String = String.Empty

		''' <summary>
		''' From isosymbolchange, copied as SymbolChange in both directions.
		''' </summary>
		<DataField("isosymbolchange")>
		<DataMember(Name:="SymbolChange", EmitDefaultValue:=False)>
		Protected m_SymbolChange As String = String.Empty

		''' <summary>
		''' Year is kept as text here but is an integer on the generic side. See ConvertToGeneric
		''' and ConvertFromGeneric for how text that is not a whole number is handled.
		''' </summary>
		<DataField("year")>
		<DataMember(Name:="Year", EmitDefaultValue:=False)>
		Protected m_Year As String = String.Empty

		''' <summary>
		''' Free text from isobodyinfo, copied unchanged both ways.
		''' </summary>
		<DataField("isobodyinfo")>
		<DataMember(Name:="BodyInfo", EmitDefaultValue:=False)>
		Protected m_BodyInfo As String = String.Empty

		<DataField("model")>
		<DataMember(Name:="Model", EmitDefaultValue:=False)>
		Protected m_Model As String = String.Empty

		''' <summary>
		''' The generic type spells this member NcicMake. The two conversion methods map one name to
		''' the other.
		''' </summary>
		<DataField("ncicmake")>
		<DataMember(Name:="NCICMake", EmitDefaultValue:=False)>
		Protected m_NCICMake As String = String.Empty

		''' <summary>
		''' Kept as text and never parsed in this class, unlike Year and EngineSize.
		''' CylindersDescription holds the separate text from cylindersdescription.
		''' </summary>
		<DataField("cylinders")>
		<DataMember(Name:="Cylinders", EmitDefaultValue:=False)>
		Protected m_Cylinders As String = String.Empty

		''' <summary>
		''' ConvertToGeneric sends this field, but ConvertFromGeneric never reads it back, so a
		''' change made on the generic side does not return here.
		''' </summary>
		<DataField("isomodelinfo")>
		<DataMember(Name:="ModelInfo", EmitDefaultValue:=False)>
		Protected m_ModelInfo As String = String.Empty

		''' <summary>
		''' The restraint code from isorestraint. RestraintInfo and RestraintDescription come from
		''' two other columns and are separate values.
		''' </summary>
		<DataField("isorestraint")>
		<DataMember(Name:="Restraint", EmitDefaultValue:=False)>
		Protected m_Restraint As String = String.Empty

		<DataField("isorestraintinfo")>
		<DataMember(Name:="RestraintInfo", EmitDefaultValue:=False)>
		Protected m_RestraintInfo As String = String.Empty

		''' <summary>
		''' Perform maps to Perform on the generic type, while NonVehicleSeriesRatingPerform maps to
		''' NonVSRPerform.
		''' </summary>
		<DataField("isoperform")>
		<DataMember(Name:="Perform", EmitDefaultValue:=False)>
		Protected m_Perform As String = String.Empty

		''' <summary>
		''' From isostateexception, copied both ways under the same name.
		''' </summary>
		<DataField("isostateexception")>
		<DataMember(Name:="StateException", EmitDefaultValue:=False)>
		Protected m_StateException As String = String.Empty

		''' <summary>
		''' Another field whose DataField carries True as its second argument. It is copied
		''' unchanged in both directions.
		''' </summary>
		<DataField("isosymbol", True)>
		<DataMember(Name:="Symbol", EmitDefaultValue:=False)>
		Protected m_Symbol As String = String.Empty

		<DataField("isospecialinfo")>
		<DataMember(Name:="SpecialInfo", EmitDefaultValue:=False)>
		Protected m_SpecialInfo As String = String.Empty

		''' <summary>
		''' Int32 id copied both ways under the same name.
		''' </summary>
		<DataField("liabilitysurchargegroup_id")>
		<DataMember(Name:="LiabilitySurchargeGroupId", EmitDefaultValue:=False)>
		Protected m_LiabilitySurchargeGroupId As Int32

		''' <summary>
		''' Becomes NonVSRSymbol2Digit on the generic type.
		''' </summary>
		<DataField("isononvsrsymbol_2digit")>
		<DataMember(Name:="NonVehicleSeriesRatingSymbolTwoDigit", EmitDefaultValue:=False)>
		Protected m_NonVehicleSeriesRatingSymbolTwoDigit As String = String.Empty

		''' <summary>
		''' The code from isoclass, reached through the bracketed [Class] property. ClassDescription
		''' holds the separate text from the class column.
		''' </summary>
		<DataField("isoclass")>
		<DataMember(Name:="Class", EmitDefaultValue:=False)>
		Protected m_Class As String = String.Empty

		''' <summary>
		''' Kept as text and copied both ways without parsing.
		''' </summary>
		<DataField("isowheelbase")>
		<DataMember(Name:="WheelBase", EmitDefaultValue:=False)>
		Protected m_WheelBase As String = String.Empty

		''' <summary>
		''' Numeric id from isomake_id, sent beside the Make text. ConvertFromGeneric copies both of
		''' them back.
		''' </summary>
		<DataField("isomake_id")>
		<DataMember(Name:="MakeId", EmitDefaultValue:=False)>
		Protected m_MakeId As Int32

		''' <summary>
		''' NonIsoSymbol and NonIsoRatingSymbol below keep their names on the generic type and are
		''' copied both ways.
		''' </summary>
		<DataField("non_iso_symbol")>
		<DataMember(Name:="NonIsoSymbol", EmitDefaultValue:=False)>
		Protected m_NonIsoSymbol As String = String.Empty

		<DataField("non_iso_rating_symbol")>
		<DataMember(Name:="NonIsoRatingSymbol", EmitDefaultValue:=False)>
		Protected m_NonIsoRatingSymbol As String = String.Empty

		''' <summary>
		''' The column is hldi. The longer name is used alike by the property, the DataMember and
		''' the generic member.
		''' </summary>
		<DataField("hldi")>
		<DataMember(Name:="HighwayLossDataInstituteCode", EmitDefaultValue:=False)>
		Protected m_HighwayLossDataInstituteCode As String = String.Empty

		''' <summary>
		''' From vinchange, copied both ways as VinChange.
		''' </summary>
		<DataField("vinchange")>
		<DataMember(Name:="VinChange", EmitDefaultValue:=False)>
		Protected m_VinChange As String = String.Empty

		''' <summary>
		''' TransmissionInfo, OtherInfo and EngineInfo are text copied both ways under unchanged
		''' names.
		''' </summary>
		<DataField("isotransmissioninfo")>
		<DataMember(Name:="TransmissionInfo", EmitDefaultValue:=False)>
		Protected m_TransmissionInfo As String = String.Empty

		<DataField("isootherinfo")>
		<DataMember(Name:="OtherInfo", EmitDefaultValue:=False)>
		Protected m_OtherInfo As String = String.Empty

		''' <summary>
		''' The anti-theft code from isoantitheft. AntiTheftDescription comes from the antitheft
		''' column, and ConvertFromGeneric restores only this code.
		''' </summary>
		<DataField("isoantitheft")>
		<DataMember(Name:="AntiTheft", EmitDefaultValue:=False)>
		Protected m_AntiTheft As String = String.Empty

		<DataField("isoengineinfo")>
		<DataMember(Name:="EngineInfo", EmitDefaultValue:=False)>
		Protected m_EngineInfo As String = String.Empty

		''' <summary>
		''' Becomes NonVSRPerform on the generic type. The
		''' NonVehicleSeriesRatingPerformanceDescription field further down comes from a separate
		''' column and is sent one way only.
		''' </summary>
		<DataField("isononvsrperform")>
		<DataMember(Name:="NonVehicleSeriesRatingPerform", EmitDefaultValue:=False)>
		Protected m_NonVehicleSeriesRatingPerform As String = String.Empty

		''' <summary>
		''' Read from isoabs, while AntiLockBrakesDescription comes from the antilockbrakes column.
		''' Only this code comes back from the generic type.
		''' </summary>
		<DataField("isoabs")>
		<DataMember(Name:="AntiLockBrakes", EmitDefaultValue:=False)>
		Protected m_AntiLockBrakes As String = String.Empty

		''' <summary>
		''' Make text from the make column, with True as the second DataField argument. MakeId
		''' carries the numeric id separately, and both go out and come back.
		''' </summary>
		<DataField("make", True)>
		<DataMember(Name:="Make", EmitDefaultValue:=False)>
		Protected m_Make As String = String.Empty

		''' <summary>
		''' IIN has no DataField, so it is never filled from the table. It is set only through its
		''' property and by ConvertFromGeneric, and ConvertToGeneric passes it on as
		''' InsuranceIdentificationNumber.
		''' </summary>
		<DataMember(Name:="IIN", EmitDefaultValue:=False)>
		Protected m_IIN As String = String.Empty

		''' <summary>
		''' Year2Digit has no DataField, and neither conversion method reads or writes it. It holds
		''' a value only when set through its property or received in serialized data.
		''' </summary>
		<DataMember(Name:="Year2Digit", EmitDefaultValue:=False)>
		Protected m_Year2Digit As String = String.Empty

		''' <summary>
		''' The four symbol factors below are filled from the table and serialized, but neither
		''' conversion method touches them. They never reach a VehicleInfoLookupResults, and they
		''' keep their own values when a result is converted back into this object.
		''' </summary>
		<DataField("isoliabilitysymbolfactor")>
		<DataMember(Name:="IsoLiabilitySymbolFactor", EmitDefaultValue:=False)>
		Protected m_IsoLiabilitySymbolFactor As Decimal

		''' <summary>
		''' Not copied by either conversion method, like the other three factors.
		''' </summary>
		<DataField("isoncliabilitysymbolfactor")>
		<DataMember(Name:="IsoNCLiabilitySymbolFactor", EmitDefaultValue:=False)>
		Protected m_IsoNCLiabilitySymbolFactor As Decimal

		<DataField("isopipmedpaysymbolfactor")>
		<DataMember(Name:="IsoPipMedpaySymbolFactor", EmitDefaultValue:=False)>
		Protected m_IsoPipMedpaySymbolFactor As Decimal

		<DataField("isoncpipmedpaysymbolfactor")>
		<DataMember(Name:="IsoNCPipMedpaySymbolFactor", EmitDefaultValue:=False)>
		Protected m_IsoNCPipMedpaySymbolFactor As Decimal

		''' <summary>
		''' The generic type calls this LiabilitySymbol, without the Iso prefix, and
		''' ConvertFromGeneric reads it back from that name.
		''' </summary>
		<DataField("isoliabilitysymbol", True)>
		<DataMember(Name:="IsoLiabilitySymbol", EmitDefaultValue:=False)>
		Protected m_IsoLiabilitySymbol As String = String.Empty

		''' <summary>
		''' Keeps the same name, IsoCollisionSymbol, on the generic type.
		''' </summary>
		<DataField("isocollisionsymbol", True)>
		<DataMember(Name:="IsoCollisionSymbol", EmitDefaultValue:=False)>
		Protected m_IsoCollisionSymbol As String = String.Empty

		''' <summary>
		''' Keeps the same name, IsoCompSymbol, on the generic type.
		''' </summary>
		<DataField("isocompsymbol", True)>
		<DataMember(Name:="IsoCompSymbol", EmitDefaultValue:=False)>
		Protected m_IsoCompSymbol As String = String.Empty

		''' <summary>
		''' Becomes PipMedPaySymbol on the generic type and is read back from that name.
		''' </summary>
		<DataField("isopipmedpaysymbol", True)>
		<DataMember(Name:="IsoPipMedpaySymbol", EmitDefaultValue:=False)>
		Protected m_IsoPipMedpaySymbol As String = String.Empty

		''' <summary>
		''' Int32 copied both ways as IsoProgramNumber.
		''' </summary>
		<DataField("isoprogramnumber")>
		<DataMember(Name:="IsoProgramNumber", EmitDefaultValue:=False)>
		Protected m_IsoProgramNumber As Int32

		''' <summary>
		''' The column liability_circular_number maps to ISOLiabilityCircularNumber, both here and
		''' on the generic type.
		''' </summary>
		<DataField("liability_circular_number")>
		<DataMember(Name:="ISOLiabilityCircularNumber", EmitDefaultValue:=False)>
		Protected m_ISOLiabilityCircularNumber As String = String.Empty

		''' <summary>
		''' Kept as text and not parsed. It is copied both ways as Height.
		''' </summary>
		<DataField("height")>
		<DataMember(Name:="Height", EmitDefaultValue:=False)>
		Protected m_Height As String = String.Empty

		''' <summary>
		''' The column is circular_number. The ISO prefix appears only on the property, the
		''' DataMember and the generic member.
		''' </summary>
		<DataField("circular_number")>
		<DataMember(Name:="ISOCircularNumber", EmitDefaultValue:=False)>
		Protected m_ISOCircularNumber As String = String.Empty

		''' <summary>
		''' Payload capacity is text rather than a number and is copied both ways without parsing.
		''' </summary>
		<DataField("payload_capacity")>
		<DataMember(Name:="ISOPayloadCapacity", EmitDefaultValue:=False)>
		Protected m_ISOPayloadCapacity As String = String.Empty

		''' <summary>
		''' Like the payload, stability, performance and body style fields around it, this is text
		''' copied both ways under the same ISO-prefixed name.
		''' </summary>
		<DataField("tonnage_info")>
		<DataMember(Name:="ISOTonnageInfo", EmitDefaultValue:=False)>
		Protected m_ISOTonnageInfo As String = String.Empty

		<DataField("stability_info")>
		<DataMember(Name:="ISOStabilityInfo", EmitDefaultValue:=False)>
		Protected m_ISOStabilityInfo As String = String.Empty

		<DataField("performance_info")>
		<DataMember(Name:="ISOPerformanceInfo", EmitDefaultValue:=False)>
		Protected m_ISOPerformanceInfo As String = String.Empty

		<DataField("body_style")>
		<DataMember(Name:="ISOBodyStyle", EmitDefaultValue:=False)>
		Protected m_ISOBodyStyle As String = String.Empty

		''' <summary>
		''' Copied both ways as LPMPCircularIndicator.
		''' </summary>
		<DataField("lpmp_circular_indicator")>
		<DataMember(Name:="LPMPCircularIndicator", EmitDefaultValue:=False)>
		Protected m_LPMPCircularIndicator As String = String.Empty

		''' <summary>
		''' Numeric, unlike Height and the other text measurements beside it. It is copied both ways
		''' as Horsepower.
		''' </summary>
		<DataField("horsepower")>
		<DataMember(Name:="Horsepower", EmitDefaultValue:=False)>
		Protected m_Horsepower As Int32

		''' <summary>
		''' Becomes ISOGrossVehicleWeight on the generic type and is read back from that name.
		''' </summary>
		<DataField("gross_vehicle_weight")>
		<DataMember(Name:="GrossVehicleWeight", EmitDefaultValue:=False)>
		Protected m_GrossVehicleWeight As Int32

		''' <summary>
		''' Int32 copied both ways as CurbWeight.
		''' </summary>
		<DataField("curb_weight")>
		<DataMember(Name:="CurbWeight", EmitDefaultValue:=False)>
		Protected m_CurbWeight As Int32

		''' <summary>
		''' Stored as an Int32, unlike the text rating symbols. It is copied both ways as
		''' ISOPriceNewSymbol.
		''' </summary>
		<DataField("price_new_symbol")>
		<DataMember(Name:="ISOPriceNewSymbol", EmitDefaultValue:=False)>
		Protected m_ISOPriceNewSymbol As Int32

		''' <summary>
		''' The field name has no underscore, but the property and the DataMember Name both use
		''' LPMPSymbolDistribution_date. The generic type spells it LPMPSymbolDistribution_Date.
		''' </summary>
		<DataField("lpmp_symbol_distribution_date")>
		<DataMember(Name:="LPMPSymbolDistribution_date", EmitDefaultValue:=False)>
		Protected m_LPMPSymbolDistributionDate As InsDateTime

		''' <summary>
		''' Int32 copied both ways as VehicleTypeId.
		''' </summary>
		<DataField("isovehicletype_id")>
		<DataMember(Name:="VehicleTypeId", EmitDefaultValue:=False)>
		Protected m_VehicleTypeId As Int32

		''' <summary>
		''' Errors is not a table column. It starts at 0 and travels to the generic result as
		''' ErrorStatus text.
		''' </summary>
		<DataMember(Name:="Errors", EmitDefaultValue:=False)>
		Protected m_Errors As Int32 = 0

		''' <summary>
		''' This text comes from the antilockbrakes column, next to the AntiLockBrakes code from
		''' isoabs. Only the code returns from the generic type, so after ConvertFromGeneric the
		''' code can change while this text stays as it was.
		''' </summary>
		<DataField("antilockbrakes", True)>
		<DataMember(Name:="AntiLockBrakesDescription", EmitDefaultValue:=False)>
		Protected m_AntiLockBrakesDescription As String = String.Empty

		''' <summary>
		''' Text from the antitheft column, sent out beside the AntiTheft code.
		''' </summary>
		<DataField("antitheft", True)>
		<DataMember(Name:="AntiTheftDescription", EmitDefaultValue:=False)>
		Protected m_AntiTheftDescription As String = String.Empty

		''' <summary>
		''' Text from the bodytype column, sent out beside BodyTypeId.
		''' </summary>
		<DataField("bodytype", True)>
		<DataMember(Name:="BodyType", EmitDefaultValue:=False)>
		Protected m_BodyType As String = String.Empty

		''' <summary>
		''' Text from the class column, which is a different column from isoclass behind [Class].
		''' </summary>
		<DataField("class", True)>
		<DataMember(Name:="ClassDescription", EmitDefaultValue:=False)>
		Protected m_ClassDescription As String = String.Empty

		''' <summary>
		''' Column cylindersdescription, separate from cylinders.
		''' </summary>
		<DataField("cylindersdescription", True)>
		<DataMember(Name:="CylindersDescription", EmitDefaultValue:=False)>
		Protected m_CylindersDescription As String = String.Empty

		''' <summary>
		''' Column dayrunninglights, separate from isodayrunninglights.
		''' </summary>
		<DataField("dayrunninglights", True)>
		<DataMember(Name:="DayRunningLightsDescription", EmitDefaultValue:=False)>
		Protected m_DayRunningLightsDescription As String = String.Empty

		''' <summary>
		''' Column enginetype, separate from isoenginetype.
		''' </summary>
		<DataField("enginetype", True)>
		<DataMember(Name:="EngineTypeDescription", EmitDefaultValue:=False)>
		Protected m_EngineTypeDescription As String = String.Empty

		''' <summary>
		''' Column nonvehicleseriesratingperformance. It keeps its full name on the generic type,
		''' unlike the shortened NonVSRPerform.
		''' </summary>
		<DataField("nonvehicleseriesratingperformance", True)>
		<DataMember(Name:="NonVehicleSeriesRatingPerformanceDescription", EmitDefaultValue:=False)>
		Protected m_NonVehicleSeriesRatingPerformanceDescription As String = String.Empty

		''' <summary>
		''' Column performance, separate from isoperform.
		''' </summary>
		<DataField("performance", True)>
		<DataMember(Name:="PerformanceDescription", EmitDefaultValue:=False)>
		Protected m_PerformanceDescription As String = String.Empty

		''' <summary>
		''' Column restraint, separate from isorestraint and isorestraintinfo.
		''' </summary>
		<DataField("restraint", True)>
		<DataMember(Name:="RestraintDescription", EmitDefaultValue:=False)>
		Protected m_RestraintDescription As String = String.Empty

#End Region

#Region " Properties "

		''' <summary>
		''' Unlike every other setter in this class, this one writes the field directly, so
		''' SetFieldValue is not called when the id changes.
		''' </summary>
		Public Property ModelISOId() As Int32
			Get
				' ConvertToGeneric reads this value for both Id and ModelISOId on the result.
				Return m_ModelISOId
			End Get
			Set
				' ConvertFromGeneric never assigns this property, so converting a result back into
				' an existing object keeps that object's id.
				m_ModelISOId = Value
			End Set
		End Property

		Public Property Vin() As String
			Get
				' Returns the field unchanged. It starts as String.Empty and is switched to
				' Nothing only while serialization is running.
				Return m_Vin
			End Get
			Set(ByVal Value As String)
				' The setter stores nothing itself. It passes the backing field, the new value and
				' the literal property name to SetFieldValue, as every setter below does, so keep
				' that name string in step if the property is renamed.
				SetFieldValue(m_Vin, Value, "Vin")
			End Set
		End Property

		Public Property SerialNum() As String
			Get
				Return m_SerialNum
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_SerialNum, Value, "SerialNum")
			End Set
		End Property

		Public Property DayRunningLights() As String
			Get
				Return m_DayRunningLights
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_DayRunningLights, Value, "DayRunningLights")
			End Set
		End Property

		Public Property SymbolTwoDigit() As String
			Get
				Return m_SymbolTwoDigit
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_SymbolTwoDigit, Value, "SymbolTwoDigit")
			End Set
		End Property

		Public Property BodyTypeId() As Int32
			Get
				Return m_BodyTypeId
			End Get
			Set(ByVal Value As Int32)
				' The same SetFieldValue call is used here for an Int32. Elsewhere in this region
				' it also receives String, Boolean, Decimal and InsDateTime fields.
				SetFieldValue(m_BodyTypeId, Value, "BodyTypeId")
			End Set
		End Property

		Public Property NonVehicleSeriesRatingSymbol() As String
			Get
				Return m_NonVehicleSeriesRatingSymbol
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_NonVehicleSeriesRatingSymbol, Value, "NonVehicleSeriesRatingSymbol")
			End Set
		End Property

		Public Property PhysicalDamageGroupId() As Int32
			Get
				Return m_PhysicalDamageGroupId
			End Get
			Set(ByVal Value As Int32)
				SetFieldValue(m_PhysicalDamageGroupId, Value, "PhysicalDamageGroupId")
			End Set
		End Property

		Public Property ExtraHazard() As Boolean
			Get
				Return m_ExtraHazard
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(m_ExtraHazard, Value, "ExtraHazard")
			End Set
		End Property

		Public Property FieldChange() As String
			Get
				Return m_FieldChange
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_FieldChange, Value, "FieldChange")
			End Set
		End Property

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Description, Value, "Description")
			End Set
		End Property

		Public Property EffectiveDate() As InsDateTime
			Get
				Return m_EffectiveDate
			End Get
			Set(ByVal Value As InsDateTime)
				' An empty InsDateTime set here is what OnSerializingMethod later detects with
				' IsEmpty.
				SetFieldValue(m_EffectiveDate, Value, "EffectiveDate")
			End Set
		End Property

		Public Property EngineSize() As String
			Get
				Return m_EngineSize
			End Get
			Set(ByVal Value As String)
				' Any text is accepted here. It is turned into a number only in ConvertToGeneric,
				' where text such as "abc" becomes 0.
				SetFieldValue(m_EngineSize, Value, "EngineSize")
			End Set
		End Property

		Public Property FourWheelDrive() As String
			Get
				Return m_FourWheelDrive
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_FourWheelDrive, Value, "FourWheelDrive")
			End Set
		End Property

		Public Property EngineType() As String
			Get
				Return m_EngineType
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_EngineType, Value, "EngineType")
			End Set
		End Property

		Public Property SymbolChange() As String
			Get
				Return m_SymbolChange
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_SymbolChange, Value, "SymbolChange")
			End Set
		End Property

		Public Property Year() As String
			Get
				Return m_Year
			End Get
			Set(ByVal Value As String)
				' Any text is stored as given. Whether it is a whole number matters only in
				' ConvertToGeneric, where TryParse decides.
				SetFieldValue(m_Year, Value, "Year")
			End Set
		End Property

		Public Property BodyInfo() As String
			Get
				Return m_BodyInfo
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_BodyInfo, Value, "BodyInfo")
			End Set
		End Property

		Public Property Model() As String
			Get
				Return m_Model
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Model, Value, "Model")
			End Set
		End Property

		Public Property NCICMake() As String
			Get
				Return m_NCICMake
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_NCICMake, Value, "NCICMake")
			End Set
		End Property

		Public Property Cylinders() As String
			Get
				Return m_Cylinders
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Cylinders, Value, "Cylinders")
			End Set
		End Property

		Public Property ModelInfo() As String
			Get
				Return m_ModelInfo
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ModelInfo, Value, "ModelInfo")
			End Set
		End Property

		Public Property Restraint() As String
			Get
				Return m_Restraint
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Restraint, Value, "Restraint")
			End Set
		End Property

		Public Property RestraintInfo() As String
			Get
				Return m_RestraintInfo
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_RestraintInfo, Value, "RestraintInfo")
			End Set
		End Property

		Public Property Perform() As String
			Get
				Return m_Perform
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Perform, Value, "Perform")
			End Set
		End Property

		Public Property StateException() As String
			Get
				Return m_StateException
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_StateException, Value, "StateException")
			End Set
		End Property

		Public Property Symbol() As String
			Get
				Return m_Symbol
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Symbol, Value, "Symbol")
			End Set
		End Property

		Public Property SpecialInfo() As String
			Get
				Return m_SpecialInfo
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_SpecialInfo, Value, "SpecialInfo")
			End Set
		End Property

		Public Property LiabilitySurchargeGroupId() As Int32
			Get
				Return m_LiabilitySurchargeGroupId
			End Get
			Set(ByVal Value As Int32)
				SetFieldValue(m_LiabilitySurchargeGroupId, Value, "LiabilitySurchargeGroupId")
			End Set
		End Property

		Public Property NonVehicleSeriesRatingSymbolTwoDigit() As String
			Get
				Return m_NonVehicleSeriesRatingSymbolTwoDigit
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_NonVehicleSeriesRatingSymbolTwoDigit, Value, "NonVehicleSeriesRatingSymbolTwoDigit")
			End Set
		End Property

		''' <summary>
		''' The brackets are needed because Class is a Visual Basic keyword. Callers still write
		''' record.Class.
		''' </summary>
		Public Property [Class]() As String
			Get
				Return m_Class
			End Get
			Set(ByVal Value As String)
				' The literal "Class" passed here is the property name, written without brackets.
				SetFieldValue(m_Class, Value, "Class")
			End Set
		End Property

		Public Property WheelBase() As String
			Get
				Return m_WheelBase
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_WheelBase, Value, "WheelBase")
			End Set
		End Property

		Public Property MakeId() As Int32
			Get
				Return m_MakeId
			End Get
			Set(ByVal Value As Int32)
				SetFieldValue(m_MakeId, Value, "MakeId")
			End Set
		End Property

		Public Property NonIsoSymbol() As String
			Get
				Return m_NonIsoSymbol
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_NonIsoSymbol, Value, "NonIsoSymbol")
			End Set
		End Property

		Public Property NonIsoRatingSymbol() As String
			Get
				Return m_NonIsoRatingSymbol
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_NonIsoRatingSymbol, Value, "NonIsoRatingSymbol")
			End Set
		End Property

		Public Property HighwayLossDataInstituteCode() As String
			Get
				Return m_HighwayLossDataInstituteCode
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_HighwayLossDataInstituteCode, Value, "HighwayLossDataInstituteCode")
			End Set
		End Property

		Public Property VinChange() As String
			Get
				Return m_VinChange
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_VinChange, Value, "VinChange")
			End Set
		End Property

		Public Property TransmissionInfo() As String
			Get
				Return m_TransmissionInfo
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_TransmissionInfo, Value, "TransmissionInfo")
			End Set
		End Property

		Public Property OtherInfo() As String
			Get
				Return m_OtherInfo
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_OtherInfo, Value, "OtherInfo")
			End Set
		End Property

		Public Property AntiTheft() As String
			Get
				Return m_AntiTheft
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_AntiTheft, Value, "AntiTheft")
			End Set
		End Property

		Public Property EngineInfo() As String
			Get
				Return m_EngineInfo
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_EngineInfo, Value, "EngineInfo")
			End Set
		End Property

		Public Property NonVehicleSeriesRatingPerform() As String
			Get
				Return m_NonVehicleSeriesRatingPerform
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_NonVehicleSeriesRatingPerform, Value, "NonVehicleSeriesRatingPerform")
			End Set
		End Property

		Public Property AntiLockBrakes() As String
			Get
				Return m_AntiLockBrakes
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_AntiLockBrakes, Value, "AntiLockBrakes")
			End Set
		End Property

		Public Property Make() As String
			Get
				Return m_Make
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Make, Value, "Make")
			End Set
		End Property

		Public Property IIN() As String
			Get
				Return m_IIN
			End Get
			Set(ByVal Value As String)
				' ConvertFromGeneric calls this setter with the generic
				' InsuranceIdentificationNumber.
				SetFieldValue(m_IIN, Value, "IIN")
			End Set
		End Property

		Public Property Year2Digit() As String
			Get
				Return m_Year2Digit
			End Get
			Set(ByVal Value As String)
				' No method in this class calls this setter, so it is reached only from outside
				' the class.
				SetFieldValue(m_Year2Digit, Value, "Year2Digit")
			End Set
		End Property

		Public Property IsoLiabilitySymbolFactor() As Decimal
			Get
				Return m_IsoLiabilitySymbolFactor
			End Get
			Set(ByVal Value As Decimal)
				' Decimal setter. ConvertFromGeneric calls none of the four factor setters.
				SetFieldValue(m_IsoLiabilitySymbolFactor, Value, "IsoLiabilitySymbolFactor")
			End Set
		End Property

		Public Property IsoNCLiabilitySymbolFactor() As Decimal
			Get
				Return m_IsoNCLiabilitySymbolFactor
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_IsoNCLiabilitySymbolFactor, Value, "IsoNCLiabilitySymbolFactor")
			End Set
		End Property

		Public Property IsoPipMedpaySymbolFactor() As Decimal
			Get
				Return m_IsoPipMedpaySymbolFactor
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_IsoPipMedpaySymbolFactor, Value, "IsoPipMedpaySymbolFactor")
			End Set
		End Property

		Public Property IsoNCPipMedpaySymbolFactor() As Decimal
			Get
				Return m_IsoNCPipMedpaySymbolFactor
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_IsoNCPipMedpaySymbolFactor, Value, "IsoNCPipMedpaySymbolFactor")
			End Set
		End Property

		Public Property IsoLiabilitySymbol() As String
			Get
				Return m_IsoLiabilitySymbol
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_IsoLiabilitySymbol, Value, "IsoLiabilitySymbol")
			End Set
		End Property

		Public Property IsoCollisionSymbol() As String
			Get
				Return m_IsoCollisionSymbol
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_IsoCollisionSymbol, Value, "IsoCollisionSymbol")
			End Set
		End Property

		Public Property IsoCompSymbol() As String
			Get
				Return m_IsoCompSymbol
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_IsoCompSymbol, Value, "IsoCompSymbol")
			End Set
		End Property

		Public Property IsoPipMedpaySymbol() As String
			Get
				Return m_IsoPipMedpaySymbol
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_IsoPipMedpaySymbol, Value, "IsoPipMedpaySymbol")
			End Set
		End Property

		Public Property IsoProgramNumber() As Int32
			Get
				Return m_IsoProgramNumber
			End Get
			Set(ByVal Value As Int32)
				SetFieldValue(m_IsoProgramNumber, Value, "IsoProgramNumber")
			End Set
		End Property

		Public Property ISOLiabilityCircularNumber() As String
			Get
				Return m_ISOLiabilityCircularNumber
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ISOLiabilityCircularNumber, Value, "ISOLiabilityCircularNumber")
			End Set
		End Property

		Public Property Height() As String
			Get
				Return m_Height
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Height, Value, "Height")
			End Set
		End Property

		Public Property ISOCircularNumber() As String
			Get
				Return m_ISOCircularNumber
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ISOCircularNumber, Value, "ISOCircularNumber")
			End Set
		End Property

		Public Property ISOPayloadCapacity() As String
			Get
				Return m_ISOPayloadCapacity
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ISOPayloadCapacity, Value, "ISOPayloadCapacity")
			End Set
		End Property

		Public Property ISOTonnageInfo() As String
			Get
				Return m_ISOTonnageInfo
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ISOTonnageInfo, Value, "ISOTonnageInfo")
			End Set
		End Property

		Public Property ISOStabilityInfo() As String
			Get
				Return m_ISOStabilityInfo
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ISOStabilityInfo, Value, "ISOStabilityInfo")
			End Set
		End Property

		Public Property ISOPerformanceInfo() As String
			Get
				Return m_ISOPerformanceInfo
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ISOPerformanceInfo, Value, "ISOPerformanceInfo")
			End Set
		End Property

		Public Property ISOBodyStyle() As String
			Get
				Return m_ISOBodyStyle
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ISOBodyStyle, Value, "ISOBodyStyle")
			End Set
		End Property

		Public Property LPMPCircularIndicator() As String
			Get
				Return m_LPMPCircularIndicator
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_LPMPCircularIndicator, Value, "LPMPCircularIndicator")
			End Set
		End Property

		Public Property Horsepower() As Int32
			Get
				Return m_Horsepower
			End Get
			Set(ByVal Value As Int32)
				SetFieldValue(m_Horsepower, Value, "Horsepower")
			End Set
		End Property

		Public Property GrossVehicleWeight() As Int32
			Get
				Return m_GrossVehicleWeight
			End Get
			Set(ByVal Value As Int32)
				SetFieldValue(m_GrossVehicleWeight, Value, "GrossVehicleWeight")
			End Set
		End Property

		Public Property CurbWeight() As Int32
			Get
				Return m_CurbWeight
			End Get
			Set(ByVal Value As Int32)
				SetFieldValue(m_CurbWeight, Value, "CurbWeight")
			End Set
		End Property

		Public Property ISOPriceNewSymbol() As Int32
			Get
				Return m_ISOPriceNewSymbol
			End Get
			Set(ByVal Value As Int32)
				SetFieldValue(m_ISOPriceNewSymbol, Value, "ISOPriceNewSymbol")
			End Set
		End Property

		Public Property LPMPSymbolDistribution_date() As InsDateTime
			Get
				Return m_LPMPSymbolDistributionDate
			End Get
			Set(ByVal Value As InsDateTime)
				' The name passed here is LPMPSymbolDistribution_date, with a lower-case "date"
				' matching the property and the DataMember.
				SetFieldValue(m_LPMPSymbolDistributionDate, Value, "LPMPSymbolDistribution_date")
			End Set
		End Property

		Public Property VehicleTypeId() As Int32
			Get
				Return m_VehicleTypeId
			End Get
			Set(ByVal Value As Int32)
				SetFieldValue(m_VehicleTypeId, Value, "VehicleTypeId")
			End Set
		End Property

		Public Property Errors() As Int32
			Get
				Return m_Errors
			End Get
			Set(ByVal Value As Int32)
				' Besides direct callers, the ByRef Int32.TryParse in ConvertFromGeneric ends in
				' this setter, because the parsed value is written back through the property.
				SetFieldValue(m_Errors, Value, "Errors")
			End Set
		End Property

		Public Property AntiLockBrakesDescription() As String
			Get
				Return m_AntiLockBrakesDescription
			End Get
			Set(Value As String)
				' The description setters declare Value without ByVal. Visual Basic parameters are
				' ByVal by default, so these setters behave like the others.
				SetFieldValue(m_AntiLockBrakesDescription, Value, "AntiLockBrakesDescription")
			End Set
		End Property

		Public Property AntiTheftDescription() As String
			Get
				Return m_AntiTheftDescription
			End Get
			Set(Value As String)
				SetFieldValue(m_AntiTheftDescription, Value, "AntiTheftDescription")
			End Set
		End Property

		Public Property BodyType() As String
			Get
				Return m_BodyType
			End Get
			Set(Value As String)
				SetFieldValue(m_BodyType, Value, "BodyType")
			End Set
		End Property

		Public Property ClassDescription() As String
			Get
				Return m_ClassDescription
			End Get
			Set(Value As String)
				SetFieldValue(m_ClassDescription, Value, "ClassDescription")
			End Set
		End Property

		Public Property CylindersDescription() As String
			Get
				Return m_CylindersDescription
			End Get
			Set(Value As String)
				SetFieldValue(m_CylindersDescription, Value, "CylindersDescription")
			End Set
		End Property

		Public Property DayRunningLightsDescription() As String
			Get
				Return m_DayRunningLightsDescription
			End Get
			Set(Value As String)
				SetFieldValue(m_DayRunningLightsDescription, Value, "DayRunningLightsDescription")
			End Set
		End Property

		Public Property EngineTypeDescription() As String
			Get
				Return m_EngineTypeDescription
			End Get
			Set(Value As String)
				SetFieldValue(m_EngineTypeDescription, Value, "EngineTypeDescription")
			End Set
		End Property

		Public Property NonVehicleSeriesRatingPerformanceDescription() As String
			Get
				Return m_NonVehicleSeriesRatingPerformanceDescription
			End Get
			Set(Value As String)
				SetFieldValue(m_NonVehicleSeriesRatingPerformanceDescription, Value, "NonVehicleSeriesRatingPerformanceDescription")
			End Set
		End Property

		Public Property PerformanceDescription() As String
			Get
				Return m_PerformanceDescription
			End Get
			Set(Value As String)
				SetFieldValue(m_PerformanceDescription, Value, "PerformanceDescription")
			End Set
		End Property

		Public Property RestraintDescription() As String
			Get
				Return m_RestraintDescription
			End Get
			Set(Value As String)
				SetFieldValue(m_RestraintDescription, Value, "RestraintDescription")
			End Set
		End Property

#End Region

#Region " Methods "

		''' <summary>
		''' The source is only iterated and the destination is only added to. A Nothing source makes
		''' For Each raise a NullReferenceException before any item is added.
		''' </summary>
		Public Shared Sub ConvertToGeneric(
					ByVal source As InsCollection(Of ModelISOLookup),
					ByRef destination As InsCollection(Of VehicleInfoLookupResults))

			' The destination collection must already exist, because items are only added to it.
			' Items already in it stay, and each source record gets its own new result, appended
			' in source order. An empty source leaves the destination unchanged.
			For Each mus As ModelISOLookup In source
				' Each record gets a fresh result, so no values carry over from the previous row.
				Dim vilr As New VehicleInfoLookupResults
				' Overload resolution picks the single-record ConvertToGeneric because mus is a
				' ModelISOLookup. vilr is passed ByRef, but the callee never replaces it, so the
				' object added next is the one it filled.
				ConvertToGeneric(mus, vilr)
				destination.Add(vilr)
			Next mus

		End Sub

		''' <summary>
		''' The destination must be an existing object. It is passed ByRef but never reassigned, so
		''' the caller's reference stays the same. Several members change name across the two types:
		''' FourWheelDrive becomes DriveTrain, IIN becomes InsuranceIdentificationNumber,
		''' GrossVehicleWeight becomes ISOGrossVehicleWeight and SymbolTwoDigit becomes
		''' Symbol2Digit. A field added to the class needs a line here and in ConvertFromGeneric.
		''' </summary>
		Public Shared Sub ConvertToGeneric(
					ByVal source As ModelISOLookup,
					ByRef destination As VehicleInfoLookupResults)
			' Id and ModelISOId both take this row's id. The lookup type marks the result as
			' coming from this table, so code handling the generic results can tell the sources
			' apart.
			destination.Id = source.ModelISOId
			' This enum value is the same for every record converted here. Unlike the other
			' members, it does not come from any source field.
			destination.VehicleInfoLookupTypeId = Diamond.Common.Enums.VehicleInfoLookupType.VehicleInfoLookupType.ModelISO
			' The same source id that was written to Id above.
			destination.ModelISOId = source.ModelISOId
			' Both the code and its description are sent. ConvertFromGeneric restores only the
			' code.
			destination.AntiLockBrakes = source.AntiLockBrakes
			destination.AntiLockBrakesDescription = source.AntiLockBrakesDescription
			destination.AntiTheft = source.AntiTheft
			destination.AntiTheftDescription = source.AntiTheftDescription
			destination.BodyInfo = source.BodyInfo
			destination.BodyTypeId = source.BodyTypeId
			destination.BodyType = source.BodyType
			' Member access needs no brackets, so destination.Class and source.Class compile as
			' written.
			destination.Class = source.Class
			destination.ClassDescription = source.ClassDescription
			destination.Cylinders = source.Cylinders
			destination.CylindersDescription = source.CylindersDescription
			destination.DayRunningLights = source.DayRunningLights
			destination.DayRunningLightsDescription = source.DayRunningLightsDescription
			destination.Description = source.Description
			' Assigned as is, with no empty check, so an empty date stays empty on the result.
			destination.EffectiveDate = source.EffectiveDate
			destination.EngineInfo = source.EngineInfo
			' Val reads the leading numeric part of the text and stops at the first character it
			' cannot use. "2.5L" gives 2.5, and text with no leading number, such as "V8", gives 0
			' instead of raising an error. Val always treats a period as the decimal separator,
			' whatever the current culture.
			destination.EngineSize = Convert.ToDecimal(Val(source.EngineSize))
			destination.EngineType = source.EngineType
			destination.EngineTypeDescription = source.EngineTypeDescription
			' ErrorStatus is text on the generic side. ConvertFromGeneric parses it back into
			' Errors, so only the integer form round-trips.
			destination.ErrorStatus = source.Errors.ToString()
			destination.ExtraHazard = source.ExtraHazard
			destination.FieldChange = source.FieldChange
			' One of the renamed members: FourWheelDrive text becomes DriveTrain.
			destination.DriveTrain = source.FourWheelDrive
			destination.HighwayLossDataInstituteCode = source.HighwayLossDataInstituteCode
			' IIN has no table column, so this copy carries only a value that was set through the
			' property or received in serialized data.
			destination.InsuranceIdentificationNumber = source.IIN
			destination.LiabilitySurchargeGroupId = source.LiabilitySurchargeGroupId
			destination.Make = source.Make
			destination.MakeId = source.MakeId
			destination.Model = source.Model
			' NCICMake is written to the generic NcicMake.
			destination.NcicMake = source.NCICMake
			destination.NonIsoRatingSymbol = source.NonIsoRatingSymbol
			destination.NonIsoSymbol = source.NonIsoSymbol
			' The long NonVehicleSeriesRating names are shortened to NonVSR on the generic type
			' for the perform value and both symbols, but not for the performance description on
			' the next line.
			destination.NonVSRPerform = source.NonVehicleSeriesRatingPerform
			destination.NonVehicleSeriesRatingPerformanceDescription = source.NonVehicleSeriesRatingPerformanceDescription
			destination.NonVSRSymbol = source.NonVehicleSeriesRatingSymbol
			destination.NonVSRSymbol2Digit = source.NonVehicleSeriesRatingSymbolTwoDigit
			destination.OtherInfo = source.OtherInfo
			destination.Perform = source.Perform
			destination.PerformanceDescription = source.PerformanceDescription
			destination.PhysicalDamageGroupId = source.PhysicalDamageGroupId
			destination.Restraint = source.Restraint
			destination.RestraintDescription = source.RestraintDescription
			destination.RestraintInfo = source.RestraintInfo
			destination.SerialNum = source.SerialNum
			destination.SpecialInfo = source.SpecialInfo
			destination.StateException = source.StateException
			destination.Symbol = source.Symbol
			destination.SymbolChange = source.SymbolChange
			' SymbolTwoDigit becomes Symbol2Digit.
			destination.Symbol2Digit = source.SymbolTwoDigit
			destination.TransmissionInfo = source.TransmissionInfo
			destination.Vin = source.Vin
			destination.VinChange = source.VinChange
			destination.WheelBase = source.WheelBase
			' Passing a property ByRef makes Visual Basic copy it into a temporary and write the
			' temporary back after the call, so destination.Year is always assigned. When the text
			' is not a whole number, TryParse sets the result to 0 and the failure is not
			' reported. For example, "1999" gives 1999, while "MY99" gives 0.
			Int32.TryParse(source.Year, destination.Year)
			' The four rating symbols are already strings, so ToString returns the same text. The
			' generic type names the liability and PIP/medpay symbols without the Iso prefix.
			destination.IsoCompSymbol = source.IsoCompSymbol.ToString()
			destination.IsoCollisionSymbol = source.IsoCollisionSymbol.ToString()
			destination.LiabilitySymbol = source.IsoLiabilitySymbol.ToString()
			destination.PipMedPaySymbol = source.IsoPipMedpaySymbol.ToString()
			' The members from here on are copied under matching names, except GrossVehicleWeight
			' and the LPMP date below.
			destination.ISOCircularNumber = source.ISOCircularNumber
			destination.ISOBodyStyle = source.ISOBodyStyle
			' GrossVehicleWeight gains the ISO prefix on the generic type.
			destination.ISOGrossVehicleWeight = source.GrossVehicleWeight
			' The generic member ends in _Date with a capital D, while this class uses _date.
			destination.LPMPSymbolDistribution_Date = source.LPMPSymbolDistribution_date
			destination.ISOPriceNewSymbol = source.ISOPriceNewSymbol
			destination.CurbWeight = source.CurbWeight
			destination.Horsepower = source.Horsepower
			destination.LPMPCircularIndicator = source.LPMPCircularIndicator
			destination.ISOPerformanceInfo = source.ISOPerformanceInfo
			destination.ISOStabilityInfo = source.ISOStabilityInfo
			destination.ISOTonnageInfo = source.ISOTonnageInfo
			destination.ISOPayloadCapacity = source.ISOPayloadCapacity
			destination.Height = source.Height
			destination.ISOLiabilityCircularNumber = source.ISOLiabilityCircularNumber
			destination.IsoProgramNumber = source.IsoProgramNumber
			destination.VehicleTypeId = source.VehicleTypeId
			' ModelInfo is sent here but never read back. Year2Digit and the four symbol factors
			' are not sent at all.
			destination.ModelInfo = source.ModelInfo
		End Sub

		''' <summary>
		''' Reverses the single-record ConvertToGeneric. There is no collection overload for this
		''' direction in this class.
		''' </summary>
		Public Shared Sub ConvertFromGeneric(
					ByVal source As VehicleInfoLookupResults,
					ByRef destination As ModelISOLookup)
			' Every assignment here goes through the property setters and so through
			' SetFieldValue. ModelISOId, the *Description fields, ModelInfo and Year2Digit are not
			' assigned, so destination keeps whatever values it already had for them. The
			' destination must already exist, because it is read and never replaced.
			destination.AntiLockBrakes = source.AntiLockBrakes
			destination.AntiTheft = source.AntiTheft
			destination.BodyInfo = source.BodyInfo
			' BodyTypeId comes back, but BodyType does not.
			destination.BodyTypeId = source.BodyTypeId
			destination.Class = source.Class
			destination.Cylinders = source.Cylinders
			destination.DayRunningLights = source.DayRunningLights
			destination.Description = source.Description
			' Assigned through the setter with no empty check, so an empty date from the generic
			' side stays empty here.
			destination.EffectiveDate = source.EffectiveDate
			destination.EngineInfo = source.EngineInfo
			' The generic EngineSize is a Decimal, so the text stored here is its ToString form. A
			' 0 produced by Val on the way out comes back as "0". Decimal.ToString follows the
			' current culture, so with a comma separator 2.5 becomes "2,5". Val on a later
			' ConvertToGeneric reads that as 2.
			destination.EngineSize = source.EngineSize.ToString()
			destination.EngineType = source.EngineType
			' Errors is written back through its setter even when parsing fails. ErrorStatus "3"
			' gives 3, while "3a" or "warning" gives 0. Only text holding a plain integer survives
			' a round trip through the generic type.
			Int32.TryParse(source.ErrorStatus, destination.Errors)
			destination.ExtraHazard = source.ExtraHazard
			destination.FieldChange = source.FieldChange
			' DriveTrain goes back into FourWheelDrive, undoing the rename made in
			' ConvertToGeneric.
			destination.FourWheelDrive = source.DriveTrain
			destination.HighwayLossDataInstituteCode = source.HighwayLossDataInstituteCode
			' InsuranceIdentificationNumber goes back into IIN.
			destination.IIN = source.InsuranceIdentificationNumber
			destination.LiabilitySurchargeGroupId = source.LiabilitySurchargeGroupId
			destination.Make = source.Make
			destination.MakeId = source.MakeId
			destination.Model = source.Model
			' The generic NcicMake goes back into NCICMake.
			destination.NCICMake = source.NcicMake
			destination.NonIsoRatingSymbol = source.NonIsoRatingSymbol
			destination.NonIsoSymbol = source.NonIsoSymbol
			' The three NonVSR members return to their long names here.
			destination.NonVehicleSeriesRatingPerform = source.NonVSRPerform
			destination.NonVehicleSeriesRatingSymbol = source.NonVSRSymbol
			destination.NonVehicleSeriesRatingSymbolTwoDigit = source.NonVSRSymbol2Digit
			destination.OtherInfo = source.OtherInfo
			destination.Perform = source.Perform
			destination.PhysicalDamageGroupId = source.PhysicalDamageGroupId
			destination.Restraint = source.Restraint
			destination.RestraintInfo = source.RestraintInfo
			destination.SerialNum = source.SerialNum
			destination.SpecialInfo = source.SpecialInfo
			destination.StateException = source.StateException
			destination.Symbol = source.Symbol
			' The four rating symbols come back by plain assignment. LiabilitySymbol and
			' PipMedPaySymbol regain their Iso prefix two lines below.
			destination.IsoCollisionSymbol = source.IsoCollisionSymbol
			destination.IsoCompSymbol = source.IsoCompSymbol
			destination.IsoLiabilitySymbol = source.LiabilitySymbol
			destination.IsoPipMedpaySymbol = source.PipMedPaySymbol
			destination.SymbolChange = source.SymbolChange
			' Symbol2Digit goes back into SymbolTwoDigit.
			destination.SymbolTwoDigit = source.Symbol2Digit
			destination.TransmissionInfo = source.TransmissionInfo
			destination.Vin = source.Vin
			destination.VinChange = source.VinChange
			destination.WheelBase = source.WheelBase
			' The generic Year is an integer, so a Year that failed to parse in ConvertToGeneric
			' comes back as "0" rather than its original text. For example, "MY99" goes out as 0
			' and returns as "0".
			destination.Year = source.Year.ToString()
			' VehicleTypeId comes back under the same name.
			destination.VehicleTypeId = source.VehicleTypeId
			destination.Height = source.Height
			destination.ISOCircularNumber = source.ISOCircularNumber
			destination.ISOBodyStyle = source.ISOBodyStyle
			' ISOGrossVehicleWeight goes back into GrossVehicleWeight, dropping the prefix.
			destination.GrossVehicleWeight = source.ISOGrossVehicleWeight
			' The generic _Date member is written into the _date property here.
			destination.LPMPSymbolDistribution_date = source.LPMPSymbolDistribution_Date
			destination.ISOPriceNewSymbol = source.ISOPriceNewSymbol
			destination.CurbWeight = source.CurbWeight
			destination.Horsepower = source.Horsepower
			destination.LPMPCircularIndicator = source.LPMPCircularIndicator
			destination.ISOPerformanceInfo = source.ISOPerformanceInfo
			destination.ISOStabilityInfo = source.ISOStabilityInfo
			destination.ISOTonnageInfo = source.ISOTonnageInfo
			destination.ISOPayloadCapacity = source.ISOPayloadCapacity
			destination.Height = source.Height
			destination.ISOLiabilityCircularNumber = source.ISOLiabilityCircularNumber
			' IsoProgramNumber comes back under the same name.
			destination.IsoProgramNumber = source.IsoProgramNumber
			destination.VehicleTypeId = source.VehicleTypeId
		End Sub

		''' <summary>
		''' Sets string properties containing string.Empty to "null" to avoid conversion errors in BIRT
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

			'Strings
			If String.IsNullOrWhiteSpace(m_Vin) Then
				' This runs before the serializer reads any field. IsNullOrWhiteSpace also catches
				' whitespace-only text, so "  " is cleared as well as "". Because of
				' EmitDefaultValue:=False, a string set to Nothing is left out of the output
				' completely. The fields are written directly rather than through the properties,
				' so SetFieldValue is not called for these changes. Any string field added to the
				' class needs a matching entry here, in OnSerializedMethod and in
				' OnDeserializedMethod. Otherwise it is either sent as empty text or left as
				' Nothing afterwards.
				m_Vin = Nothing
			End If
			' serial_num is one of the DataTable columns, yet it is cleared here in exactly the
			' same way as any other string field.
			If String.IsNullOrWhiteSpace(m_SerialNum) Then
				m_SerialNum = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_DayRunningLights) Then
				m_DayRunningLights = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_SymbolTwoDigit) Then
				m_SymbolTwoDigit = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_NonVehicleSeriesRatingSymbol) Then
				m_NonVehicleSeriesRatingSymbol = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_FieldChange) Then
				m_FieldChange = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Description) Then
				m_Description = Nothing
			End If
			' An EngineSize of "" or "  " is dropped from the output. The live value comes back as
			' "" afterwards.
			If String.IsNullOrWhiteSpace(m_EngineSize) Then
				m_EngineSize = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_FourWheelDrive) Then
				m_FourWheelDrive = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_EngineType) Then
				m_EngineType = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_SymbolChange) Then
				m_SymbolChange = Nothing
			End If
			' A Year of "" or whitespace is left out of the output. Any other Year, such as
			' "MY99", is sent exactly as written, because nothing here parses it.
			If String.IsNullOrWhiteSpace(m_Year) Then
				m_Year = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_BodyInfo) Then
				m_BodyInfo = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Model) Then
				m_Model = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_NCICMake) Then
				m_NCICMake = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Cylinders) Then
				m_Cylinders = Nothing
			End If
			' ModelInfo is cleared here like the table-backed fields, even though
			' ConvertFromGeneric never sets it.
			If String.IsNullOrWhiteSpace(m_ModelInfo) Then
				m_ModelInfo = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Restraint) Then
				m_Restraint = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_RestraintInfo) Then
				m_RestraintInfo = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Perform) Then
				m_Perform = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_StateException) Then
				m_StateException = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Symbol) Then
				m_Symbol = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_SpecialInfo) Then
				m_SpecialInfo = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_NonVehicleSeriesRatingSymbolTwoDigit) Then
				m_NonVehicleSeriesRatingSymbolTwoDigit = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Class) Then
				m_Class = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_WheelBase) Then
				m_WheelBase = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_NonIsoSymbol) Then
				m_NonIsoSymbol = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_NonIsoRatingSymbol) Then
				m_NonIsoRatingSymbol = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_HighwayLossDataInstituteCode) Then
				m_HighwayLossDataInstituteCode = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_VinChange) Then
				m_VinChange = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_TransmissionInfo) Then
				m_TransmissionInfo = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_OtherInfo) Then
				m_OtherInfo = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_AntiTheft) Then
				m_AntiTheft = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_EngineInfo) Then
				m_EngineInfo = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_NonVehicleSeriesRatingPerform) Then
				m_NonVehicleSeriesRatingPerform = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_AntiLockBrakes) Then
				m_AntiLockBrakes = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Make) Then
				m_Make = Nothing
			End If
			' IIN and Year2Digit have no DataField, but they are DataMembers, so they go through
			' the same swap as the table fields.
			If String.IsNullOrWhiteSpace(m_IIN) Then
				m_IIN = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Year2Digit) Then
				m_Year2Digit = Nothing
			End If
			' The four rating symbols follow the same rule, so a symbol of " " is sent as absent
			' rather than as a space.
			If String.IsNullOrWhiteSpace(m_IsoLiabilitySymbol) Then
				m_IsoLiabilitySymbol = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_IsoCollisionSymbol) Then
				m_IsoCollisionSymbol = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_IsoCompSymbol) Then
				m_IsoCompSymbol = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_IsoPipMedpaySymbol) Then
				' Visual Basic names are not case-sensitive, so m_IsoPipMedPaySymbol here is the
				' same field as m_IsoPipMedpaySymbol. The same applies in the two methods below.
				m_IsoPipMedPaySymbol = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_ISOLiabilityCircularNumber) Then
				m_ISOLiabilityCircularNumber = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Height) Then
				m_Height = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_ISOCircularNumber) Then
				m_ISOCircularNumber = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_ISOPayloadCapacity) Then
				m_ISOPayloadCapacity = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_ISOTonnageInfo) Then
				m_ISOTonnageInfo = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_ISOStabilityInfo) Then
				m_ISOStabilityInfo = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_ISOPerformanceInfo) Then
				m_ISOPerformanceInfo = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_ISOBodyStyle) Then
				m_ISOBodyStyle = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_LPMPCircularIndicator) Then
				m_LPMPCircularIndicator = Nothing
			End If
			' The description fields get the same swap. Each is a DataMember and appears in all
			' three callbacks.
			If String.IsNullOrWhiteSpace(m_AntiLockBrakesDescription) Then
				m_AntiLockBrakesDescription = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_AntiTheftDescription) Then
				m_AntiTheftDescription = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_BodyType) Then
				m_BodyType = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_ClassDescription) Then
				m_ClassDescription = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_CylindersDescription) Then
				m_CylindersDescription = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_DayRunningLightsDescription) Then
				m_DayRunningLightsDescription = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_EngineTypeDescription) Then
				m_EngineTypeDescription = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_NonVehicleSeriesRatingPerformanceDescription) Then
				m_NonVehicleSeriesRatingPerformanceDescription = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_PerformanceDescription) Then
				m_PerformanceDescription = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_RestraintDescription) Then
				m_RestraintDescription = Nothing
			End If

			'Dates
			If m_EffectiveDate.IsEmpty() Then
				' The two InsDateTime fields go through the same swap as the strings, using
				' IsEmpty and SetToNothing. They are reversed with IsNothing and SetToEmpty after
				' serializing and after deserializing.
				m_EffectiveDate.SetToNothing()
			End If

			' The LPMP date gets the same IsEmpty test as EffectiveDate.
			If m_LPMPSymbolDistributionDate.IsEmpty() Then
				m_LPMPSymbolDistributionDate.SetToNothing()
			End If
		End Sub

		''' <summary>
		''' Change the "null" strings properties back to string.Empty in order to allow Search and Equality operators to work properly
		''' </summary>
		<OnSerialized>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

			'ModelIso
			If m_Vin Is Nothing Then
				' This puts the live object back once it has been written. Only Nothing is turned
				' back into String.Empty, and the original text is not kept. A field that held
				' whitespace before serializing, for example "   ", comes back as "" rather than
				' its old value. A field that was already Nothing before serializing also comes
				' back as String.Empty.
				m_Vin = String.Empty
			End If
			' The fields restored here are the same ones cleared before writing, in the same
			' order. If the serializer throws after OnSerializingMethod has run, this method is
			' not reached, and the cleared fields stay Nothing until something sets them.
			If m_SerialNum Is Nothing Then
				m_SerialNum = String.Empty
			End If
			If m_DayRunningLights Is Nothing Then
				m_DayRunningLights = String.Empty
			End If
			If m_SymbolTwoDigit Is Nothing Then
				m_SymbolTwoDigit = String.Empty
			End If
			If m_NonVehicleSeriesRatingSymbol Is Nothing Then
				m_NonVehicleSeriesRatingSymbol = String.Empty
			End If
			If m_FieldChange Is Nothing Then
				m_FieldChange = String.Empty
			End If
			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If
			' An EngineSize cleared before writing returns as "", so Val in a later
			' ConvertToGeneric gives 0, as it did for the original empty text.
			If m_EngineSize Is Nothing Then
				m_EngineSize = String.Empty
			End If
			If m_FourWheelDrive Is Nothing Then
				m_FourWheelDrive = String.Empty
			End If
			If m_EngineType Is Nothing Then
				m_EngineType = String.Empty
			End If
			If m_SymbolChange Is Nothing Then
				m_SymbolChange = String.Empty
			End If
			' A Year that held whitespace before writing comes back as "", not as its earlier
			' value.
			If m_Year Is Nothing Then
				m_Year = String.Empty
			End If
			If m_BodyInfo Is Nothing Then
				m_BodyInfo = String.Empty
			End If
			If m_Model Is Nothing Then
				m_Model = String.Empty
			End If
			If m_NCICMake Is Nothing Then
				m_NCICMake = String.Empty
			End If
			If m_Cylinders Is Nothing Then
				m_Cylinders = String.Empty
			End If
			If m_ModelInfo Is Nothing Then
				m_ModelInfo = String.Empty
			End If
			If m_Restraint Is Nothing Then
				m_Restraint = String.Empty
			End If
			If m_RestraintInfo Is Nothing Then
				m_RestraintInfo = String.Empty
			End If
			If m_Perform Is Nothing Then
				m_Perform = String.Empty
			End If
			If m_StateException Is Nothing Then
				m_StateException = String.Empty
			End If
			If m_Symbol Is Nothing Then
				m_Symbol = String.Empty
			End If
			If m_SpecialInfo Is Nothing Then
				m_SpecialInfo = String.Empty
			End If
			If m_NonVehicleSeriesRatingSymbolTwoDigit Is Nothing Then
				m_NonVehicleSeriesRatingSymbolTwoDigit = String.Empty
			End If
			If m_Class Is Nothing Then
				m_Class = String.Empty
			End If
			If m_WheelBase Is Nothing Then
				m_WheelBase = String.Empty
			End If
			If m_NonIsoSymbol Is Nothing Then
				m_NonIsoSymbol = String.Empty
			End If
			If m_NonIsoRatingSymbol Is Nothing Then
				m_NonIsoRatingSymbol = String.Empty
			End If
			If m_HighwayLossDataInstituteCode Is Nothing Then
				m_HighwayLossDataInstituteCode = String.Empty
			End If
			If m_VinChange Is Nothing Then
				m_VinChange = String.Empty
			End If
			If m_TransmissionInfo Is Nothing Then
				m_TransmissionInfo = String.Empty
			End If
			If m_OtherInfo Is Nothing Then
				m_OtherInfo = String.Empty
			End If
			If m_AntiTheft Is Nothing Then
				m_AntiTheft = String.Empty
			End If
			If m_EngineInfo Is Nothing Then
				m_EngineInfo = String.Empty
			End If
			If m_NonVehicleSeriesRatingPerform Is Nothing Then
				m_NonVehicleSeriesRatingPerform = String.Empty
			End If
			If m_AntiLockBrakes Is Nothing Then
				m_AntiLockBrakes = String.Empty
			End If
			If m_Make Is Nothing Then
				m_Make = String.Empty
			End If
			' IIN is restored like the table-backed strings, even though it has no column.
			If m_IIN Is Nothing Then
				m_IIN = String.Empty
			End If
			If m_Year2Digit Is Nothing Then
				m_Year2Digit = String.Empty
			End If
			If m_IsoLiabilitySymbol Is Nothing Then
				m_IsoLiabilitySymbol = String.Empty
			End If
			If m_IsoCollisionSymbol Is Nothing Then
				m_IsoCollisionSymbol = String.Empty
			End If
			If m_IsoCompSymbol Is Nothing Then
				m_IsoCompSymbol = String.Empty
			End If
			If m_IsoPipMedpaySymbol Is Nothing Then
				m_IsoPipMedPaySymbol = String.Empty
			End If
			If m_ISOLiabilityCircularNumber Is Nothing Then
				m_ISOLiabilityCircularNumber = String.Empty
			End If
			If m_Height Is Nothing Then
				m_Height = String.Empty
			End If
			If m_ISOCircularNumber Is Nothing Then
				m_ISOCircularNumber = String.Empty
			End If
			If m_ISOPayloadCapacity Is Nothing Then
				m_ISOPayloadCapacity = String.Empty
			End If
			If m_ISOTonnageInfo Is Nothing Then
				m_ISOTonnageInfo = String.Empty
			End If
			If m_ISOStabilityInfo Is Nothing Then
				m_ISOStabilityInfo = String.Empty
			End If
			If m_ISOPerformanceInfo Is Nothing Then
				m_ISOPerformanceInfo = String.Empty
			End If
			If m_ISOBodyStyle Is Nothing Then
				m_ISOBodyStyle = String.Empty
			End If
			If m_LPMPCircularIndicator Is Nothing Then
				m_LPMPCircularIndicator = String.Empty
			End If
			' The description fields are restored in the same order in which OnSerializingMethod
			' cleared them.
			If m_AntiLockBrakesDescription Is Nothing Then
				m_AntiLockBrakesDescription = String.Empty
			End If
			If m_AntiTheftDescription Is Nothing Then
				m_AntiTheftDescription = String.Empty
			End If
			If m_BodyType Is Nothing Then
				m_BodyType = String.Empty
			End If
			If m_ClassDescription Is Nothing Then
				m_ClassDescription = String.Empty
			End If
			If m_CylindersDescription Is Nothing Then
				m_CylindersDescription = String.Empty
			End If
			If m_DayRunningLightsDescription Is Nothing Then
				m_DayRunningLightsDescription = String.Empty
			End If
			If m_EngineTypeDescription Is Nothing Then
				m_EngineTypeDescription = String.Empty
			End If
			If m_NonVehicleSeriesRatingPerformanceDescription Is Nothing Then
				m_NonVehicleSeriesRatingPerformanceDescription = String.Empty
			End If
			If m_PerformanceDescription Is Nothing Then
				m_PerformanceDescription = String.Empty
			End If
			If m_RestraintDescription Is Nothing Then
				m_RestraintDescription = String.Empty
			End If

			' These reverse the date swap made in OnSerializingMethod, so the live object keeps
			' empty dates rather than nothing values once it has been written.
			If m_EffectiveDate.IsNothing() Then
				' SetToEmpty returns the date to the empty state that IsEmpty tested before
				' writing.
				m_EffectiveDate.SetToEmpty()
			End If

			' The LPMP date gets the same reset as EffectiveDate.
			If m_LPMPSymbolDistributionDate.IsNothing() Then
				m_LPMPSymbolDistributionDate.SetToEmpty()
			End If

		End Sub

		''' <summary>
		''' Setting "null" to Empty string again: It is possible for values from the database to be "null" on Deserialization.
		''' So we need to switch "null" to string.Empty again to avoid Equality/Search/Sort problems.
		''' </summary>
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' The data contract serializer builds this object without running field initializers
			' or a constructor. Any string member missing from the incoming data therefore arrives
			' as Nothing, and that includes every member OnSerializingMethod left out. This block
			' puts back the String.Empty default that comparisons, searches and sorts on this
			' class depend on.
			If m_Vin Is Nothing Then
				' On the receiving side, any member the sender omitted, whether it held empty text
				' or whitespace, becomes String.Empty here. For example, a Vin of "   " on the
				' sending side arrives as "".
				m_Vin = String.Empty
			End If
			If m_SerialNum Is Nothing Then
				m_SerialNum = String.Empty
			End If
			If m_DayRunningLights Is Nothing Then
				m_DayRunningLights = String.Empty
			End If
			If m_SymbolTwoDigit Is Nothing Then
				m_SymbolTwoDigit = String.Empty
			End If
			If m_NonVehicleSeriesRatingSymbol Is Nothing Then
				m_NonVehicleSeriesRatingSymbol = String.Empty
			End If
			If m_FieldChange Is Nothing Then
				m_FieldChange = String.Empty
			End If
			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If
			If m_EngineSize Is Nothing Then
				m_EngineSize = String.Empty
			End If
			If m_FourWheelDrive Is Nothing Then
				m_FourWheelDrive = String.Empty
			End If
			If m_EngineType Is Nothing Then
				m_EngineType = String.Empty
			End If
			If m_SymbolChange Is Nothing Then
				m_SymbolChange = String.Empty
			End If
			' A Year omitted by the sender becomes "" here, which ConvertToGeneric would later
			' parse to 0.
			If m_Year Is Nothing Then
				m_Year = String.Empty
			End If
			If m_BodyInfo Is Nothing Then
				m_BodyInfo = String.Empty
			End If
			If m_Model Is Nothing Then
				m_Model = String.Empty
			End If
			If m_NCICMake Is Nothing Then
				m_NCICMake = String.Empty
			End If
			If m_Cylinders Is Nothing Then
				m_Cylinders = String.Empty
			End If
			If m_ModelInfo Is Nothing Then
				' ModelInfo is still reset to "" here when it is absent from the data, although
				' ConvertFromGeneric never restores it.
				m_ModelInfo = String.Empty
			End If
			If m_Restraint Is Nothing Then
				m_Restraint = String.Empty
			End If
			If m_RestraintInfo Is Nothing Then
				m_RestraintInfo = String.Empty
			End If
			If m_Perform Is Nothing Then
				m_Perform = String.Empty
			End If
			If m_StateException Is Nothing Then
				m_StateException = String.Empty
			End If
			If m_Symbol Is Nothing Then
				m_Symbol = String.Empty
			End If
			If m_SpecialInfo Is Nothing Then
				m_SpecialInfo = String.Empty
			End If
			If m_NonVehicleSeriesRatingSymbolTwoDigit Is Nothing Then
				m_NonVehicleSeriesRatingSymbolTwoDigit = String.Empty
			End If
			If m_Class Is Nothing Then
				m_Class = String.Empty
			End If
			If m_WheelBase Is Nothing Then
				m_WheelBase = String.Empty
			End If
			If m_NonIsoSymbol Is Nothing Then
				m_NonIsoSymbol = String.Empty
			End If
			If m_NonIsoRatingSymbol Is Nothing Then
				m_NonIsoRatingSymbol = String.Empty
			End If
			If m_HighwayLossDataInstituteCode Is Nothing Then
				m_HighwayLossDataInstituteCode = String.Empty
			End If
			If m_VinChange Is Nothing Then
				m_VinChange = String.Empty
			End If
			If m_TransmissionInfo Is Nothing Then
				m_TransmissionInfo = String.Empty
			End If
			If m_OtherInfo Is Nothing Then
				m_OtherInfo = String.Empty
			End If
			If m_AntiTheft Is Nothing Then
				m_AntiTheft = String.Empty
			End If
			If m_EngineInfo Is Nothing Then
				m_EngineInfo = String.Empty
			End If
			If m_NonVehicleSeriesRatingPerform Is Nothing Then
				m_NonVehicleSeriesRatingPerform = String.Empty
			End If
			If m_AntiLockBrakes Is Nothing Then
				m_AntiLockBrakes = String.Empty
			End If
			If m_Make Is Nothing Then
				m_Make = String.Empty
			End If
			' IIN and Year2Digit, which have no table column, are treated here like every other
			' string member.
			If m_IIN Is Nothing Then
				m_IIN = String.Empty
			End If
			If m_Year2Digit Is Nothing Then
				m_Year2Digit = String.Empty
			End If
			If m_IsoLiabilitySymbol Is Nothing Then
				m_IsoLiabilitySymbol = String.Empty
			End If
			If m_IsoCollisionSymbol Is Nothing Then
				m_IsoCollisionSymbol = String.Empty
			End If
			If m_IsoCompSymbol Is Nothing Then
				m_IsoCompSymbol = String.Empty
			End If
			If m_IsoPipMedpaySymbol Is Nothing Then
				m_IsoPipMedPaySymbol = String.Empty
			End If
			If m_ISOLiabilityCircularNumber Is Nothing Then
				m_ISOLiabilityCircularNumber = String.Empty
			End If
			If m_Height Is Nothing Then
				m_Height = String.Empty
			End If
			If m_ISOCircularNumber Is Nothing Then
				m_ISOCircularNumber = String.Empty
			End If
			If m_ISOPayloadCapacity Is Nothing Then
				m_ISOPayloadCapacity = String.Empty
			End If
			If m_ISOTonnageInfo Is Nothing Then
				m_ISOTonnageInfo = String.Empty
			End If
			If m_ISOStabilityInfo Is Nothing Then
				m_ISOStabilityInfo = String.Empty
			End If
			If m_ISOPerformanceInfo Is Nothing Then
				m_ISOPerformanceInfo = String.Empty
			End If
			If m_ISOBodyStyle Is Nothing Then
				m_ISOBodyStyle = String.Empty
			End If
			If m_LPMPCircularIndicator Is Nothing Then
				m_LPMPCircularIndicator = String.Empty
			End If
			' Missing description members also become "", so after deserialization none of the
			' description fields is Nothing.
			If m_AntiLockBrakesDescription Is Nothing Then
				m_AntiLockBrakesDescription = String.Empty
			End If
			If m_AntiTheftDescription Is Nothing Then
				m_AntiTheftDescription = String.Empty
			End If
			If m_BodyType Is Nothing Then
				m_BodyType = String.Empty
			End If
			If m_ClassDescription Is Nothing Then
				m_ClassDescription = String.Empty
			End If
			If m_CylindersDescription Is Nothing Then
				m_CylindersDescription = String.Empty
			End If
			If m_DayRunningLightsDescription Is Nothing Then
				m_DayRunningLightsDescription = String.Empty
			End If
			If m_EngineTypeDescription Is Nothing Then
				m_EngineTypeDescription = String.Empty
			End If
			If m_NonVehicleSeriesRatingPerformanceDescription Is Nothing Then
				m_NonVehicleSeriesRatingPerformanceDescription = String.Empty
			End If
			If m_PerformanceDescription Is Nothing Then
				m_PerformanceDescription = String.Empty
			End If
			If m_RestraintDescription Is Nothing Then
				m_RestraintDescription = String.Empty
			End If
			' Dates missing from the incoming data are turned back into empty dates here, matching
			' what OnSerializedMethod does on the sending side.
			If m_EffectiveDate.IsNothing() Then
				' Uses the same IsNothing test and SetToEmpty reset as OnSerializedMethod.
				m_EffectiveDate.SetToEmpty()
			End If
			' The Int32, Decimal and Boolean members need no step here. When they are absent they
			' are already 0 or False, which matches their field defaults.
			If m_LPMPSymbolDistributionDate.IsNothing() Then
				m_LPMPSymbolDistributionDate.SetToEmpty()
			End If

		End Sub

#End Region

	End Class

End Namespace
