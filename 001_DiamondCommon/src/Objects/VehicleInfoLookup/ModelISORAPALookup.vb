Namespace Objects.VehicleInfoLookup
    ''' <summary>
    ''' A row of the ModelISORAPA table on the Connection_Company connection, keyed by
    ''' modelisorapa_id. The DataTable attribute also names vin, serial_num and effective_date. The
    ''' record carries the vehicle's identity, body and engine data, plus ISO symbols, relativities
    ''' and component factors for each coverage, and is exchanged as a WCF data contract. Wire names
    ''' come from each DataMember Name and the contract namespace, not from the field names.
    ''' Renaming a field leaves the message unchanged, but changing a Name or the namespace breaks
    ''' existing readers of the contract.
    ''' </summary>
    <Serializable()> _
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <Attributes.DataLoader("Connection_Company", "ModelISORAPA")> _
    <Attributes.DataTable("Connection_Company", "ModelISORAPA", "modelisorapa_id", "vin", "serial_num", "effective_date")> _
    Public Class ModelISORAPALookup
        Inherits InsTableObject


#Region " Private Members "

        ''' <summary>
        ''' Row id. Its property setter assigns the field directly instead of going through
        ''' SetFieldValue. ConvertToGeneric writes it into both Id and ModelISOId, and
        ''' ConvertFromGeneric never sets it. A value of 0 is omitted from the message.
        ''' </summary>
        <Attributes.DataField("modelisorapa_id")> _
        <System.Runtime.Serialization.DataMember(Name:="ModelISORAPAId", EmitDefaultValue:=False)> _
        Protected m_ModelISORAPAId As Integer
        ''' <summary>
        ''' The vin column is one of the three columns the DataTable attribute lists after the key.
        ''' Both conversions copy the value unchanged to and from the generic Vin. A blank VIN is
        ''' dropped from the message and is an empty string again afterwards.
        ''' </summary>
        <Attributes.DataField("vin")> _
        <System.Runtime.Serialization.DataMember(Name:="Vin", EmitDefaultValue:=False)> _
        Protected m_Vin As String = String.Empty
        ''' <summary>
        ''' Loaded from serial_num, which the DataTable attribute also lists. It maps straight to
        ''' the generic SerialNum in both directions. The first list of every serialization handler
        ''' covers it.
        ''' </summary>
        <Attributes.DataField("serial_num")> _
        <System.Runtime.Serialization.DataMember(Name:="SerialNum", EmitDefaultValue:=False)> _
        Protected m_SerialNum As String = String.Empty
        ''' <summary>
        ''' Loaded from vin_change and copied both ways under the same name. All three serialization
        ''' handlers cover it, so blank or whitespace text never appears in the message.
        ''' </summary>
        <Attributes.DataField("vin_change")> _
        <System.Runtime.Serialization.DataMember(Name:="VinChange", EmitDefaultValue:=False)> _
        Protected m_VinChange As String = String.Empty
        ''' <summary>
        ''' An InsDateTime rather than a String. The serializing handlers switch an empty date to
        ''' its nothing state and back instead of nulling the field.
        ''' </summary>
        <Attributes.DataField("effective_date")> _
        <System.Runtime.Serialization.DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Protected m_EffectiveDate As InsDateTime
        ''' <summary>
        ''' The iso_restraint code. It crosses to the generic Restraint and back. Its text partner,
        ''' RestraintDescription, goes out to the generic record but is never read back.
        ''' </summary>
        <Attributes.DataField("iso_restraint")> _
        <System.Runtime.Serialization.DataMember(Name:="Restraint", EmitDefaultValue:=False)> _
        Protected m_Restraint As String = String.Empty
        ''' <summary>
        ''' Loaded from iso_abs. Both conversions copy it under the name AntiLockBrakes.
        ''' AntiLockBrakesDescription goes out beside it but ConvertFromGeneric ignores it.
        ''' </summary>
        <Attributes.DataField("iso_abs")> _
        <System.Runtime.Serialization.DataMember(Name:="AntiLockBrakes", EmitDefaultValue:=False)> _
        Protected m_AntiLockBrakes As String = String.Empty
        ''' <summary>
        ''' Kept as text in this class. Both conversions assign it directly to and from the generic
        ''' Cylinders member without parsing it. CylindersDescription travels out with it.
        ''' </summary>
        <Attributes.DataField("cylinders")> _
        <System.Runtime.Serialization.DataMember(Name:="Cylinders", EmitDefaultValue:=False)> _
        Protected m_Cylinders As String = String.Empty
        ''' <summary>
        ''' The iso_engine_type code. It is copied both ways. EngineTypeDescription, its text form,
        ''' only reaches the generic record.
        ''' </summary>
        <Attributes.DataField("iso_engine_type")> _
        <System.Runtime.Serialization.DataMember(Name:="EngineType", EmitDefaultValue:=False)> _
        Protected m_EngineType As String = String.Empty
        ''' <summary>
        ''' Loaded from iso_state_exception and copied both ways under the same name. A blank value
        ''' is left out of the message.
        ''' </summary>
        <Attributes.DataField("iso_state_exception")> _
        <System.Runtime.Serialization.DataMember(Name:="StateException", EmitDefaultValue:=False)> _
        Protected m_StateException As String = String.Empty
        ''' <summary>
        ''' Loaded from iso_symbol_change and copied both ways. ComponentChange, further down, is
        ''' handled the same way when serializing but takes part in neither conversion.
        ''' </summary>
        <Attributes.DataField("iso_symbol_change")> _
        <System.Runtime.Serialization.DataMember(Name:="SymbolChange", EmitDefaultValue:=False)> _
        Protected m_SymbolChange As String = String.Empty
        ''' <summary>
        ''' Loaded from iso_field_change. It goes to and from the generic FieldChange, and blank
        ''' text is dropped when serializing.
        ''' </summary>
        <Attributes.DataField("iso_field_change")> _
        <System.Runtime.Serialization.DataMember(Name:="FieldChange", EmitDefaultValue:=False)> _
        Protected m_FieldChange As String = String.Empty
        ''' <summary>
        ''' Integer key from isomake_id, so 0 is left out of the message and reads back as 0. The
        ''' Make text and this id are copied independently by both conversions, and nothing in this
        ''' class checks that they agree.
        ''' </summary>
        <Attributes.DataField("isomake_id")> _
        <System.Runtime.Serialization.DataMember(Name:="MakeId", EmitDefaultValue:=False)> _
        Protected m_MakeId As Integer
        ''' <summary>
        ''' Loaded from the model column and copied both ways. The generic record has no separate
        ''' member for SpecialInfoModel, so only this field carries the model text across.
        ''' </summary>
        <Attributes.DataField("model")> _
        <System.Runtime.Serialization.DataMember(Name:="Model", EmitDefaultValue:=False)> _
        Protected m_Model As String = String.Empty
        ''' <summary>
        ''' The column is body_style, but the wire name and the generic member are both
        ''' ISOBodyStyle. The field follows the wire name rather than the column name.
        ''' </summary>
        <Attributes.DataField("body_style")> _
        <System.Runtime.Serialization.DataMember(Name:="ISOBodyStyle", EmitDefaultValue:=False)> _
        Protected m_ISOBodyStyle As String = String.Empty
        ''' <summary>
        ''' Integer from iso_bodytype_id, so 0 is left out of the message. The id crosses both ways,
        ''' while the BodyType text from the bodytype column only goes out.
        ''' </summary>
        <Attributes.DataField("iso_bodytype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="BodyTypeId", EmitDefaultValue:=False)> _
        Protected m_BodyTypeId As Integer
        ''' <summary>
        ''' Held as text here, while the generic record holds a Decimal. ConvertToGeneric reads only
        ''' the leading number, so "2.4L" gives 2.4 and "" gives 0.
        ''' </summary>
        <Attributes.DataField("iso_engine_size")> _
        <System.Runtime.Serialization.DataMember(Name:="EngineSize", EmitDefaultValue:=False)> _
        Protected m_EngineSize As String = String.Empty
        ''' <summary>
        ''' Sent as DriveTrain by ConvertToGeneric and read back from DriveTrain.
        ''' </summary>
        <Attributes.DataField("iso_4wd")> _
        <System.Runtime.Serialization.DataMember(Name:="FourWheelDrive", EmitDefaultValue:=False)> _
        Protected m_FourWheelDrive As String = String.Empty
        ''' <summary>
        ''' Sent as both Perform and ISOPerformanceInfo, but read back only from Perform.
        ''' </summary>
        <Attributes.DataField("iso_perform")> _
        <System.Runtime.Serialization.DataMember(Name:="Perform", EmitDefaultValue:=False)> _
        Protected m_Perform As String = String.Empty
        ''' <summary>
        ''' Sent as ISOStabilityInfo and read back from it.
        ''' </summary>
        <Attributes.DataField("elec_stability", True)> _
        <System.Runtime.Serialization.DataMember(Name:="ElectronicStability", EmitDefaultValue:=False)> _
        Protected m_ElectronicStability As String = String.Empty
        ''' <summary>
        ''' Loaded from tonnage_info and copied both ways under ISOTonnageInfo. It is held as text,
        ''' so the conversions do no numeric handling of it.
        ''' </summary>
        <Attributes.DataField("tonnage_info")> _
        <System.Runtime.Serialization.DataMember(Name:="ISOTonnageInfo", EmitDefaultValue:=False)> _
        Protected m_ISOTonnageInfo As String = String.Empty
        ''' <summary>
        ''' Loaded from payload_capacity and held as text, like the tonnage. Both conversions copy
        ''' it, and a blank value is dropped when serializing.
        ''' </summary>
        <Attributes.DataField("payload_capacity")> _
        <System.Runtime.Serialization.DataMember(Name:="ISOPayloadCapacity", EmitDefaultValue:=False)> _
        Protected m_ISOPayloadCapacity As String = String.Empty
        ''' <summary>
        ''' Neither conversion copies this field, and none of the three serialization handlers names
        ''' it. An empty value is therefore written as an empty element. A message that omits the
        ''' member leaves the field as Nothing after deserializing, because no handler restores it.
        ''' </summary>
        <Attributes.DataField("comp_coll_symbol_capping")> _
        <System.Runtime.Serialization.DataMember(Name:="CompCollSymbolCapping", EmitDefaultValue:=False)> _
        Protected m_CompCollSymbolCapping As String = String.Empty
        ''' <summary>
        ''' Loaded from full_model; appears on the generic side as Description.
        ''' </summary>
        <Attributes.DataField("full_model")> _
        <System.Runtime.Serialization.DataMember(Name:="ModelDescription", EmitDefaultValue:=False)> _
        Protected m_ModelDescription As String = String.Empty
        ''' <summary>
        ''' The selector travels as the generic SpecialInfo; the related Model, Body, Engine,
        ''' Restraint, Transmission and Other texts follow it.
        ''' </summary>
        <Attributes.DataField("special_info_selector")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoSelector", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoSelector As String = String.Empty
        ''' <summary>
        ''' This is the one SpecialInfo text with no generic counterpart. It appears only in the
        ''' second list of each handler, so it is still nulled when blank and restored afterwards.
        ''' </summary>
        <Attributes.DataField("special_info_model")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoModel", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoModel As String = String.Empty
        ''' <summary>
        ''' Crosses to and from the generic BodyInfo. Each handler covers it only in its second
        ''' list, not its first, with the same effect.
        ''' </summary>
        <Attributes.DataField("special_info_body")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoBody", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoBody As String = String.Empty
        ''' <summary>
        ''' Mapped to the generic EngineInfo in both directions. Each handler names it in both of
        ''' its lists, and the second check finds nothing left to change.
        ''' </summary>
        <Attributes.DataField("special_info_engine")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoEngine", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoEngine As String = String.Empty
        ''' <summary>
        ''' Mapped to the generic RestraintInfo both ways. Like SpecialInfoEngine, it appears in
        ''' both lists of each handler.
        ''' </summary>
        <Attributes.DataField("special_info_restraint")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoRestraint", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoRestraint As String = String.Empty
        ''' <summary>
        ''' Mapped to the generic TransmissionInfo both ways. It is nulled when blank before writing
        ''' and restored after writing and after reading.
        ''' </summary>
        <Attributes.DataField("special_info_transmission")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoTransmission", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoTransmission As String = String.Empty
        ''' <summary>
        ''' Mapped to the generic OtherInfo in both directions. The SpecialInfoOtherGA and
        ''' SpecialInfoOtherIS variants stay on this object.
        ''' </summary>
        <Attributes.DataField("special_info_other")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoOther", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoOther As String = String.Empty
        ''' <summary>
        ''' Loaded from iso_day_running_lights and copied both ways. DayRunningLightsDescription
        ''' goes out with it. The Decimal daytime lights discounts are separate fields that neither
        ''' conversion copies.
        ''' </summary>
        <Attributes.DataField("iso_day_running_lights")> _
        <System.Runtime.Serialization.DataMember(Name:="DayRunningLights", EmitDefaultValue:=False)> _
        Protected m_DayRunningLights As String = String.Empty
        ''' <summary>
        ''' Loaded from ncic_make. The generic member is spelled NcicMake, and both conversions use
        ''' that spelling.
        ''' </summary>
        <Attributes.DataField("ncic_make")> _
        <System.Runtime.Serialization.DataMember(Name:="NCICMake", EmitDefaultValue:=False)> _
        Protected m_NCICMake As String = String.Empty
        ''' <summary>
        ''' Kept as text and copied both ways under WheelBase. Length and Width, further down, are
        ''' text too, but the pre-serialization step does not null them.
        ''' </summary>
        <Attributes.DataField("iso_wheelbase")> _
        <System.Runtime.Serialization.DataMember(Name:="WheelBase", EmitDefaultValue:=False)> _
        Protected m_WheelBase As String = String.Empty
        ''' <summary>
        ''' Loaded from iso_class. It crosses both ways under Class. ClassDescription, from the
        ''' class column, goes out only.
        ''' </summary>
        <Attributes.DataField("iso_class")> _
        <System.Runtime.Serialization.DataMember(Name:="Class", EmitDefaultValue:=False)> _
        Protected m_Class As String = String.Empty
        ''' <summary>
        ''' Loaded from iso_antitheft and copied both ways. AntiTheftDescription, from the antitheft
        ''' column, is sent but not read back.
        ''' </summary>
        <Attributes.DataField("iso_antitheft")> _
        <System.Runtime.Serialization.DataMember(Name:="AntiTheft", EmitDefaultValue:=False)> _
        Protected m_AntiTheft As String = String.Empty
        ''' <summary>
        ''' Integer weights and horsepower are omitted from the message when 0 and reach the generic
        ''' record unchanged.
        ''' </summary>
        <Attributes.DataField("curb_weight")> _
        <System.Runtime.Serialization.DataMember(Name:="CurbWeight", EmitDefaultValue:=False)> _
        Protected m_CurbWeight As Integer
        ''' <summary>
        ''' Named ISOGrossVehicleWeight on the generic side.
        ''' </summary>
        <Attributes.DataField("gross_vehicle_weight")> _
        <System.Runtime.Serialization.DataMember(Name:="GrossVehicleWeight", EmitDefaultValue:=False)> _
        Protected m_GrossVehicleWeight As Integer
        ''' <summary>
        ''' Height is text while the weights are Integers. A blank Height is dropped from the
        ''' message, but a weight is dropped only when it is exactly 0.
        ''' </summary>
        <Attributes.DataField("height")> _
        <System.Runtime.Serialization.DataMember(Name:="Height", EmitDefaultValue:=False)> _
        Protected m_Height As String = String.Empty
        ''' <summary>
        ''' Integer horsepower from the horsepower column. Both conversions copy it under the same
        ''' name.
        ''' </summary>
        <Attributes.DataField("horsepower")> _
        <System.Runtime.Serialization.DataMember(Name:="Horsepower", EmitDefaultValue:=False)> _
        Protected m_Horsepower As Integer
        ''' <summary>
        ''' Handled in the second list of each handler. Unlike the non-GA CompCollSymbolCapping, all
        ''' three handlers cover it. Neither conversion copies it.
        ''' </summary>
        <Attributes.DataField("comp_coll_symbol_capping_ga")> _
        <System.Runtime.Serialization.DataMember(Name:="CompCollSymbolCappingGA", EmitDefaultValue:=False)> _
        Protected m_CompCollSymbolCappingGA As String = String.Empty
        ''' <summary>
        ''' First of the GA SpecialInfo texts. They parallel the plain SpecialInfo set, but only the
        ''' plain set reaches the generic record.
        ''' </summary>
        <Attributes.DataField("special_info_selector_ga")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoSelectorGA", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoSelectorGA As String = String.Empty
        ''' <summary>
        ''' GA model text. Only the serialization handlers touch it.
        ''' </summary>
        <Attributes.DataField("special_info_model_ga")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoModelGA", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoModelGA As String = String.Empty
        ''' <summary>
        ''' GA body text. It is nulled when blank and restored, and is not converted.
        ''' </summary>
        <Attributes.DataField("special_info_body_ga")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoBodyGA", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoBodyGA As String = String.Empty
        ''' <summary>
        ''' GA engine text. It is kept on this object and in the message only.
        ''' </summary>
        <Attributes.DataField("special_info_engine_ga")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoEngineGA", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoEngineGA As String = String.Empty
        ''' <summary>
        ''' GA restraint text. The handling is the same as the other GA texts.
        ''' </summary>
        <Attributes.DataField("special_info_restraint_ga")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoRestraintGA", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoRestraintGA As String = String.Empty
        ''' <summary>
        ''' GA transmission text. The generic TransmissionInfo is fed from the plain field, not this
        ''' one.
        ''' </summary>
        <Attributes.DataField("special_info_transmission_ga")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoTransmissionGA", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoTransmissionGA As String = String.Empty
        ''' <summary>
        ''' GA other text. Last of the GA SpecialInfo set.
        ''' </summary>
        <Attributes.DataField("special_info_other_ga")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoOtherGA", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoOtherGA As String = String.Empty
        ''' <summary>
        ''' Held as text. ConvertToGeneric needs whole-number text such as "2015" and throws on the
        ''' empty default.
        ''' </summary>
        <Attributes.DataField("year")> _
        <System.Runtime.Serialization.DataMember(Name:="Year", EmitDefaultValue:=False)> _
        Protected m_Year As String = String.Empty
        ''' <summary>
        ''' Loaded from the make column and copied both ways. A blank Make is dropped from the
        ''' message and comes back as String.Empty.
        ''' </summary>
        <Attributes.DataField("make", True)> _
        <System.Runtime.Serialization.DataMember(Name:="Make", EmitDefaultValue:=False)> _
        Protected m_Make As String = String.Empty
        ''' <summary>
        ''' IIN and Year2Digit have no DataField attribute, unlike the fields around them. IIN maps
        ''' to the generic InsuranceIdentificationNumber in both conversions; Year2Digit takes part
        ''' in neither.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="IIN", EmitDefaultValue:=False)> _
        Protected m_IIN As String = String.Empty
        ''' <summary>
        ''' Although both conversions skip it, it is still nulled when blank before writing and set
        ''' back to String.Empty afterwards, like Year.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Year2Digit", EmitDefaultValue:=False)> _
        Protected m_Year2Digit As String = String.Empty
        ''' <summary>
        ''' Loaded from isocollisionsymbol. ConvertToGeneric reads it through ToString, so the field
        ''' must not be Nothing at that point. ConvertFromGeneric writes the generic
        ''' IsoCollisionSymbol back into it.
        ''' </summary>
        <Attributes.DataField("isocollisionsymbol", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCollisionSymbol", EmitDefaultValue:=False)> _
        Protected m_IsoCollisionSymbol As String = String.Empty
        ''' <summary>
        ''' The relativities, components and discounts are Decimals with EmitDefaultValue:=False. A
        ''' value of exactly 0 is left out of the message and reads back as 0, so on the wire a zero
        ''' relativity and a missing one look the same. None of the Decimal fields are copied by the
        ''' conversion methods.
        ''' </summary>
        <Attributes.DataField("iso_collision_indicated_symbol_relativity", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCollisionIndicatedSymbolRelativity", EmitDefaultValue:=False)> _
        Protected m_IsoCollisionIndicatedSymbolRelativity As Decimal
        ''' <summary>
        ''' Decimals are value types and cannot hold Nothing, so no handler touches them. 0 is the
        ''' only value the serializer leaves out.
        ''' </summary>
        <Attributes.DataField("iso_collision_newprice_relativity", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCollisionNewPriceRelativity", EmitDefaultValue:=False)> _
        Protected m_IsoCollisionNewPriceRelativity As Decimal
        ''' <summary>
        ''' Luxury price addition relativity for collision. It stays on this object and in the
        ''' message.
        ''' </summary>
        <Attributes.DataField("iso_collision_luxuryprice_addition_relativity", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCollisionLuxuryPriceAdditionRelativity", EmitDefaultValue:=False)> _
        Protected m_IsoCollisionLuxuryPriceAdditionRelativity As Decimal
        ''' <summary>
        ''' The collision components come in frequency and severity pairs: one pair for body style
        ''' and dimensions, one for performance and safety.
        ''' </summary>
        <Attributes.DataField("iso_collision_frequency_bodystyle_dim_component", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCollisionFrequencyBodyStyleDimensionsComponent", EmitDefaultValue:=False)> _
        Protected m_IsoCollisionFrequencyBodyStyleDimensionsComponent As Decimal
        ''' <summary>
        ''' Severity partner of the component above. Nothing in this class combines the two or
        ''' derives one from the other.
        ''' </summary>
        <Attributes.DataField("iso_collision_severity_bodystyle_dim_component", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCollisionSeverityBodyStyleDimensionsComponent", EmitDefaultValue:=False)> _
        Protected m_IsoCollisionSeverityBodyStyleDimensionsComponent As Decimal
        ''' <summary>
        ''' Frequency component for performance and safety on collision.
        ''' </summary>
        <Attributes.DataField("iso_collision_frequency_performance_safety_component", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCollisionFrequencyPerformanceSafetyComponent", EmitDefaultValue:=False)> _
        Protected m_IsoCollisionFrequencyPerformanceSafetyComponent As Decimal
        ''' <summary>
        ''' Severity partner of the performance and safety component.
        ''' </summary>
        <Attributes.DataField("iso_collision_severity_performance_safety_component", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCollisionSeverityPerformanceSafetyComponent", EmitDefaultValue:=False)> _
        Protected m_IsoCollisionSeverityPerformanceSafetyComponent As Decimal
        ''' <summary>
        ''' The collision-side daytime running lights discount. The liability coverages carry their
        ''' own values in the IsoCSL, BI, PD, PIP and MedPay DaytimeLightsDiscount fields.
        ''' </summary>
        <Attributes.DataField("iso_discount_for_daytime_running_lights", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoDiscountForDaytimeRunningLights", EmitDefaultValue:=False)> _
        Protected m_IsoDiscountForDaytimeRunningLights As Decimal
        ''' <summary>
        ''' Loaded from isocompsymbol. Like the collision symbol, it reaches the generic record
        ''' through a ToString call that needs a non-Nothing value, and it is copied back by
        ''' ConvertFromGeneric.
        ''' </summary>
        <Attributes.DataField("isocompsymbol", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCompSymbol", EmitDefaultValue:=False)> _
        Protected m_IsoCompSymbol As String = String.Empty
        ''' <summary>
        ''' Pairs with IsoCompSymbol the way the collision relativity pairs with IsoCollisionSymbol.
        ''' The symbol crosses to the generic record, but the relativity does not.
        ''' </summary>
        <Attributes.DataField("iso_comp_indicated_symbol_relativity", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCompIndicatedSymbolRelativity", EmitDefaultValue:=False)> _
        Protected m_IsoCompIndicatedSymbolRelativity As Decimal
        ''' <summary>
        ''' New-price relativity for comprehensive. It is the comp counterpart of
        ''' IsoCollisionNewPriceRelativity.
        ''' </summary>
        <Attributes.DataField("iso_comp_newprice_relativity", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCompNewPriceRelativity", EmitDefaultValue:=False)> _
        Protected m_IsoCompNewPriceRelativity As Decimal
        ''' <summary>
        ''' Luxury price addition relativity for comprehensive.
        ''' </summary>
        <Attributes.DataField("iso_comp_luxuryprice_addition_relativity", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCompLuxuryPriceAdditionRelativity", EmitDefaultValue:=False)> _
        Protected m_IsoCompLuxuryPriceAdditionRelativity As Decimal
        ''' <summary>
        ''' Comprehensive has five frequency components: theft, vandalism and fire; wind and water;
        ''' animal; other loss; and glass. Each has a severity partner further down.
        ''' </summary>
        <Attributes.DataField("iso_comp_frequency_theft_vand_fire_component", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCompFrequencyTheftVandalismFireComponent", EmitDefaultValue:=False)> _
        Protected m_IsoCompFrequencyTheftVandalismFireComponent As Decimal
        ''' <summary>
        ''' Frequency component for wind and water.
        ''' </summary>
        <Attributes.DataField("iso_comp_frequency_wind_water_component", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCompFrequencyWindWaterComponent", EmitDefaultValue:=False)> _
        Protected m_IsoCompFrequencyWindWaterComponent As Decimal
        ''' <summary>
        ''' Frequency component for animal losses.
        ''' </summary>
        <Attributes.DataField("iso_comp_frequency_animal_component", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCompFrequencyAnimalComponent", EmitDefaultValue:=False)> _
        Protected m_IsoCompFrequencyAnimalComponent As Decimal
        ''' <summary>
        ''' Frequency component for other losses.
        ''' </summary>
        <Attributes.DataField("iso_comp_frequency_other_loss_component", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCompFrequencyOtherLossComponent", EmitDefaultValue:=False)> _
        Protected m_IsoCompFrequencyOtherLossComponent As Decimal
        ''' <summary>
        ''' Frequency component for glass. It is the last of the five frequency values.
        ''' </summary>
        <Attributes.DataField("iso_comp_frequency_glass_component", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCompFrequencyGlassComponent", EmitDefaultValue:=False)> _
        Protected m_IsoCompFrequencyGlassComponent As Decimal
        ''' <summary>
        ''' First of the five comprehensive severity components. They mirror the frequency list in
        ''' the same order.
        ''' </summary>
        <Attributes.DataField("iso_comp_severity_theft_vand_fire_component", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCompSeverityTheftVandalismFireComponent", EmitDefaultValue:=False)> _
        Protected m_IsoCompSeverityTheftVandalismFireComponent As Decimal
        ''' <summary>
        ''' Severity component for wind and water.
        ''' </summary>
        <Attributes.DataField("iso_comp_severity_wind_water_component", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCompSeverityWindWaterComponent", EmitDefaultValue:=False)> _
        Protected m_IsoCompSeverityWindWaterComponent As Decimal
        ''' <summary>
        ''' Severity component for animal losses.
        ''' </summary>
        <Attributes.DataField("iso_comp_severity_animal_component", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCompSeverityAnimalComponent", EmitDefaultValue:=False)> _
        Protected m_IsoCompSeverityAnimalComponent As Decimal
        ''' <summary>
        ''' Severity component for other losses.
        ''' </summary>
        <Attributes.DataField("iso_comp_severity_other_loss_component", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCompSeverityOtherLossComponent", EmitDefaultValue:=False)> _
        Protected m_IsoCompSeverityOtherLossComponent As Decimal
        ''' <summary>
        ''' Severity component for glass. It closes the comprehensive block.
        ''' </summary>
        <Attributes.DataField("iso_comp_severity_glass_component", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCompSeverityGlassComponent", EmitDefaultValue:=False)> _
        Protected m_IsoCompSeverityGlassComponent As Decimal
        ''' <summary>
        ''' The GA symbols are nulled when blank before serializing and restored afterwards, but
        ''' neither conversion method copies them.
        ''' </summary>
        <Attributes.DataField("isocollisionsymbolga", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCollisionSymbolGA", EmitDefaultValue:=False)> _
        Protected m_IsoCollisionSymbolGA As String = String.Empty
        ''' <summary>
        ''' GA comp symbol. The plain IsoCompSymbol crosses to the generic record, but this variant
        ''' does not.
        ''' </summary>
        <Attributes.DataField("isocompsymbolga", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCompSymbolGA", EmitDefaultValue:=False)> _
        Protected m_IsoCompSymbolGA As String = String.Empty
        ''' <summary>
        ''' The liability capping fields and the CSL, BI, PD, PIP and MedPay symbols stay within
        ''' this class; the generic record only receives IsoPipMedpaySymbol.
        ''' </summary>
        <Attributes.DataField("liability_symbol_capping")> _
        <System.Runtime.Serialization.DataMember(Name:="LiabilitySymbolCapping", EmitDefaultValue:=False)> _
        Protected m_LiabilitySymbolCapping As String = String.Empty
        ''' <summary>
        ''' The CSL symbol has no generic counterpart, unlike the collision and comp symbols. It is
        ''' nulled when blank in the second list of each handler.
        ''' </summary>
        <Attributes.DataField("iso_csl_symbol", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCSLSymbol", EmitDefaultValue:=False)> _
        Protected m_IsoCSLSymbol As String = String.Empty
        ''' <summary>
        ''' BI symbol. It is handled like the CSL symbol.
        ''' </summary>
        <Attributes.DataField("iso_bi_symbol", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoBISymbol", EmitDefaultValue:=False)> _
        Protected m_IsoBISymbol As String = String.Empty
        ''' <summary>
        ''' PD symbol. It is handled like the CSL symbol.
        ''' </summary>
        <Attributes.DataField("iso_pd_symbol", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPDSymbol", EmitDefaultValue:=False)> _
        Protected m_IsoPDSymbol As String = String.Empty
        ''' <summary>
        ''' A separate field from IsoPipMedpaySymbol further down, which has its own column. This
        ''' one appears only in the handlers' second lists.
        ''' </summary>
        <Attributes.DataField("iso_pip_symbol", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPIPSymbol", EmitDefaultValue:=False)> _
        Protected m_IsoPIPSymbol As String = String.Empty
        ''' <summary>
        ''' MedPay symbol. It is kept on this object and in the message.
        ''' </summary>
        <Attributes.DataField("iso_medpay_symbol", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoMedPaySymbol", EmitDefaultValue:=False)> _
        Protected m_IsoMedPaySymbol As String = String.Empty
        ''' <summary>
        ''' GA liability capping text. All three handlers cover it in their second lists.
        ''' </summary>
        <Attributes.DataField("liability_symbol_capping_ga")> _
        <System.Runtime.Serialization.DataMember(Name:="LiabilitySymbolCappingGA", EmitDefaultValue:=False)> _
        Protected m_LiabilitySymbolCappingGA As String = String.Empty
        ''' <summary>
        ''' GA CSL symbol, first of the five GA liability symbols.
        ''' </summary>
        <Attributes.DataField("iso_csl_symbol_ga", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCSLSymbolGA", EmitDefaultValue:=False)> _
        Protected m_IsoCSLSymbolGA As String = String.Empty
        ''' <summary>
        ''' GA BI symbol.
        ''' </summary>
        <Attributes.DataField("iso_bi_symbol_ga", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoBISymbolGA", EmitDefaultValue:=False)> _
        Protected m_IsoBISymbolGA As String = String.Empty
        ''' <summary>
        ''' GA PD symbol.
        ''' </summary>
        <Attributes.DataField("iso_pd_symbol_ga", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPDSymbolGA", EmitDefaultValue:=False)> _
        Protected m_IsoPDSymbolGA As String = String.Empty
        ''' <summary>
        ''' GA PIP symbol.
        ''' </summary>
        <Attributes.DataField("iso_pip_symbol_ga", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPIPSymbolGA", EmitDefaultValue:=False)> _
        Protected m_IsoPIPSymbolGA As String = String.Empty
        ''' <summary>
        ''' GA MedPay symbol, the last of the GA liability symbols.
        ''' </summary>
        <Attributes.DataField("iso_medpay_symbol_ga", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoMedPaySymbolGA", EmitDefaultValue:=False)> _
        Protected m_IsoMedPaySymbolGA As String = String.Empty
        ''' <summary>
        ''' Each indicated symbol sits next to its Decimal relativity. The symbols follow the
        ''' blank-to-Nothing rule when serializing, while a relativity of 0 is omitted.
        ''' </summary>
        <Attributes.DataField("iso_csl_indicated_symbol", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCSLIndicatedSymbol", EmitDefaultValue:=False)> _
        Protected m_IsoCSLIndicatedSymbol As String = String.Empty
        ''' <summary>
        ''' CSL relativity. After a trip through the message, a relativity of 0 and a missing one
        ''' cannot be told apart.
        ''' </summary>
        <Attributes.DataField("iso_csl_indicated_symbol_relativity", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCSLIndicatedSymbolRelativity", EmitDefaultValue:=False)> _
        Protected m_IsoCSLIndicatedSymbolRelativity As Decimal
        ''' <summary>
        ''' BI indicated symbol. It is nulled when blank in the second list, with the other
        ''' indicated symbols.
        ''' </summary>
        <Attributes.DataField("iso_bi_indicated_symbol", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoBIIndicatedSymbol", EmitDefaultValue:=False)> _
        Protected m_IsoBIIndicatedSymbol As String = String.Empty
        ''' <summary>
        ''' BI relativity, paired with the symbol above.
        ''' </summary>
        <Attributes.DataField("iso_bi_indicated_symbol_relativity", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoBIIndicatedSymbolRelativity", EmitDefaultValue:=False)> _
        Protected m_IsoBIIndicatedSymbolRelativity As Decimal
        ''' <summary>
        ''' PD indicated symbol.
        ''' </summary>
        <Attributes.DataField("iso_pd_indicated_symbol", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPDIndicatedSymbol", EmitDefaultValue:=False)> _
        Protected m_IsoPDIndicatedSymbol As String = String.Empty
        ''' <summary>
        ''' PD relativity.
        ''' </summary>
        <Attributes.DataField("iso_pd_indicated_symbol_relativity", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPDIndicatedSymbolRelativity", EmitDefaultValue:=False)> _
        Protected m_IsoPDIndicatedSymbolRelativity As Decimal
        ''' <summary>
        ''' PIP indicated symbol.
        ''' </summary>
        <Attributes.DataField("iso_pip_indicated_symbol", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPIPIndicatedSymbol", EmitDefaultValue:=False)> _
        Protected m_IsoPIPIndicatedSymbol As String = String.Empty
        ''' <summary>
        ''' PIP relativity.
        ''' </summary>
        <Attributes.DataField("iso_pip_indicated_symbol_relativity", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPIPIndicatedSymbolRelativity", EmitDefaultValue:=False)> _
        Protected m_IsoPIPIndicatedSymbolRelativity As Decimal
        ''' <summary>
        ''' MedPay indicated symbol.
        ''' </summary>
        <Attributes.DataField("iso_medpay_indicated_symbol", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoMedPayIndicatedSymbol", EmitDefaultValue:=False)> _
        Protected m_IsoMedPayIndicatedSymbol As String = String.Empty
        ''' <summary>
        ''' MedPay relativity, the last of the indicated pairs.
        ''' </summary>
        <Attributes.DataField("iso_medpay_indicated_symbol_relativity", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoMedPayIndicatedSymbolRelativity", EmitDefaultValue:=False)> _
        Protected m_IsoMedPayIndicatedSymbolRelativity As Decimal
        ''' <summary>
        ''' BI, PD, PIP and MedPay each carry the same three components: body style and dimensions,
        ''' performance and safety, and price new experience. CSL has no components in this class.
        ''' </summary>
        <Attributes.DataField("iso_bi_bodystyle_dim_componeent", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoBIBodyStyleDimComponent", EmitDefaultValue:=False)> _
        Protected m_IsoBIBodyStyleDimComponent As Decimal
        ''' <summary>
        ''' BI performance and safety component.
        ''' </summary>
        <Attributes.DataField("iso_bi_performance_safety_componeent", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoBIPerformanceSafetyComponent", EmitDefaultValue:=False)> _
        Protected m_IsoBIPerformanceSafetyComponent As Decimal
        ''' <summary>
        ''' BI price new experience component.
        ''' </summary>
        <Attributes.DataField("iso_bi_pricenew_experience_componeent", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoBIPriceNewExperienceComponent", EmitDefaultValue:=False)> _
        Protected m_IsoBIPriceNewExperienceComponent As Decimal
        ''' <summary>
        ''' PD body style and dimensions component. It starts the PD group of three.
        ''' </summary>
        <Attributes.DataField("iso_pd_bodystyle_dim_componeent", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPDBodyStyleDimComponent", EmitDefaultValue:=False)> _
        Protected m_IsoPDBodyStyleDimComponent As Decimal
        ''' <summary>
        ''' PD performance and safety component.
        ''' </summary>
        <Attributes.DataField("iso_pd_performance_safety_componeent", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPDPerformanceSafetyComponent", EmitDefaultValue:=False)> _
        Protected m_IsoPDPerformanceSafetyComponent As Decimal
        ''' <summary>
        ''' PD price new experience component.
        ''' </summary>
        <Attributes.DataField("iso_pd_pricenew_experience_componeent", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPDPriceNewExperienceComponent", EmitDefaultValue:=False)> _
        Protected m_IsoPDPriceNewExperienceComponent As Decimal
        ''' <summary>
        ''' PIP body style and dimensions component. It starts the PIP group.
        ''' </summary>
        <Attributes.DataField("iso_pip_bodystyle_dim_componeent", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPIPBodyStyleDimComponent", EmitDefaultValue:=False)> _
        Protected m_IsoPIPBodyStyleDimComponent As Decimal
        ''' <summary>
        ''' PIP performance and safety component.
        ''' </summary>
        <Attributes.DataField("iso_pip_performance_safety_componeent", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPIPPerformanceSafetyComponent", EmitDefaultValue:=False)> _
        Protected m_IsoPIPPerformanceSafetyComponent As Decimal
        ''' <summary>
        ''' PIP price new experience component.
        ''' </summary>
        <Attributes.DataField("iso_pip_pricenew_experience_componeent", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPIPPriceNewExperienceComponent", EmitDefaultValue:=False)> _
        Protected m_IsoPIPPriceNewExperienceComponent As Decimal
        ''' <summary>
        ''' MedPay body style and dimensions component. It starts the MedPay group.
        ''' </summary>
        <Attributes.DataField("iso_medpay_bodystyle_dim_componeent", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoMedPayBodyStyleDimComponent", EmitDefaultValue:=False)> _
        Protected m_IsoMedPayBodyStyleDimComponent As Decimal
        ''' <summary>
        ''' MedPay performance and safety component.
        ''' </summary>
        <Attributes.DataField("iso_medpay_performance_safety_componeent", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoMedPayPerformanceSafetyComponent", EmitDefaultValue:=False)> _
        Protected m_IsoMedPayPerformanceSafetyComponent As Decimal
        ''' <summary>
        ''' MedPay price new experience component. It closes the component block.
        ''' </summary>
        <Attributes.DataField("iso_medpay_pricenew_experience_componeent", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoMedPayPriceNewExperienceComponent", EmitDefaultValue:=False)> _
        Protected m_IsoMedPayPriceNewExperienceComponent As Decimal
        ''' <summary>
        ''' Daytime lights discounts exist for all five liability coverages, CSL included, unlike
        ''' the components above.
        ''' </summary>
        <Attributes.DataField("iso_csl_daytime_running_discount", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCSLDaytimeLightsDiscount", EmitDefaultValue:=False)> _
        Protected m_IsoCSLDaytimeLightsDiscount As Decimal
        ''' <summary>
        ''' BI daytime lights discount.
        ''' </summary>
        <Attributes.DataField("iso_bi_daytime_running_discount", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoBIDaytimeLightsDiscount", EmitDefaultValue:=False)> _
        Protected m_IsoBIDaytimeLightsDiscount As Decimal
        ''' <summary>
        ''' PD daytime lights discount.
        ''' </summary>
        <Attributes.DataField("iso_pd_daytime_running_discount", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPDDaytimeLightsDiscount", EmitDefaultValue:=False)> _
        Protected m_IsoPDDaytimeLightsDiscount As Decimal
        ''' <summary>
        ''' PIP daytime lights discount.
        ''' </summary>
        <Attributes.DataField("iso_pip_daytime_running_discount", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPIPDaytimeLightsDiscount", EmitDefaultValue:=False)> _
        Protected m_IsoPIPDaytimeLightsDiscount As Decimal
        ''' <summary>
        ''' MedPay daytime lights discount.
        ''' </summary>
        <Attributes.DataField("iso_medpay_daytime_running_discount", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoMedPayDaytimeLightsDiscount", EmitDefaultValue:=False)> _
        Protected m_IsoMedPayDaytimeLightsDiscount As Decimal
        ''' <summary>
        ''' Loaded from component_change. It is nulled when blank in the second list. Unlike
        ''' SymbolChange and FieldChange, it does not cross to the generic record.
        ''' </summary>
        <Attributes.DataField("component_change")> _
        <System.Runtime.Serialization.DataMember(Name:="ComponentChange", EmitDefaultValue:=False)> _
        Protected m_ComponentChange As String = String.Empty
        ''' <summary>
        ''' The IS special info texts are nulled when blank and restored in all three handlers, like
        ''' the GA texts, and are not part of either conversion.
        ''' </summary>
        <Attributes.DataField("special_info_selector_is")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoSelectorIS", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoSelectorIS As String = String.Empty
        ''' <summary>
        ''' IS model text.
        ''' </summary>
        <Attributes.DataField("special_info_model_is")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoModelIS", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoModelIS As String = String.Empty
        ''' <summary>
        ''' IS body text.
        ''' </summary>
        <Attributes.DataField("special_info_body_is")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoBodyIS", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoBodyIS As String = String.Empty
        ''' <summary>
        ''' IS engine text.
        ''' </summary>
        <Attributes.DataField("special_info_engine_is")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoEngineIS", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoEngineIS As String = String.Empty
        ''' <summary>
        ''' IS restraint text.
        ''' </summary>
        <Attributes.DataField("special_info_restraint_is")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoRestraintIS", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoRestraintIS As String = String.Empty
        ''' <summary>
        ''' IS transmission text.
        ''' </summary>
        <Attributes.DataField("special_info_transmission_is")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoTransmissionIS", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoTransmissionIS As String = String.Empty
        ''' <summary>
        ''' IS other text, the last of the IS set.
        ''' </summary>
        <Attributes.DataField("special_info_other_is")> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialInfoOtherIS", EmitDefaultValue:=False)> _
        Protected m_SpecialInfoOtherIS As String = String.Empty
        ''' <summary>
        ''' Anti-lock brake discounts, one per liability coverage including CSL. None crosses to the
        ''' generic record, and 0 is left out of the message.
        ''' </summary>
        <Attributes.DataField("iso_csl_antilock_brake_discount", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoCSLAntiLockBrakeDiscount", EmitDefaultValue:=False)> _
        Protected m_IsoCSLAntiLockBrakeDiscount As Decimal
        ''' <summary>
        ''' BI anti-lock brake discount.
        ''' </summary>
        <Attributes.DataField("iso_bi_antilock_brake_discount", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoBIAntiLockBrakeDiscount", EmitDefaultValue:=False)> _
        Protected m_IsoBIAntiLockBrakeDiscount As Decimal
        ''' <summary>
        ''' PD anti-lock brake discount.
        ''' </summary>
        <Attributes.DataField("iso_pd_antilock_brake_discount", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPDAntiLockBrakeDiscount", EmitDefaultValue:=False)> _
        Protected m_IsoPDAntiLockBrakeDiscount As Decimal
        ''' <summary>
        ''' PIP anti-lock brake discount.
        ''' </summary>
        <Attributes.DataField("iso_pip_antilock_brake_discount", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPIPAntiLockBrakeDiscount", EmitDefaultValue:=False)> _
        Protected m_IsoPIPAntiLockBrakeDiscount As Decimal
        ''' <summary>
        ''' MedPay anti-lock brake discount.
        ''' </summary>
        <Attributes.DataField("iso_medpay_antilock_brake_discount", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoMedPayAntiLockBrakeDiscount", EmitDefaultValue:=False)> _
        Protected m_IsoMedPayAntiLockBrakeDiscount As Decimal
        ''' <summary>
        ''' Loaded from lpmp_circular_indicator and copied both ways under the same name. It is
        ''' covered by the first list of each handler.
        ''' </summary>
        <Attributes.DataField("lpmp_circular_indicator")> _
        <System.Runtime.Serialization.DataMember(Name:="LPMPCircularIndicator", EmitDefaultValue:=False)> _
        Protected m_LPMPCircularIndicator As String = String.Empty
        ''' <summary>
        ''' The column is liability_circular_number, while the wire and generic names are
        ''' ISOLiabilityCircularNumber. It is copied both ways.
        ''' </summary>
        <Attributes.DataField("liability_circular_number")> _
        <System.Runtime.Serialization.DataMember(Name:="ISOLiabilityCircularNumber", EmitDefaultValue:=False)> _
        Protected m_ISOLiabilityCircularNumber As String = String.Empty
        ''' <summary>
        ''' The wire name keeps the underscore form LPMPSymbolDistribution_date, which the property
        ''' also uses, while the field name drops it. The generic member is spelled
        ''' LPMPSymbolDistribution_Date.
        ''' </summary>
        <Attributes.DataField("lpmp_symbol_distribution_date")> _
        <System.Runtime.Serialization.DataMember(Name:="LPMPSymbolDistribution_date", EmitDefaultValue:=False)> _
        Protected m_LPMPSymbolDistributionDate As InsDateTime
        ''' <summary>
        ''' Integer from iso_program_number, so 0 is omitted from the message. It is copied to and
        ''' from the generic record under the same name.
        ''' </summary>
        <Attributes.DataField("iso_program_number")> _
        <System.Runtime.Serialization.DataMember(Name:="IsoProgramNumber", EmitDefaultValue:=False)> _
        Protected m_IsoProgramNumber As Integer
        ''' <summary>
        ''' Sent to the generic record as PipMedPaySymbol and read back from the same member.
        ''' </summary>
        <Attributes.DataField("isopipmedpaysymbol", True)> _
        <System.Runtime.Serialization.DataMember(Name:="IsoPipMedpaySymbol", EmitDefaultValue:=False)> _
        Protected m_IsoPipMedpaySymbol As String = String.Empty
        ''' <summary>
        ''' Integer from iso_vehicletype_id. It is copied both ways, and 0 is left out of the
        ''' message.
        ''' </summary>
        <Attributes.DataField("iso_vehicletype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="VehicleTypeId", EmitDefaultValue:=False)> _
        Protected m_VehicleTypeId As Integer
        ''' <summary>
        ''' Chassis, Length, Width, BaseMSRP and the two indicators are copied both ways by the
        ''' conversions. Their string fields are not nulled before serializing, so an empty one is
        ''' written as an empty element, while a BaseMSRP of 0 is omitted.
        ''' </summary>
        <Attributes.DataField("chassis", False)> _
        <System.Runtime.Serialization.DataMember(Name:="Chassis", EmitDefaultValue:=False)> _
        Protected m_Chassis As String = String.Empty
        ''' <summary>
        ''' Kept as text. It is copied both ways and restored to String.Empty after writing or
        ''' reading if it was Nothing.
        ''' </summary>
        <Attributes.DataField("length", False)> _
        <System.Runtime.Serialization.DataMember(Name:="Length", EmitDefaultValue:=False)> _
        Protected m_Length As String = String.Empty
        ''' <summary>
        ''' Kept as text, like Length. The conversion and handler behaviour is the same.
        ''' </summary>
        <Attributes.DataField("width", False)> _
        <System.Runtime.Serialization.DataMember(Name:="Width", EmitDefaultValue:=False)> _
        Protected m_Width As String = String.Empty
        ''' <summary>
        ''' Integer, so unlike the text fields around it, 0 is left out of the message.
        ''' </summary>
        <Attributes.DataField("base_msrp", False)> _
        <System.Runtime.Serialization.DataMember(Name:="BaseMSRP", EmitDefaultValue:=False)> _
        Protected m_BaseMSRP As Integer
        ''' <summary>
        ''' Indicator text, copied both ways under the same name.
        ''' </summary>
        <Attributes.DataField("special_handling_indicator", False)> _
        <System.Runtime.Serialization.DataMember(Name:="SpecialHandlingIndicator", EmitDefaultValue:=False)> _
        Protected m_SpecialHandlingIndicator As String = String.Empty
        ''' <summary>
        ''' Indicator text, the last of the block described above.
        ''' </summary>
        <Attributes.DataField("interim_indicator", False)> _
        <System.Runtime.Serialization.DataMember(Name:="InterimIndicator", EmitDefaultValue:=False)> _
        Protected m_InterimIndicator As String = String.Empty
        ''' <summary>
        ''' This field has no initializer, so it stays Nothing until something assigns it. A Nothing
        ''' value is left out of the message, and OnDeserializedMethod does not create a dictionary,
        ''' so callers must check for Nothing before use. Neither conversion method reads or writes
        ''' it.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RAPASymbols", EmitDefaultValue:=False)> _
        Protected m_RAPASymbols As Dictionary(Of Integer, ModelISORAPALookup.RAPASymbol)

        ''' <summary>
        ''' Starts at 0, and 0 is omitted from the message. ConvertToGeneric sends it as text, and
        ''' ConvertFromGeneric parses it back, turning unparseable text into 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Errors", EmitDefaultValue:=False)> _
        Protected m_Errors As Integer = 0

        ''' <summary>
        ''' The description texts are sent to the generic record by ConvertToGeneric but are not
        ''' read back by ConvertFromGeneric. NonVehicleSeriesRatingPerformanceDescription takes part
        ''' in neither conversion.
        ''' </summary>
        <Attributes.DataField("antilockbrakes", True)> _
        <System.Runtime.Serialization.DataMember(Name:="AntiLockBrakesDescription", EmitDefaultValue:=False)> _
        Protected m_AntiLockBrakesDescription As String = String.Empty
        ''' <summary>
        ''' Loaded from the antitheft column. It goes to the generic AntiTheftDescription with the
        ''' AntiTheft code and is not read back.
        ''' </summary>
        <Attributes.DataField("antitheft", True)> _
        <System.Runtime.Serialization.DataMember(Name:="AntiTheftDescription", EmitDefaultValue:=False)> _
        Protected m_AntiTheftDescription As String = String.Empty
        ''' <summary>
        ''' Loaded from the bodytype column. It goes out as the generic BodyType beside BodyTypeId,
        ''' but only the id comes back.
        ''' </summary>
        <Attributes.DataField("bodytype", True)> _
        <System.Runtime.Serialization.DataMember(Name:="BodyType", EmitDefaultValue:=False)> _
        Protected m_BodyType As String = String.Empty
        ''' <summary>
        ''' Loaded from the class column. It travels out with Class.
        ''' </summary>
        <Attributes.DataField("class", True)> _
        <System.Runtime.Serialization.DataMember(Name:="ClassDescription", EmitDefaultValue:=False)> _
        Protected m_ClassDescription As String = String.Empty
        ''' <summary>
        ''' Loaded from cylindersdescription. It travels out with Cylinders.
        ''' </summary>
        <Attributes.DataField("cylindersdescription", True)> _
        <System.Runtime.Serialization.DataMember(Name:="CylindersDescription", EmitDefaultValue:=False)> _
        Protected m_CylindersDescription As String = String.Empty
        ''' <summary>
        ''' Loaded from dayrunninglights. It travels out with DayRunningLights.
        ''' </summary>
        <Attributes.DataField("dayrunninglights", True)> _
        <System.Runtime.Serialization.DataMember(Name:="DayRunningLightsDescription", EmitDefaultValue:=False)> _
        Protected m_DayRunningLightsDescription As String = String.Empty
        ''' <summary>
        ''' Loaded from enginetype. It travels out with EngineType.
        ''' </summary>
        <Attributes.DataField("enginetype", True)> _
        <System.Runtime.Serialization.DataMember(Name:="EngineTypeDescription", EmitDefaultValue:=False)> _
        Protected m_EngineTypeDescription As String = String.Empty
        ''' <summary>
        ''' Nulled when blank and restored in all three handlers like the other descriptions, but
        ''' neither conversion sends it.
        ''' </summary>
        <Attributes.DataField("nonvehicleseriesratingperformance", True)> _
        <System.Runtime.Serialization.DataMember(Name:="NonVehicleSeriesRatingPerformanceDescription", EmitDefaultValue:=False)> _
        Protected m_NonVehicleSeriesRatingPerformanceDescription As String = String.Empty
        ''' <summary>
        ''' Loaded from performance. It goes out as the generic PerformanceDescription next to
        ''' Perform.
        ''' </summary>
        <Attributes.DataField("performance", True)> _
        <System.Runtime.Serialization.DataMember(Name:="PerformanceDescription", EmitDefaultValue:=False)> _
        Protected m_PerformanceDescription As String = String.Empty
        ''' <summary>
        ''' Loaded from restraint. It goes out with the Restraint code, the last description sent by
        ''' ConvertToGeneric.
        ''' </summary>
        <Attributes.DataField("restraint", True)> _
        <System.Runtime.Serialization.DataMember(Name:="RestraintDescription", EmitDefaultValue:=False)> _
        Protected m_RestraintDescription As String = String.Empty

#End Region

#Region " Public Class RAPASymbol "

        ''' <summary>
        ''' One coverage's symbol with its relativity, component factors, discounts and capping
        ''' indicator, stored as the values of RAPASymbols. Its members share names with the outer
        ''' per-coverage fields, but nothing in this class fills one from the other. It has no
        ''' serialization handlers of its own, so its strings are not nulled before writing.
        ''' </summary>
        Public Class RAPASymbol
            Inherits InsObject

            ''' <summary>
            ''' Starts as String.Empty. No handler in this class nulls it, so an empty Symbol is
            ''' written as an empty element.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="Symbol", EmitDefaultValue:=False)> _
            Protected m_Symbol As String = String.Empty
            ''' <summary>
            ''' Relativity for the symbol above. As a Decimal with EmitDefaultValue:=False, a value
            ''' of 0 is left out.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="Relativity", EmitDefaultValue:=False)> _
            Protected m_Relativity As Decimal
            ''' <summary>
            ''' One of three general components. The outer class keeps these per coverage as
            ''' BodyStyleDim, PerformanceSafety and PriceNewExperience.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="BodyStyleDimensionComponent", EmitDefaultValue:=False)> _
            Protected m_BodyStyleDimensionComponent As Decimal
            ''' <summary>
            ''' Performance and safety component, the partner of the one above.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="PerformanceSafetyComponent", EmitDefaultValue:=False)> _
            Protected m_PerformanceSafetyComponent As Decimal
            ''' <summary>
            ''' Price new experience component.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="PriceNewExperienceComponent", EmitDefaultValue:=False)> _
            Protected m_PriceNewExperienceComponent As Decimal
            ''' <summary>
            ''' Daytime running light discount for this coverage.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="DaytimeRunningLightDiscount", EmitDefaultValue:=False)> _
            Protected m_DaytimeRunningLightDiscount As Decimal
            ''' <summary>
            ''' Anti-lock brake discount for this coverage.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="AntiLockBrakeDiscount", EmitDefaultValue:=False)> _
            Protected m_AntiLockBrakeDiscount As Decimal
            ''' <summary>
            ''' New-price relativity, matching the outer IsoCollision and IsoComp NewPriceRelativity
            ''' fields.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="NewPriceRelativity", EmitDefaultValue:=False)> _
            Protected m_NewPriceRelativity As Decimal
            ''' <summary>
            ''' Luxury price add-to relativity.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="LuxuryPriceAddToRelativity", EmitDefaultValue:=False)> _
            Protected m_LuxuryPriceAddToRelativity As Decimal
            ''' <summary>
            ''' First of the frequency components that mirror the comprehensive set in the outer
            ''' class.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="FrequencyTheftVandalismFireComponent", EmitDefaultValue:=False)> _
            Protected m_FrequencyTheftVandalismFireComponent As Decimal
            ''' <summary>
            ''' Frequency component for wind and water.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="FrequencyWindWaterComponent", EmitDefaultValue:=False)> _
            Protected m_FrequencyWindWaterComponent As Decimal
            ''' <summary>
            ''' Frequency component for animal losses.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="FrequencyAnimalComponent", EmitDefaultValue:=False)> _
            Protected m_FrequencyAnimalComponent As Decimal
            ''' <summary>
            ''' Frequency component for other losses.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="FrequencyOtherLossComponent", EmitDefaultValue:=False)> _
            Protected m_FrequencyOtherLossComponent As Decimal
            ''' <summary>
            ''' Frequency component for glass.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="FrequencyGlassComponent", EmitDefaultValue:=False)> _
            Protected m_FrequencyGlassComponent As Decimal
            ''' <summary>
            ''' First of the severity components, in the same order as the frequency list.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="SeverityTheftVandalismFireComponent", EmitDefaultValue:=False)> _
            Protected m_SeverityTheftVandalismFireComponent As Decimal
            ''' <summary>
            ''' Severity component for wind and water.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="SeverityWindWaterComponent", EmitDefaultValue:=False)> _
            Protected m_SeverityWindWaterComponent As Decimal
            ''' <summary>
            ''' Severity component for animal losses.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="SeverityAnimalComponent", EmitDefaultValue:=False)> _
            Protected m_SeverityAnimalComponent As Decimal
            ''' <summary>
            ''' Severity component for other losses.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="SeverityOtherLossComponent", EmitDefaultValue:=False)> _
            Protected m_SeverityOtherLossComponent As Decimal
            ''' <summary>
            ''' Severity component for glass.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="SeverityGlassComponent", EmitDefaultValue:=False)> _
            Protected m_SeverityGlassComponent As Decimal
            ''' <summary>
            ''' Severity body style and dimensions component. It is separate from
            ''' BodyStyleDimensionComponent above.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="SeverityBodyStyleDimensionComponent", EmitDefaultValue:=False)> _
            Protected m_SeverityBodyStyleDimensionComponent As Decimal
            ''' <summary>
            ''' Severity performance and safety component. It is separate from
            ''' PerformanceSafetyComponent.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="SeverityPerformanceSafetyComponent", EmitDefaultValue:=False)> _
            Protected m_SeverityPerformanceSafetyComponent As Decimal
            ''' <summary>
            ''' Decimal despite its name. 0 is omitted from the message.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="RelativityChar1", EmitDefaultValue:=False)> _
            Protected m_RelativityChar1 As Decimal
            ''' <summary>
            ''' Second value of the pair. It is a Decimal, like RelativityChar1.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="RelativityChar2", EmitDefaultValue:=False)> _
            Protected m_RelativityChar2 As Decimal
            ''' <summary>
            ''' Capping indicator text. It starts empty, and an empty value is written out.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="CappingIndicator", EmitDefaultValue:=False)> _
            Protected m_CappingIndicator As String = String.Empty
            ''' <summary>
            ''' A second symbol beside Symbol, with its own relativity below. Nothing here links the
            ''' two.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="RatingSymbol", EmitDefaultValue:=False)> _
            Protected m_RatingSymbol As String = String.Empty
            ''' <summary>
            ''' Relativity for RatingSymbol.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="RatingSymbolRelativity", EmitDefaultValue:=False)> _
            Protected m_RatingSymbolRelativity As Decimal

            ''' <summary>
            ''' As in the outer class, each setter passes its property name to SetFieldValue.
            ''' </summary>
            Public Property Symbol() As String
                Get
                    Return m_Symbol
                End Get
                Set(ByVal value As String)
                    ' The text passed to SetFieldValue matches the property name, as it does for
                    ' every setter of this nested class.
                    SetFieldValue(m_Symbol, value, "Symbol")
                End Set
            End Property

            ''' <summary>
            ''' The Relativity property exposes m_Relativity through SetFieldValue, like every
            ''' property of RAPASymbol.
            ''' </summary>
            Public Property Relativity() As Decimal
                Get
                    Return m_Relativity
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_Relativity, value, "Relativity")
                End Set
            End Property

            ''' <summary>
            ''' Exposes the body style and dimensions component.
            ''' </summary>
            Public Property BodyStyleDimensionComponent() As Decimal
                Get
                    Return m_BodyStyleDimensionComponent
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_BodyStyleDimensionComponent, value, "BodyStyleDimensionComponent")
                End Set
            End Property

            Public Property PerformanceSafetyComponent() As Decimal
                Get
                    Return m_PerformanceSafetyComponent
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_PerformanceSafetyComponent, value, "PerformanceSafetyComponent")
                End Set
            End Property

            Public Property PriceNewExperienceComponent() As Decimal
                Get
                    Return m_PriceNewExperienceComponent
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_PriceNewExperienceComponent, value, "PriceNewExperienceComponent")
                End Set
            End Property

            Public Property DaytimeRunningLightDiscount() As Decimal
                Get
                    Return m_DaytimeRunningLightDiscount
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_DaytimeRunningLightDiscount, value, "DaytimeRunningLightDiscount")
                End Set
            End Property

            Public Property AntiLockBrakeDiscount() As Decimal
                Get
                    Return m_AntiLockBrakeDiscount
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_AntiLockBrakeDiscount, value, "AntiLockBrakeDiscount")
                End Set
            End Property

            ''' <summary>
            ''' Exposes the new-price relativity. It is unrelated to the outer class fields of the
            ''' same kind.
            ''' </summary>
            Public Property NewPriceRelativity() As Decimal
                Get
                    Return m_NewPriceRelativity
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_NewPriceRelativity, value, "NewPriceRelativity")
                End Set
            End Property

            Public Property LuxuryPriceAddToRelativity() As Decimal
                Get
                    Return m_LuxuryPriceAddToRelativity
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_LuxuryPriceAddToRelativity, value, "LuxuryPriceAddToRelativity")
                End Set
            End Property

            ''' <summary>
            ''' Exposes the first frequency component.
            ''' </summary>
            Public Property FrequencyTheftVandalismFireComponent() As Decimal
                Get
                    Return m_FrequencyTheftVandalismFireComponent
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_FrequencyTheftVandalismFireComponent, value, "FrequencyTheftVandalismFireComponent")
                End Set
            End Property

            Public Property FrequencyWindWaterComponent() As Decimal
                Get
                    Return m_FrequencyWindWaterComponent
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_FrequencyWindWaterComponent, value, "FrequencyWindWaterComponent")
                End Set
            End Property

            Public Property FrequencyAnimalComponent() As Decimal
                Get
                    Return m_FrequencyAnimalComponent
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_FrequencyAnimalComponent, value, "FrequencyAnimalComponent")
                End Set
            End Property

            Public Property FrequencyOtherLossComponent() As Decimal
                Get
                    Return m_FrequencyOtherLossComponent
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_FrequencyOtherLossComponent, value, "FrequencyOtherLossComponent")
                End Set
            End Property

            Public Property FrequencyGlassComponent() As Decimal
                Get
                    Return m_FrequencyGlassComponent
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_FrequencyGlassComponent, value, "FrequencyGlassComponent")
                End Set
            End Property

            ''' <summary>
            ''' Exposes the first severity component.
            ''' </summary>
            Public Property SeverityTheftVandalismFireComponent() As Decimal
                Get
                    Return m_SeverityTheftVandalismFireComponent
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_SeverityTheftVandalismFireComponent, value, "SeverityTheftVandalismFireComponent")
                End Set
            End Property

            Public Property SeverityWindWaterComponent() As Decimal
                Get
                    Return m_SeverityWindWaterComponent
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_SeverityWindWaterComponent, value, "SeverityWindWaterComponent")
                End Set
            End Property

            Public Property SeverityAnimalComponent() As Decimal
                Get
                    Return m_SeverityAnimalComponent
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_SeverityAnimalComponent, value, "SeverityAnimalComponent")
                End Set
            End Property

            Public Property SeverityOtherLossComponent() As Decimal
                Get
                    Return m_SeverityOtherLossComponent
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_SeverityOtherLossComponent, value, "SeverityOtherLossComponent")
                End Set
            End Property

            Public Property SeverityGlassComponent() As Decimal
                Get
                    Return m_SeverityGlassComponent
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_SeverityGlassComponent, value, "SeverityGlassComponent")
                End Set
            End Property

            ''' <summary>
            ''' Exposes the severity body style and dimensions component.
            ''' </summary>
            Public Property SeverityBodyStyleDimensionComponent() As Decimal
                Get
                    Return m_SeverityBodyStyleDimensionComponent
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_SeverityBodyStyleDimensionComponent, value, "SeverityBodyStyleDimensionComponent")
                End Set
            End Property

            Public Property SeverityPerformanceSafetyComponent() As Decimal
                Get
                    Return m_SeverityPerformanceSafetyComponent
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_SeverityPerformanceSafetyComponent, value, "SeverityPerformanceSafetyComponent")
                End Set
            End Property

            ''' <summary>
            ''' Exposes RelativityChar1 as a Decimal.
            ''' </summary>
            Public Property RelativityChar1() As Decimal
                Get
                    Return m_RelativityChar1
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_RelativityChar1, value, "RelativityChar1")
                End Set
            End Property

            Public Property RelativityChar2() As Decimal
                Get
                    Return m_RelativityChar2
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_RelativityChar2, value, "RelativityChar2")
                End Set
            End Property

            ''' <summary>
            ''' Exposes the capping indicator text.
            ''' </summary>
            Public Property CappingIndicator() As String
                Get
                    Return m_CappingIndicator
                End Get
                Set(ByVal value As String)
                    SetFieldValue(m_CappingIndicator, value, "CappingIndicator")
                End Set
            End Property

            ''' <summary>
            ''' Exposes RatingSymbol. Its relativity follows.
            ''' </summary>
            Public Property RatingSymbol() As String
                Get
                    Return m_RatingSymbol
                End Get
                Set(ByVal value As String)
                    SetFieldValue(m_RatingSymbol, value, "RatingSymbol")
                End Set
            End Property

            Public Property RatingSymbolRelativity() As Decimal
                Get
                    Return m_RatingSymbolRelativity
                End Get
                Set(ByVal value As Decimal)
                    SetFieldValue(m_RatingSymbolRelativity, value, "RatingSymbolRelativity")
                End Set
            End Property

        End Class

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' This setter writes the field directly, unlike every other property in the class, so
        ''' whatever SetFieldValue does for the others does not happen when the id changes.
        ''' </summary>
        Public Property ModelISORAPAId() As Integer
            Get
                ' Returns the row id, which ConvertToGeneric copies into both Id and ModelISOId.
                Return m_ModelISORAPAId
            End Get
            Set(ByVal value As Integer)
                m_ModelISORAPAId = value
            End Set
        End Property
        ''' <summary>
        ''' Each setter passes its own property name to SetFieldValue. When renaming a property,
        ''' keep that text equal to the new name.
        ''' </summary>
        Public Property Vin() As String
            Get
                Return m_Vin
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Vin, value, "Vin")
            End Set
        End Property
        ''' <summary>
        ''' Setting SerialNum to whitespace such as "  " leaves String.Empty behind once the object
        ''' has been serialized.
        ''' </summary>
        Public Property SerialNum() As String
            Get
                Return m_SerialNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SerialNum, value, "SerialNum")
            End Set
        End Property
        ''' <summary>
        ''' VinChange gets the same whitespace treatment as Vin and SerialNum.
        ''' </summary>
        Public Property VinChange() As String
            Get
                Return m_VinChange
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VinChange, value, "VinChange")
            End Set
        End Property
        ''' <summary>
        ''' The InsDateTime passes to and from the generic EffectiveDate with no conversion in
        ''' either direction.
        ''' </summary>
        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate")
            End Set
        End Property
        ''' <summary>
        ''' Restraint holds the code. RestraintDescription and SpecialInfoRestraint are separate
        ''' properties with their own generic members.
        ''' </summary>
        Public Property Restraint() As String
            Get
                Return m_Restraint
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Restraint, value, "Restraint")
            End Set
        End Property
        ''' <summary>
        ''' A value set here crosses to the generic AntiLockBrakes and back unchanged.
        ''' </summary>
        Public Property AntiLockBrakes() As String
            Get
                Return m_AntiLockBrakes
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AntiLockBrakes, value, "AntiLockBrakes")
            End Set
        End Property
        ''' <summary>
        ''' Any text is accepted. Neither conversion parses it.
        ''' </summary>
        Public Property Cylinders() As String
            Get
                Return m_Cylinders
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Cylinders, value, "Cylinders")
            End Set
        End Property
        ''' <summary>
        ''' EngineType and EngineSize are independent. Only EngineSize is reshaped by the
        ''' conversions.
        ''' </summary>
        Public Property EngineType() As String
            Get
                Return m_EngineType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_EngineType, value, "EngineType")
            End Set
        End Property
        Public Property StateException() As String
            Get
                Return m_StateException
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StateException, value, "StateException")
            End Set
        End Property
        Public Property SymbolChange() As String
            Get
                Return m_SymbolChange
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SymbolChange, value, "SymbolChange")
            End Set
        End Property
        Public Property FieldChange() As String
            Get
                Return m_FieldChange
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FieldChange, value, "FieldChange")
            End Set
        End Property
        ''' <summary>
        ''' With MakeId 0, the member is absent from the message and reads back as 0.
        ''' </summary>
        Public Property MakeId() As Integer
            Get
                Return m_MakeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MakeId, value, "MakeId")
            End Set
        End Property
        ''' <summary>
        ''' After a round trip through the generic record, Model is unchanged, since both
        ''' conversions copy it directly.
        ''' </summary>
        Public Property Model() As String
            Get
                Return m_Model
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Model, value, "Model")
            End Set
        End Property
        ''' <summary>
        ''' The generic member has the same name in both directions.
        ''' </summary>
        Public Property ISOBodyStyle() As String
            Get
                Return m_ISOBodyStyle
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ISOBodyStyle, value, "ISOBodyStyle")
            End Set
        End Property
        ''' <summary>
        ''' BodyTypeId 0 is absent from the message and reads back as 0.
        ''' </summary>
        Public Property BodyTypeId() As Integer
            Get
                Return m_BodyTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BodyTypeId, value, "BodyTypeId")
            End Set
        End Property
        ''' <summary>
        ''' A value of "2.4L" comes back as "2.4" under an en-US culture after a round trip through
        ''' the generic record. ConvertToGeneric keeps only the number and ConvertFromGeneric
        ''' formats the Decimal back. "V8" comes back as "0".
        ''' </summary>
        Public Property EngineSize() As String
            Get
                Return m_EngineSize
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_EngineSize, value, "EngineSize")
            End Set
        End Property
        ''' <summary>
        ''' The generic side calls this DriveTrain. Code working with VehicleInfoLookupResults finds
        ''' the value under that name.
        ''' </summary>
        Public Property FourWheelDrive() As String
            Get
                Return m_FourWheelDrive
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FourWheelDrive, value, "FourWheelDrive")
            End Set
        End Property
        ''' <summary>
        ''' A value set here appears twice on the generic record. Only the copy in Perform returns
        ''' through ConvertFromGeneric.
        ''' </summary>
        Public Property Perform() As String
            Get
                Return m_Perform
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Perform, value, "Perform")
            End Set
        End Property
        ''' <summary>
        ''' On the generic record this value is ISOStabilityInfo.
        ''' </summary>
        Public Property ElectronicStability() As String
            Get
                Return m_ElectronicStability
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ElectronicStability, value, "ElectronicStability")
            End Set
        End Property
        Public Property ISOTonnageInfo() As String
            Get
                Return m_ISOTonnageInfo
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ISOTonnageInfo, value, "ISOTonnageInfo")
            End Set
        End Property
        Public Property ISOPayloadCapacity() As String
            Get
                Return m_ISOPayloadCapacity
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ISOPayloadCapacity, value, "ISOPayloadCapacity")
            End Set
        End Property
        ''' <summary>
        ''' No conversion or serialization handler reads this property. Its value travels only as
        ''' written.
        ''' </summary>
        Public Property CompCollSymbolCapping() As String
            Get
                Return m_CompCollSymbolCapping
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CompCollSymbolCapping, value, "CompCollSymbolCapping")
            End Set
        End Property
        ''' <summary>
        ''' The generic Description carries this text. Edits made there return here through
        ''' ConvertFromGeneric.
        ''' </summary>
        Public Property ModelDescription() As String
            Get
                Return m_ModelDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ModelDescription, value, "ModelDescription")
            End Set
        End Property
        ''' <summary>
        ''' The generic SpecialInfo holds the selector. The other SpecialInfo texts each have their
        ''' own generic member.
        ''' </summary>
        Public Property SpecialInfoSelector() As String
            Get
                Return m_SpecialInfoSelector
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoSelector, value, "SpecialInfoSelector")
            End Set
        End Property
        ''' <summary>
        ''' No generic member receives this value, so it is lost if the record is rebuilt from its
        ''' generic form.
        ''' </summary>
        Public Property SpecialInfoModel() As String
            Get
                Return m_SpecialInfoModel
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoModel, value, "SpecialInfoModel")
            End Set
        End Property
        ''' <summary>
        ''' On the generic side this is BodyInfo.
        ''' </summary>
        Public Property SpecialInfoBody() As String
            Get
                Return m_SpecialInfoBody
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoBody, value, "SpecialInfoBody")
            End Set
        End Property
        ''' <summary>
        ''' On the generic side this is EngineInfo.
        ''' </summary>
        Public Property SpecialInfoEngine() As String
            Get
                Return m_SpecialInfoEngine
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoEngine, value, "SpecialInfoEngine")
            End Set
        End Property
        ''' <summary>
        ''' On the generic side this is RestraintInfo.
        ''' </summary>
        Public Property SpecialInfoRestraint() As String
            Get
                Return m_SpecialInfoRestraint
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoRestraint, value, "SpecialInfoRestraint")
            End Set
        End Property
        ''' <summary>
        ''' On the generic side this is TransmissionInfo.
        ''' </summary>
        Public Property SpecialInfoTransmission() As String
            Get
                Return m_SpecialInfoTransmission
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoTransmission, value, "SpecialInfoTransmission")
            End Set
        End Property
        ''' <summary>
        ''' On the generic side this is OtherInfo.
        ''' </summary>
        Public Property SpecialInfoOther() As String
            Get
                Return m_SpecialInfoOther
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoOther, value, "SpecialInfoOther")
            End Set
        End Property
        Public Property DayRunningLights() As String
            Get
                Return m_DayRunningLights
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DayRunningLights, value, "DayRunningLights")
            End Set
        End Property
        ''' <summary>
        ''' The generic member is NcicMake, with different casing.
        ''' </summary>
        Public Property NCICMake() As String
            Get
                Return m_NCICMake
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_NCICMake, value, "NCICMake")
            End Set
        End Property
        Public Property WheelBase() As String
            Get
                Return m_WheelBase
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_WheelBase, value, "WheelBase")
            End Set
        End Property
        ''' <summary>
        ''' Bracketed because Class is a Visual Basic keyword. The wire name is Class, and the
        ''' generic record has a member of the same name.
        ''' </summary>
        Public Property [Class]() As String
            Get
                Return m_Class
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Class, value, "Class")
            End Set
        End Property
        Public Property AntiTheft() As String
            Get
                Return m_AntiTheft
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AntiTheft, value, "AntiTheft")
            End Set
        End Property
        ''' <summary>
        ''' CurbWeight 0 is absent from the message. Both conversions copy the Integer unchanged.
        ''' </summary>
        Public Property CurbWeight() As Integer
            Get
                Return m_CurbWeight
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CurbWeight, value, "CurbWeight")
            End Set
        End Property
        ''' <summary>
        ''' The generic member is ISOGrossVehicleWeight.
        ''' </summary>
        Public Property GrossVehicleWeight() As Integer
            Get
                Return m_GrossVehicleWeight
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_GrossVehicleWeight, value, "GrossVehicleWeight")
            End Set
        End Property
        ''' <summary>
        ''' Height is text, so "5.2" and "5.20" stay distinct through both conversions.
        ''' </summary>
        Public Property Height() As String
            Get
                Return m_Height
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Height, value, "Height")
            End Set
        End Property
        ''' <summary>
        ''' An Integer copied both ways. 0 is omitted from the message.
        ''' </summary>
        Public Property Horsepower() As Integer
            Get
                Return m_Horsepower
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Horsepower, value, "Horsepower")
            End Set
        End Property
        ''' <summary>
        ''' Only the serialization handlers touch this value.
        ''' </summary>
        Public Property CompCollSymbolCappingGA() As String
            Get
                Return m_CompCollSymbolCappingGA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CompCollSymbolCappingGA, value, "CompCollSymbolCappingGA")
            End Set
        End Property
        Public Property SpecialInfoSelectorGA() As String
            Get
                Return m_SpecialInfoSelectorGA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoSelectorGA, value, "SpecialInfoSelectorGA")
            End Set
        End Property
        Public Property SpecialInfoModelGA() As String
            Get
                Return m_SpecialInfoModelGA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoModelGA, value, "SpecialInfoModelGA")
            End Set
        End Property
        Public Property SpecialInfoBodyGA() As String
            Get
                Return m_SpecialInfoBodyGA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoBodyGA, value, "SpecialInfoBodyGA")
            End Set
        End Property
        Public Property SpecialInfoEngineGA() As String
            Get
                Return m_SpecialInfoEngineGA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoEngineGA, value, "SpecialInfoEngineGA")
            End Set
        End Property
        Public Property SpecialInfoRestraintGA() As String
            Get
                Return m_SpecialInfoRestraintGA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoRestraintGA, value, "SpecialInfoRestraintGA")
            End Set
        End Property
        Public Property SpecialInfoTransmissionGA() As String
            Get
                Return m_SpecialInfoTransmissionGA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoTransmissionGA, value, "SpecialInfoTransmissionGA")
            End Set
        End Property
        Public Property SpecialInfoOtherGA() As String
            Get
                Return m_SpecialInfoOtherGA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoOtherGA, value, "SpecialInfoOtherGA")
            End Set
        End Property
        ''' <summary>
        ''' ConvertToGeneric parses this with Convert.ToInt32, so it must hold whole-number text
        ''' before conversion.
        ''' </summary>
        Public Property Year() As String
            Get
                Return m_Year
            End Get
            Set(ByVal value As String)
                ' The setter accepts any text. "15.5" is stored here and fails only when
                ' ConvertToGeneric runs. After a round trip through the generic record, "2015"
                ' stays "2015".
                SetFieldValue(m_Year, value, "Year")
            End Set
        End Property
        ''' <summary>
        ''' Make is copied to and from the generic Make. MakeId travels separately.
        ''' </summary>
        Public Property Make() As String
            Get
                Return m_Make
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Make, value, "Make")
            End Set
        End Property
        ''' <summary>
        ''' The only field that maps to the generic InsuranceIdentificationNumber.
        ''' </summary>
        Public Property IIN() As String
            Get
                Return m_IIN
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IIN, value, "IIN")
            End Set
        End Property
        ''' <summary>
        ''' No conversion uses Year2Digit. It survives only in this object and in the message.
        ''' </summary>
        Public Property Year2Digit() As String
            Get
                Return m_Year2Digit
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Year2Digit, value, "Year2Digit")
            End Set
        End Property
        ''' <summary>
        ''' A value of Nothing assigned here makes ConvertToGeneric throw at its ToString call,
        ''' unless a serialization pass has since restored the field.
        ''' </summary>
        Public Property IsoCollisionSymbol() As String
            Get
                Return m_IsoCollisionSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoCollisionSymbol, value, "IsoCollisionSymbol")
            End Set
        End Property
        ''' <summary>
        ''' Set and read only through this object and the message. The generic record has no
        ''' matching member in the conversions.
        ''' </summary>
        Public Property IsoCollisionIndicatedSymbolRelativity() As Decimal
            Get
                Return m_IsoCollisionIndicatedSymbolRelativity
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCollisionIndicatedSymbolRelativity, value, "IsoCollisionIndicatedSymbolRelativity")
            End Set
        End Property
        Public Property IsoCollisionNewPriceRelativity() As Decimal
            Get
                Return m_IsoCollisionNewPriceRelativity
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCollisionNewPriceRelativity, value, "IsoCollisionNewPriceRelativity")
            End Set
        End Property
        Public Property IsoCollisionLuxuryPriceAdditionRelativity() As Decimal
            Get
                Return m_IsoCollisionLuxuryPriceAdditionRelativity
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCollisionLuxuryPriceAdditionRelativity, value, "IsoCollisionLuxuryPriceAdditionRelativity")
            End Set
        End Property
        Public Property IsoCollisionFrequencyBodyStyleDimensionsComponent() As Decimal
            Get
                Return m_IsoCollisionFrequencyBodyStyleDimensionsComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCollisionFrequencyBodyStyleDimensionsComponent, value, "IsoCollisionFrequencyBodyStyleDimensionsComponent")
            End Set
        End Property
        Public Property IsoCollisionSeverityBodyStyleDimensionsComponent() As Decimal
            Get
                Return m_IsoCollisionSeverityBodyStyleDimensionsComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCollisionSeverityBodyStyleDimensionsComponent, value, "IsoCollisionSeverityBodyStyleDimensionsComponent")
            End Set
        End Property
        Public Property IsoCollisionFrequencyPerformanceSafetyComponent() As Decimal
            Get
                Return m_IsoCollisionFrequencyPerformanceSafetyComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCollisionFrequencyPerformanceSafetyComponent, value, "IsoCollisionFrequencyPerformanceSafetyComponent")
            End Set
        End Property
        Public Property IsoCollisionSeverityPerformanceSafetyComponent() As Decimal
            Get
                Return m_IsoCollisionSeverityPerformanceSafetyComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCollisionSeverityPerformanceSafetyComponent, value, "IsoCollisionSeverityPerformanceSafetyComponent")
            End Set
        End Property
        Public Property IsoDiscountForDaytimeRunningLights() As Decimal
            Get
                Return m_IsoDiscountForDaytimeRunningLights
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoDiscountForDaytimeRunningLights, value, "IsoDiscountForDaytimeRunningLights")
            End Set
        End Property
        ''' <summary>
        ''' The same Nothing rule as IsoCollisionSymbol applies before ConvertToGeneric runs.
        ''' </summary>
        Public Property IsoCompSymbol() As String
            Get
                Return m_IsoCompSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoCompSymbol, value, "IsoCompSymbol")
            End Set
        End Property
        Public Property IsoCompIndicatedSymbolRelativity() As Decimal
            Get
                Return m_IsoCompIndicatedSymbolRelativity
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCompIndicatedSymbolRelativity, value, "IsoCompIndicatedSymbolRelativity")
            End Set
        End Property
        Public Property IsoCompNewPriceRelativity() As Decimal
            Get
                Return m_IsoCompNewPriceRelativity
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCompNewPriceRelativity, value, "IsoCompNewPriceRelativity")
            End Set
        End Property
        Public Property IsoCompLuxuryPriceAdditionRelativity() As Decimal
            Get
                Return m_IsoCompLuxuryPriceAdditionRelativity
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCompLuxuryPriceAdditionRelativity, value, "IsoCompLuxuryPriceAdditionRelativity")
            End Set
        End Property
        Public Property IsoCompFrequencyTheftVandalismFireComponent() As Decimal
            Get
                Return m_IsoCompFrequencyTheftVandalismFireComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCompFrequencyTheftVandalismFireComponent, value, "IsoCompFrequencyTheftVandalismFireComponent")
            End Set
        End Property
        Public Property IsoCompFrequencyWindWaterComponent() As Decimal
            Get
                Return m_IsoCompFrequencyWindWaterComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCompFrequencyWindWaterComponent, value, "IsoCompFrequencyWindWaterComponent")
            End Set
        End Property
        Public Property IsoCompFrequencyAnimalComponent() As Decimal
            Get
                Return m_IsoCompFrequencyAnimalComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCompFrequencyAnimalComponent, value, "IsoCompFrequencyAnimalComponent")
            End Set
        End Property
        Public Property IsoCompFrequencyOtherLossComponent() As Decimal
            Get
                Return m_IsoCompFrequencyOtherLossComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCompFrequencyOtherLossComponent, value, "IsoCompFrequencyOtherLossComponent")
            End Set
        End Property
        Public Property IsoCompFrequencyGlassComponent() As Decimal
            Get
                Return m_IsoCompFrequencyGlassComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCompFrequencyGlassComponent, value, "IsoCompFrequencyGlassComponent")
            End Set
        End Property
        Public Property IsoCompSeverityTheftVandalismFireComponent() As Decimal
            Get
                Return m_IsoCompSeverityTheftVandalismFireComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCompSeverityTheftVandalismFireComponent, value, "IsoCompSeverityTheftVandalismFireComponent")
            End Set
        End Property
        Public Property IsoCompSeverityWindWaterComponent() As Decimal
            Get
                Return m_IsoCompSeverityWindWaterComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCompSeverityWindWaterComponent, value, "IsoCompSeverityWindWaterComponent")
            End Set
        End Property
        Public Property IsoCompSeverityAnimalComponent() As Decimal
            Get
                Return m_IsoCompSeverityAnimalComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCompSeverityAnimalComponent, value, "IsoCompSeverityAnimalComponent")
            End Set
        End Property
        Public Property IsoCompSeverityOtherLossComponent() As Decimal
            Get
                Return m_IsoCompSeverityOtherLossComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCompSeverityOtherLossComponent, value, "IsoCompSeverityOtherLossComponent")
            End Set
        End Property
        Public Property IsoCompSeverityGlassComponent() As Decimal
            Get
                Return m_IsoCompSeverityGlassComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCompSeverityGlassComponent, value, "IsoCompSeverityGlassComponent")
            End Set
        End Property
        ''' <summary>
        ''' The GA symbol is independent of IsoCollisionSymbol. Nothing here keeps the two in step.
        ''' </summary>
        Public Property IsoCollisionSymbolGA() As String
            Get
                Return m_IsoCollisionSymbolGA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoCollisionSymbolGA, value, "IsoCollisionSymbolGA")
            End Set
        End Property
        Public Property IsoCompSymbolGA() As String
            Get
                Return m_IsoCompSymbolGA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoCompSymbolGA, value, "IsoCompSymbolGA")
            End Set
        End Property
        Public Property LiabilitySymbolCapping() As String
            Get
                Return m_LiabilitySymbolCapping
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LiabilitySymbolCapping, value, "LiabilitySymbolCapping")
            End Set
        End Property
        ''' <summary>
        ''' The CSL, BI, PD, PIP and MedPay symbols stay out of both conversions.
        ''' </summary>
        Public Property IsoCSLSymbol() As String
            Get
                Return m_IsoCSLSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoCSLSymbol, value, "IsoCSLSymbol")
            End Set
        End Property
        Public Property IsoBISymbol() As String
            Get
                Return m_IsoBISymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoBISymbol, value, "IsoBISymbol")
            End Set
        End Property
        Public Property IsoPDSymbol() As String
            Get
                Return m_IsoPDSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoPDSymbol, value, "IsoPDSymbol")
            End Set
        End Property
        Public Property IsoPIPSymbol() As String
            Get
                Return m_IsoPIPSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoPIPSymbol, value, "IsoPIPSymbol")
            End Set
        End Property
        Public Property IsoMedPaySymbol() As String
            Get
                Return m_IsoMedPaySymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoMedPaySymbol, value, "IsoMedPaySymbol")
            End Set
        End Property
        Public Property LiabilitySymbolCappingGA() As String
            Get
                Return m_LiabilitySymbolCappingGA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LiabilitySymbolCappingGA, value, "LiabilitySymbolCappingGA")
            End Set
        End Property
        Public Property IsoCSLSymbolGA() As String
            Get
                Return m_IsoCSLSymbolGA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoCSLSymbolGA, value, "IsoCSLSymbolGA")
            End Set
        End Property
        Public Property IsoBISymbolGA() As String
            Get
                Return m_IsoBISymbolGA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoBISymbolGA, value, "IsoBISymbolGA")
            End Set
        End Property
        Public Property IsoPDSymbolGA() As String
            Get
                Return m_IsoPDSymbolGA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoPDSymbolGA, value, "IsoPDSymbolGA")
            End Set
        End Property
        Public Property IsoPIPSymbolGA() As String
            Get
                Return m_IsoPIPSymbolGA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoPIPSymbolGA, value, "IsoPIPSymbolGA")
            End Set
        End Property
        Public Property IsoMedPaySymbolGA() As String
            Get
                Return m_IsoMedPaySymbolGA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoMedPaySymbolGA, value, "IsoMedPaySymbolGA")
            End Set
        End Property
        ''' <summary>
        ''' Indicated symbols are set independently of the plain symbols above them.
        ''' </summary>
        Public Property IsoCSLIndicatedSymbol() As String
            Get
                Return m_IsoCSLIndicatedSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoCSLIndicatedSymbol, value, "IsoCSLIndicatedSymbol")
            End Set
        End Property
        Public Property IsoCSLIndicatedSymbolRelativity() As Decimal
            Get
                Return m_IsoCSLIndicatedSymbolRelativity
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCSLIndicatedSymbolRelativity, value, "IsoCSLIndicatedSymbolRelativity")
            End Set
        End Property
        Public Property IsoBIIndicatedSymbol() As String
            Get
                Return m_IsoBIIndicatedSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoBIIndicatedSymbol, value, "IsoBIIndicatedSymbol")
            End Set
        End Property
        Public Property IsoBIIndicatedSymbolRelativity() As Decimal
            Get
                Return m_IsoBIIndicatedSymbolRelativity
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoBIIndicatedSymbolRelativity, value, "IsoBIIndicatedSymbolRelativity")
            End Set
        End Property
        Public Property IsoPDIndicatedSymbol() As String
            Get
                Return m_IsoPDIndicatedSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoPDIndicatedSymbol, value, "IsoPDIndicatedSymbol")
            End Set
        End Property
        Public Property IsoPDIndicatedSymbolRelativity() As Decimal
            Get
                Return m_IsoPDIndicatedSymbolRelativity
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoPDIndicatedSymbolRelativity, value, "IsoPDIndicatedSymbolRelativity")
            End Set
        End Property
        Public Property IsoPIPIndicatedSymbol() As String
            Get
                Return m_IsoPIPIndicatedSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoPIPIndicatedSymbol, value, "IsoPIPIndicatedSymbol")
            End Set
        End Property
        Public Property IsoPIPIndicatedSymbolRelativity() As Decimal
            Get
                Return m_IsoPIPIndicatedSymbolRelativity
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoPIPIndicatedSymbolRelativity, value, "IsoPIPIndicatedSymbolRelativity")
            End Set
        End Property
        Public Property IsoMedPayIndicatedSymbol() As String
            Get
                Return m_IsoMedPayIndicatedSymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoMedPayIndicatedSymbol, value, "IsoMedPayIndicatedSymbol")
            End Set
        End Property
        Public Property IsoMedPayIndicatedSymbolRelativity() As Decimal
            Get
                Return m_IsoMedPayIndicatedSymbolRelativity
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoMedPayIndicatedSymbolRelativity, value, "IsoMedPayIndicatedSymbolRelativity")
            End Set
        End Property
        Public Property IsoBIBodyStyleDimComponent() As Decimal
            Get
                Return m_IsoBIBodyStyleDimComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoBIBodyStyleDimComponent, value, "IsoBIBodyStyleDimComponent")
            End Set
        End Property
        Public Property IsoBIPerformanceSafetyComponent() As Decimal
            Get
                Return m_IsoBIPerformanceSafetyComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoBIPerformanceSafetyComponent, value, "IsoBIPerformanceSafetyComponent")
            End Set
        End Property
        Public Property IsoBIPriceNewExperienceComponent() As Decimal
            Get
                Return m_IsoBIPriceNewExperienceComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoBIPriceNewExperienceComponent, value, "IsoBIPriceNewExperienceComponent")
            End Set
        End Property
        Public Property IsoPDBodyStyleDimComponent() As Decimal
            Get
                Return m_IsoPDBodyStyleDimComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoPDBodyStyleDimComponent, value, "IsoPDBodyStyleDimComponent")
            End Set
        End Property
        Public Property IsoPDPerformanceSafetyComponent() As Decimal
            Get
                Return m_IsoPDPerformanceSafetyComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoPDPerformanceSafetyComponent, value, "IsoPDPerformanceSafetyComponent")
            End Set
        End Property
        Public Property IsoPDPriceNewExperienceComponent() As Decimal
            Get
                Return m_IsoPDPriceNewExperienceComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoPDPriceNewExperienceComponent, value, "IsoPDPriceNewExperienceComponent")
            End Set
        End Property
        Public Property IsoPIPBodyStyleDimComponent() As Decimal
            Get
                Return m_IsoPIPBodyStyleDimComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoPIPBodyStyleDimComponent, value, "IsoPIPBodyStyleDimComponent")
            End Set
        End Property
        Public Property IsoPIPPerformanceSafetyComponent() As Decimal
            Get
                Return m_IsoPIPPerformanceSafetyComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoPIPPerformanceSafetyComponent, value, "IsoPIPPerformanceSafetyComponent")
            End Set
        End Property
        Public Property IsoPIPPriceNewExperienceComponent() As Decimal
            Get
                Return m_IsoPIPPriceNewExperienceComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoPIPPriceNewExperienceComponent, value, "IsoPIPPriceNewExperienceComponent")
            End Set
        End Property
        Public Property IsoMedPayBodyStyleDimComponent() As Decimal
            Get
                Return m_IsoMedPayBodyStyleDimComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoMedPayBodyStyleDimComponent, value, "IsoMedPayBodyStyleDimComponent")
            End Set
        End Property
        Public Property IsoMedPayPerformanceSafetyComponent() As Decimal
            Get
                Return m_IsoMedPayPerformanceSafetyComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoMedPayPerformanceSafetyComponent, value, "IsoMedPayPerformanceSafetyComponent")
            End Set
        End Property
        Public Property IsoMedPayPriceNewExperienceComponent() As Decimal
            Get
                Return m_IsoMedPayPriceNewExperienceComponent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoMedPayPriceNewExperienceComponent, value, "IsoMedPayPriceNewExperienceComponent")
            End Set
        End Property
        Public Property IsoCSLDaytimeLightsDiscount() As Decimal
            Get
                Return m_IsoCSLDaytimeLightsDiscount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCSLDaytimeLightsDiscount, value, "IsoCSLDaytimeLightsDiscount")
            End Set
        End Property
        Public Property IsoBIDaytimeLightsDiscount() As Decimal
            Get
                Return m_IsoBIDaytimeLightsDiscount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoBIDaytimeLightsDiscount, value, "IsoBIDaytimeLightsDiscount")
            End Set
        End Property
        Public Property IsoPDDaytimeLightsDiscount() As Decimal
            Get
                Return m_IsoPDDaytimeLightsDiscount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoPDDaytimeLightsDiscount, value, "IsoPDDaytimeLightsDiscount")
            End Set
        End Property
        Public Property IsoPIPDaytimeLightsDiscount() As Decimal
            Get
                Return m_IsoPIPDaytimeLightsDiscount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoPIPDaytimeLightsDiscount, value, "IsoPIPDaytimeLightsDiscount")
            End Set
        End Property
        Public Property IsoMedPayDaytimeLightsDiscount() As Decimal
            Get
                Return m_IsoMedPayDaytimeLightsDiscount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoMedPayDaytimeLightsDiscount, value, "IsoMedPayDaytimeLightsDiscount")
            End Set
        End Property
        ''' <summary>
        ''' Unlike SymbolChange and FieldChange, this value does not reach the generic record.
        ''' </summary>
        Public Property ComponentChange() As String
            Get
                Return m_ComponentChange
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ComponentChange, value, "ComponentChange")
            End Set
        End Property
        Public Property SpecialInfoSelectorIS() As String
            Get
                Return m_SpecialInfoSelectorIS
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoSelectorIS, value, "SpecialInfoSelectorIS")
            End Set
        End Property
        Public Property SpecialInfoModelIS() As String
            Get
                Return m_SpecialInfoModelIS
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoModelIS, value, "SpecialInfoModelIS")
            End Set
        End Property
        Public Property SpecialInfoBodyIS() As String
            Get
                Return m_SpecialInfoBodyIS
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoBodyIS, value, "SpecialInfoBodyIS")
            End Set
        End Property
        Public Property SpecialInfoEngineIS() As String
            Get
                Return m_SpecialInfoEngineIS
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoEngineIS, value, "SpecialInfoEngineIS")
            End Set
        End Property
        Public Property SpecialInfoRestraintIS() As String
            Get
                Return m_SpecialInfoRestraintIS
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoRestraintIS, value, "SpecialInfoRestraintIS")
            End Set
        End Property
        Public Property SpecialInfoTransmissionIS() As String
            Get
                Return m_SpecialInfoTransmissionIS
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoTransmissionIS, value, "SpecialInfoTransmissionIS")
            End Set
        End Property
        Public Property SpecialInfoOtherIS() As String
            Get
                Return m_SpecialInfoOtherIS
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialInfoOtherIS, value, "SpecialInfoOtherIS")
            End Set
        End Property
        Public Property IsoCSLAntiLockBrakeDiscount() As Decimal
            Get
                Return m_IsoCSLAntiLockBrakeDiscount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoCSLAntiLockBrakeDiscount, value, "IsoCSLAntiLockBrakeDiscount")
            End Set
        End Property
        Public Property IsoBIAntiLockBrakeDiscount() As Decimal
            Get
                Return m_IsoBIAntiLockBrakeDiscount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoBIAntiLockBrakeDiscount, value, "IsoBIAntiLockBrakeDiscount")
            End Set
        End Property
        Public Property IsoPDAntiLockBrakeDiscount() As Decimal
            Get
                Return m_IsoPDAntiLockBrakeDiscount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoPDAntiLockBrakeDiscount, value, "IsoPDAntiLockBrakeDiscount")
            End Set
        End Property
        Public Property IsoPIPAntiLockBrakeDiscount() As Decimal
            Get
                Return m_IsoPIPAntiLockBrakeDiscount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoPIPAntiLockBrakeDiscount, value, "IsoPIPAntiLockBrakeDiscount")
            End Set
        End Property
        Public Property IsoMedPayAntiLockBrakeDiscount() As Decimal
            Get
                Return m_IsoMedPayAntiLockBrakeDiscount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IsoMedPayAntiLockBrakeDiscount, value, "IsoMedPayAntiLockBrakeDiscount")
            End Set
        End Property
        ''' <summary>
        ''' Copied both ways under the same name.
        ''' </summary>
        Public Property LPMPCircularIndicator() As String
            Get
                Return m_LPMPCircularIndicator
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LPMPCircularIndicator, value, "LPMPCircularIndicator")
            End Set
        End Property
        ''' <summary>
        ''' Copied both ways under the same name.
        ''' </summary>
        Public Property ISOLiabilityCircularNumber() As String
            Get
                Return m_ISOLiabilityCircularNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ISOLiabilityCircularNumber, value, "ISOLiabilityCircularNumber")
            End Set
        End Property
        ''' <summary>
        ''' The underscore in the name matches the DataMember Name of the field below, not the field
        ''' name.
        ''' </summary>
        Public Property LPMPSymbolDistribution_date() As InsDateTime
            Get
                Return m_LPMPSymbolDistributionDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_LPMPSymbolDistributionDate, value, "LPMPSymbolDistribution_date")
            End Set
        End Property
        ''' <summary>
        ''' 0 is left out of the message. Copied both ways.
        ''' </summary>
        Public Property IsoProgramNumber() As Integer
            Get
                Return m_IsoProgramNumber
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_IsoProgramNumber, value, "IsoProgramNumber")
            End Set
        End Property
        ''' <summary>
        ''' The generic member is PipMedPaySymbol. ConvertToGeneric calls ToString on the field
        ''' behind this property, so it must not be Nothing at that point.
        ''' </summary>
        Public Property IsoPipMedpaySymbol() As String
            Get
                Return m_IsoPipMedpaySymbol
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IsoPipMedpaySymbol, value, "IsoPipMedpaySymbol")
            End Set
        End Property
        ''' <summary>
        ''' Copied to and from the generic VehicleTypeId.
        ''' </summary>
        Public Property VehicleTypeId() As Integer
            Get
                Return m_VehicleTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VehicleTypeId, value, "VehicleTypeId")
            End Set
        End Property
        ''' <summary>
        ''' Empty Chassis text is written as an empty element, since the pre-serialization step does
        ''' not null it.
        ''' </summary>
        Public Property Chassis() As String
            Get
                Return m_Chassis
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Chassis, value, "Chassis")
            End Set
        End Property
        Public Property Length() As String
            Get
                Return m_Length
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Length, value, "Length")
            End Set
        End Property
        Public Property Width() As String
            Get
                Return m_Width
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Width, value, "Width")
            End Set
        End Property
        ''' <summary>
        ''' BaseMSRP 0 is left out of the message. The Integer is copied both ways.
        ''' </summary>
        Public Property BaseMSRP() As Integer
            Get
                Return m_BaseMSRP
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BaseMSRP, value, "BaseMSRP")
            End Set
        End Property
        Public Property SpecialHandlingIndicator() As String
            Get
                Return m_SpecialHandlingIndicator
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialHandlingIndicator, value, "SpecialHandlingIndicator")
            End Set
        End Property

        Public Property InterimIndicator() As String
            Get
                Return m_InterimIndicator
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_InterimIndicator, value, "InterimIndicator")
            End Set
        End Property


        ''' <summary>
        ''' Returns Nothing until a dictionary is assigned or deserialized, so test for Nothing
        ''' before indexing or looping.
        ''' </summary>
        Public Property RAPASymbols() As Dictionary(Of Integer, ModelISORAPALookup.RAPASymbol)
            Get
                ' Hands out the stored dictionary itself, so changes made through the returned
                ' reference change this object's symbols.
                Return m_RAPASymbols
            End Get
            Set(ByVal value As Dictionary(Of Integer, ModelISORAPALookup.RAPASymbol))
                ' The dictionary is stored as given, so the caller and this object hold the same
                ' instance.
                SetFieldValue(m_RAPASymbols, value, "RAPASymbols")
            End Set
        End Property



        ''' <summary>
        ''' ConvertToGeneric sends this as text, so 0 reaches the generic side as "0".
        ''' </summary>
        Public Property Errors() As Integer
            Get
                ' Returns 0 after ConvertFromGeneric when the generic ErrorStatus held text that
                ' does not parse.
                Return m_Errors
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Errors, value, "Errors")
            End Set
        End Property

        ''' <summary>
        ''' Sent with AntiLockBrakes by ConvertToGeneric. ConvertFromGeneric does not read it back.
        ''' </summary>
        Public Property AntiLockBrakesDescription() As String
            Get
                Return m_AntiLockBrakesDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AntiLockBrakesDescription, value, "AntiLockBrakesDescription")
            End Set
        End Property


        ''' <summary>
        ''' Sent with AntiTheft and not read back.
        ''' </summary>
        Public Property AntiTheftDescription() As String
            Get
                Return m_AntiTheftDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AntiTheftDescription, value, "AntiTheftDescription")
            End Set
        End Property


        ''' <summary>
        ''' Sent beside BodyTypeId. Only the id returns.
        ''' </summary>
        Public Property BodyType() As String
            Get
                Return m_BodyType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BodyType, value, "BodyType")
            End Set
        End Property


        ''' <summary>
        ''' Sent with Class and not read back.
        ''' </summary>
        Public Property ClassDescription() As String
            Get
                Return m_ClassDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClassDescription, value, "ClassDescription")
            End Set
        End Property


        ''' <summary>
        ''' Sent with Cylinders and not read back.
        ''' </summary>
        Public Property CylindersDescription() As String
            Get
                Return m_CylindersDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CylindersDescription, value, "CylindersDescription")
            End Set
        End Property


        ''' <summary>
        ''' Sent with DayRunningLights and not read back.
        ''' </summary>
        Public Property DayRunningLightsDescription() As String
            Get
                Return m_DayRunningLightsDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DayRunningLightsDescription, value, "DayRunningLightsDescription")
            End Set
        End Property


        ''' <summary>
        ''' Sent with EngineType and not read back.
        ''' </summary>
        Public Property EngineTypeDescription() As String
            Get
                Return m_EngineTypeDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_EngineTypeDescription, value, "EngineTypeDescription")
            End Set
        End Property


        ''' <summary>
        ''' Neither conversion touches this value.
        ''' </summary>
        Public Property NonVehicleSeriesRatingPerformanceDescription() As String
            Get
                Return m_NonVehicleSeriesRatingPerformanceDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_NonVehicleSeriesRatingPerformanceDescription, value, "NonVehicleSeriesRatingPerformanceDescription")
            End Set
        End Property


        ''' <summary>
        ''' Sent next to Perform and not read back.
        ''' </summary>
        Public Property PerformanceDescription() As String
            Get
                Return m_PerformanceDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PerformanceDescription, value, "PerformanceDescription")
            End Set
        End Property


        ''' <summary>
        ''' Sent with Restraint and not read back.
        ''' </summary>
        Public Property RestraintDescription() As String
            Get
                Return m_RestraintDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RestraintDescription, value, "RestraintDescription")
            End Set
        End Property

#End Region

#Region " Conversion Methods "

        ''' <summary>
        ''' Appends one generic result per record to destination, in source order, and keeps
        ''' whatever destination already held. destination is passed ByRef but is only added to, so
        ''' it must already exist. An empty source adds nothing, and a source of Nothing throws at
        ''' the For Each.
        ''' </summary>
        Public Shared Sub ConvertToGeneric(ByVal source As InsCollection(Of ModelISORAPALookup), ByRef destination As InsCollection(Of VehicleInfoLookupResults))
            ' Each record gets its own new generic result, so the destination entries never share
            ' an instance.
            For Each genericSource In source
                Dim genericDestination = New VehicleInfoLookupResults
                ' The single-record overload runs to completion before Add. A record whose Year
                ' text fails to parse is never added, and the loop stops there.
                ConvertToGeneric(genericSource, genericDestination)
                ' If source is empty, Add is never reached, so a destination of Nothing only fails
                ' once there is a record to add.
                destination.Add(genericDestination)
            Next
        End Sub

        ''' <summary>
        ''' Copies the vehicle identity, body and engine data, the collision and comprehensive
        ''' symbols and the PIP/MedPay symbol onto a generic result. destination is filled in place
        ''' rather than replaced, so it must already be an instance; Nothing throws at the first
        ''' assignment. Several fields do not cross over: the GA and IS variants, the liability and
        ''' indicated symbols, the relativities, components and discounts, the capping fields,
        ''' SpecialInfoModel, ComponentChange, Year2Digit and RAPASymbols.
        ''' </summary>
        Public Shared Sub ConvertToGeneric(ByVal source As ModelISORAPALookup, ByRef destination As VehicleInfoLookupResults)
            ' Id and ModelISOId both take the row id, so on the generic side both point at the
            ' same ModelISORAPA row.
            destination.Id = source.ModelISORAPAId
            ' The lookup type id is the same fixed 9 for every record converted from this class,
            ' whatever the row holds.
            destination.VehicleInfoLookupTypeId = 9
            destination.ModelISOId = source.ModelISORAPAId
            ' The code and its description travel as a pair. ConvertFromGeneric reads back only
            ' the code.
            destination.AntiLockBrakes = source.AntiLockBrakes
            destination.AntiLockBrakesDescription = source.AntiLockBrakesDescription
            ' AntiTheft follows the same code-and-description pattern as AntiLockBrakes.
            destination.AntiTheft = source.AntiTheft
            destination.AntiTheftDescription = source.AntiTheftDescription
            ' The SpecialInfo fields go out under shorter generic names: Body as BodyInfo, Engine
            ' as EngineInfo, Restraint as RestraintInfo, Transmission as TransmissionInfo, Other
            ' as OtherInfo, and the selector as SpecialInfo. SpecialInfoModel has no generic
            ' counterpart here.
            destination.BodyInfo = source.SpecialInfoBody
            ' The id and the BodyType text go out together. Only the id returns.
            destination.BodyTypeId = source.BodyTypeId
            destination.BodyType = source.BodyType
            ' The bracketed Class property is read here as source.Class. Visual Basic allows that
            ' member access without brackets.
            destination.Class = source.Class
            destination.ClassDescription = source.ClassDescription
            ' Cylinders text passes straight through, with its description alongside.
            destination.Cylinders = source.Cylinders
            destination.CylindersDescription = source.CylindersDescription
            ' DayRunningLights and its description go out as a pair.
            destination.DayRunningLights = source.DayRunningLights
            destination.DayRunningLightsDescription = source.DayRunningLightsDescription
            ' ModelDescription, loaded from full_model, becomes the generic Description.
            ' ConvertFromGeneric maps Description back to it.
            destination.Description = source.ModelDescription
            ' The InsDateTime is handed across as it stands. An empty date reaches the generic
            ' record in whatever state this object holds it.
            destination.EffectiveDate = source.EffectiveDate
            destination.EngineInfo = source.SpecialInfoEngine
            ' Val reads the longest leading numeric part of the text and ignores the rest, using
            ' "." as the decimal point whatever the current culture. "2.4L" gives 2.4, "350" gives
            ' 350, and "" or "V8" give 0. A size with no leading digits therefore reaches the
            ' generic record as 0 instead of failing. Val returns a Double, which
            ' Convert.ToDecimal turns into the Decimal the generic record holds.
            destination.EngineSize = Convert.ToDecimal(Val(source.EngineSize))
            ' EngineType goes out with its description. The fields reshaped by this method are
            ' EngineSize, Errors and Year.
            destination.EngineType = source.EngineType
            destination.EngineTypeDescription = source.EngineTypeDescription
            ' Errors is an Integer here but text on the generic side. 0 becomes "0", never an
            ' empty string. ConvertFromGeneric parses it back with TryParse.
            destination.ErrorStatus = source.Errors.ToString()
            ' FieldChange is copied unchanged.
            destination.FieldChange = source.FieldChange
            ' FourWheelDrive travels as DriveTrain in both directions.
            destination.DriveTrain = source.FourWheelDrive
            ' The generic name is InsuranceIdentificationNumber. ConvertFromGeneric maps it back
            ' to IIN.
            destination.InsuranceIdentificationNumber = source.IIN
            ' Make and MakeId are copied separately, so a mismatch between them passes through
            ' unchanged.
            destination.Make = source.Make
            destination.MakeId = source.MakeId
            destination.Model = source.Model
            ' The generic spelling is NcicMake.
            destination.NcicMake = source.NCICMake
            destination.OtherInfo = source.SpecialInfoOther
            ' Perform is copied here under its own name. It is copied again further down as
            ' ISOPerformanceInfo.
            destination.Perform = source.Perform
            destination.PerformanceDescription = source.PerformanceDescription
            destination.Restraint = source.Restraint
            destination.RestraintDescription = source.RestraintDescription
            destination.RestraintInfo = source.SpecialInfoRestraint
            ' SerialNum is copied unchanged.
            destination.SerialNum = source.SerialNum
            ' The generic SpecialInfo receives the selector, not a combined text.
            destination.SpecialInfo = source.SpecialInfoSelector
            destination.StateException = source.StateException
            destination.SymbolChange = source.SymbolChange
            destination.TransmissionInfo = source.SpecialInfoTransmission
            ' Vin and VinChange are copied unchanged.
            destination.Vin = source.Vin
            destination.VinChange = source.VinChange
            ' Every field assigned up to here, including WheelBase on the next line, is already on
            ' destination if the Year parse that follows throws. A caller that catches the
            ' exception from the single-record overload holds a partly filled result.
            destination.WheelBase = source.WheelBase
            ' Convert.ToInt32 on a String throws FormatException for any text that is not a whole
            ' number. That includes String.Empty, which this field starts with and is set back to
            ' after serializing or deserializing. It returns 0 only for Nothing. "2015" gives
            ' 2015, while "" or "15.5" throw. When this runs inside the collection overload, the
            ' exception stops the loop at this record, and the records before it stay added.
            destination.Year = Convert.ToInt32(source.Year)

            ' ToString on a String returns the same text. These three calls only need the symbol
            ' fields to be something other than Nothing; a field holding Nothing makes them throw
            ' NullReferenceException. The fields start as String.Empty and are set back to it
            ' after serializing and deserializing.
            destination.IsoCompSymbol = source.IsoCompSymbol.ToString
            destination.IsoCollisionSymbol = source.IsoCollisionSymbol.ToString
            destination.PipMedPaySymbol = source.IsoPipMedpaySymbol.ToString

            ' ISOBodyStyle keeps its name on the generic side.
            destination.ISOBodyStyle = source.ISOBodyStyle
            ' GrossVehicleWeight is named ISOGrossVehicleWeight on the generic side, in both
            ' directions.
            destination.ISOGrossVehicleWeight = source.GrossVehicleWeight
            ' The generic member is spelled LPMPSymbolDistribution_Date, with a capital D. The
            ' InsDateTime is passed as it stands.
            destination.LPMPSymbolDistribution_Date = source.LPMPSymbolDistribution_date
            ' The Integer weights and horsepower are copied without conversion. A 0 here stays 0
            ' on the generic record.
            destination.CurbWeight = source.CurbWeight
            destination.Horsepower = source.Horsepower
            ' LPMPCircularIndicator is copied unchanged.
            destination.LPMPCircularIndicator = source.LPMPCircularIndicator
            ' Perform is sent twice, as Perform and as ISOPerformanceInfo. ConvertFromGeneric
            ' reads back only Perform, so a change made to ISOPerformanceInfo on the generic side
            ' does not return here.
            destination.ISOPerformanceInfo = source.Perform
            ' ElectronicStability travels as ISOStabilityInfo and comes back from the same member.
            destination.ISOStabilityInfo = source.ElectronicStability
            ' Tonnage and payload are copied as text.
            destination.ISOTonnageInfo = source.ISOTonnageInfo
            destination.ISOPayloadCapacity = source.ISOPayloadCapacity
            destination.Height = source.Height
            ' ISOLiabilityCircularNumber is copied unchanged.
            destination.ISOLiabilityCircularNumber = source.ISOLiabilityCircularNumber
            ' The program number and vehicle type id are Integers copied as they are.
            destination.IsoProgramNumber = source.IsoProgramNumber
            destination.VehicleTypeId = source.VehicleTypeId

            ' The last six assignments copy the chassis, size, price and indicator values.
            ' ConvertFromGeneric copies all six back.
            destination.Chassis = source.Chassis
            destination.Length = source.Length
            destination.Width = source.Width
            ' BaseMSRP is an Integer, copied unchanged.
            destination.BaseMSRP = source.BaseMSRP
            destination.SpecialHandlingIndicator = source.SpecialHandlingIndicator
            destination.InterimIndicator = source.InterimIndicator
        End Sub

        ''' <summary>
        ''' Reverse mapping onto an existing instance. It is not a full inverse of ConvertToGeneric.
        ''' ModelISORAPAId, the description texts, and everything ConvertToGeneric never sends are
        ''' left as destination already had them. A round trip through the generic form therefore
        ''' keeps the old values on a reused destination and the defaults on a new one.
        ''' </summary>
        Public Shared Sub ConvertFromGeneric(ByVal source As VehicleInfoLookupResults, ByRef destination As ModelISORAPALookup)

            ' Id, ModelISOId and VehicleInfoLookupTypeId on the generic record are not read. The
            ' row id and the fixed 9 set by ConvertToGeneric play no part in the reverse mapping.
            ' Every assignment in this method goes through a property setter, so SetFieldValue
            ' runs for each one.
            destination.AntiLockBrakes = source.AntiLockBrakes
            ' Only codes return from the generic record. The description texts do not.
            destination.AntiTheft = source.AntiTheft
            ' The generic BodyInfo, EngineInfo, RestraintInfo, TransmissionInfo, OtherInfo and
            ' SpecialInfo land on the matching SpecialInfo fields below.
            destination.SpecialInfoBody = source.BodyInfo
            ' BodyTypeId returns, while the generic BodyType text is ignored.
            destination.BodyTypeId = source.BodyTypeId
            ' Class comes back from the generic Class.
            destination.Class = source.Class
            destination.Cylinders = source.Cylinders
            destination.DayRunningLights = source.DayRunningLights
            ' The generic Description comes back into ModelDescription.
            destination.ModelDescription = source.Description
            ' The InsDateTime comes back as the generic record holds it.
            destination.EffectiveDate = source.EffectiveDate
            destination.SpecialInfoEngine = source.EngineInfo
            ' Decimal.ToString formats with the current culture, so 2.4 becomes "2.4" under an
            ' en-US culture. A 0, which is what Val produces for a size it cannot read, becomes
            ' "0" rather than an empty string. "0" is not whitespace, so it is written out when
            ' this object is serialized.
            destination.EngineSize = source.EngineSize.ToString
            ' EngineType is copied back unchanged.
            destination.EngineType = source.EngineType

            ' Passing the Errors property ByRef makes Visual Basic copy its value into a
            ' temporary, let TryParse write that temporary, and then call the setter with the
            ' result. The setter therefore runs even when parsing fails. TryParse sets its result
            ' to 0 on any failure, so an ErrorStatus of Nothing, "" or "n/a" leaves Errors at 0,
            ' while "3" gives 3. The Boolean result is discarded, so a failed parse cannot be told
            ' apart from a real "0".
            Int32.TryParse(source.ErrorStatus, destination.Errors)

            ' FieldChange is copied back unchanged.
            destination.FieldChange = source.FieldChange
            ' DriveTrain on the generic side feeds FourWheelDrive.
            destination.FourWheelDrive = source.DriveTrain
            ' InsuranceIdentificationNumber feeds IIN.
            destination.IIN = source.InsuranceIdentificationNumber
            destination.Make = source.Make
            ' MakeId is copied back independently of Make.
            destination.MakeId = source.MakeId
            destination.Model = source.Model
            ' The generic NcicMake feeds NCICMake.
            destination.NCICMake = source.NcicMake
            destination.SpecialInfoOther = source.OtherInfo
            ' Only the generic Perform is read. ISOPerformanceInfo is ignored here.
            destination.Perform = source.Perform
            destination.Restraint = source.Restraint
            destination.SpecialInfoRestraint = source.RestraintInfo
            destination.SerialNum = source.SerialNum
            ' The generic SpecialInfo goes back to the selector.
            destination.SpecialInfoSelector = source.SpecialInfo
            destination.StateException = source.StateException
            ' A Nothing collision symbol from the generic side lands here as given. The next
            ' serialization pass or a later setter call changes it.
            destination.IsoCollisionSymbol = source.IsoCollisionSymbol
            destination.IsoCompSymbol = source.IsoCompSymbol
            ' The generic PipMedPaySymbol feeds IsoPipMedpaySymbol, mirroring ConvertToGeneric.
            destination.IsoPipMedpaySymbol = source.PipMedPaySymbol
            destination.SymbolChange = source.SymbolChange
            destination.SpecialInfoTransmission = source.TransmissionInfo
            ' Vin and VinChange come back unchanged.
            destination.Vin = source.Vin
            destination.VinChange = source.VinChange
            destination.WheelBase = source.WheelBase
            ' Year is an Integer on the generic side. 2015 comes back as "2015", and 0 comes back
            ' as "0" rather than an empty string.
            destination.Year = source.Year.ToString

            ' VehicleTypeId is copied back as an Integer.
            destination.VehicleTypeId = source.VehicleTypeId

            ' Height comes back as text.
            destination.Height = source.Height
            destination.ISOBodyStyle = source.ISOBodyStyle
            ' ISOGrossVehicleWeight feeds GrossVehicleWeight.
            destination.GrossVehicleWeight = source.ISOGrossVehicleWeight
            ' The generic LPMPSymbolDistribution_Date feeds the property spelled with a lower-case
            ' d.
            destination.LPMPSymbolDistribution_date = source.LPMPSymbolDistribution_Date
            destination.CurbWeight = source.CurbWeight
            destination.Horsepower = source.Horsepower
            destination.LPMPCircularIndicator = source.LPMPCircularIndicator
            ' ISOStabilityInfo feeds ElectronicStability.
            destination.ElectronicStability = source.ISOStabilityInfo
            destination.ISOTonnageInfo = source.ISOTonnageInfo
            destination.ISOPayloadCapacity = source.ISOPayloadCapacity
            destination.Height = source.Height
            destination.ISOLiabilityCircularNumber = source.ISOLiabilityCircularNumber
            ' IsoProgramNumber is copied back as an Integer.
            destination.IsoProgramNumber = source.IsoProgramNumber
            destination.VehicleTypeId = source.VehicleTypeId

            ' The chassis, size, price and indicator values come back as ConvertToGeneric sent
            ' them.
            destination.Chassis = source.Chassis
            destination.Length = source.Length
            destination.Width = source.Width
            ' BaseMSRP comes back as an Integer.
            destination.BaseMSRP = source.BaseMSRP
            destination.SpecialHandlingIndicator = source.SpecialHandlingIndicator
            destination.InterimIndicator = source.InterimIndicator
        End Sub

#End Region

#Region " Serialization Handlers "

        ''' <summary>
        ''' Runs just before the serializer writes this object. Every member is declared with
        ''' EmitDefaultValue:=False, which leaves out a member whose value is Nothing but still
        ''' writes an empty string. Turning blank or whitespace-only text into Nothing here keeps
        ''' those members out of the message altogether. Only the fields listed are affected; any
        ''' other String field that is empty is written as an empty element. A whitespace-only value
        ''' such as "  " is dropped from the message, and OnSerializedMethod then leaves it as
        ''' String.Empty on this object, so serializing changes that field.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' This attribute is applied to a method that will be called when the the object is serializing.
            ' This method will receive a StreamingContext object.
            If String.IsNullOrWhiteSpace(m_Vin) Then m_Vin = Nothing
            ' These assignments write the fields directly, not through the properties, so
            ' SetFieldValue does not run during serialization.
            If String.IsNullOrWhiteSpace(m_SerialNum) Then m_SerialNum = Nothing
            If String.IsNullOrWhiteSpace(m_DayRunningLights) Then m_DayRunningLights = Nothing
            If String.IsNullOrWhiteSpace(m_FieldChange) Then m_FieldChange = Nothing
            If String.IsNullOrWhiteSpace(m_ModelDescription) Then m_ModelDescription = Nothing
            ' After ConvertFromGeneric, EngineSize holds at least "0", which is not blank, so this
            ' step leaves it alone.
            If String.IsNullOrWhiteSpace(m_EngineSize) Then m_EngineSize = Nothing
            If String.IsNullOrWhiteSpace(m_FourWheelDrive) Then m_FourWheelDrive = Nothing
            If String.IsNullOrWhiteSpace(m_EngineType) Then m_EngineType = Nothing
            If String.IsNullOrWhiteSpace(m_SymbolChange) Then m_SymbolChange = Nothing
            ' A blank Year is dropped from the message. On the receiving side OnDeserializedMethod
            ' makes it String.Empty, which ConvertToGeneric's integer parse rejects.
            If String.IsNullOrWhiteSpace(m_Year) Then m_Year = Nothing
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
            If String.IsNullOrWhiteSpace(m_NCICMake) Then m_NCICMake = Nothing
            If String.IsNullOrWhiteSpace(m_Cylinders) Then m_Cylinders = Nothing
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
            If String.IsNullOrWhiteSpace(m_Restraint) Then m_Restraint = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoRestraint) Then m_SpecialInfoRestraint = Nothing
            If String.IsNullOrWhiteSpace(m_Perform) Then m_Perform = Nothing
            If String.IsNullOrWhiteSpace(m_StateException) Then m_StateException = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoSelector) Then m_SpecialInfoSelector = Nothing
            If String.IsNullOrWhiteSpace(m_Class) Then m_Class = Nothing
            If String.IsNullOrWhiteSpace(m_WheelBase) Then m_WheelBase = Nothing
            If String.IsNullOrWhiteSpace(m_VinChange) Then m_VinChange = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoTransmission) Then m_SpecialInfoTransmission = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoOther) Then m_SpecialInfoOther = Nothing
            If String.IsNullOrWhiteSpace(m_AntiTheft) Then m_AntiTheft = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoEngine) Then m_SpecialInfoEngine = Nothing
            If String.IsNullOrWhiteSpace(m_AntiLockBrakes) Then m_AntiLockBrakes = Nothing
            If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing
            ' IIN has no DataField attribute but is still nulled here like the loaded fields.
            If String.IsNullOrWhiteSpace(m_IIN) Then m_IIN = Nothing
            ' Year2Digit is nulled here even though no conversion uses it.
            If String.IsNullOrWhiteSpace(m_Year2Digit) Then m_Year2Digit = Nothing
            ' The three symbols read by ConvertToGeneric through ToString are nulled here. They
            ' are Nothing until OnSerializedMethod restores them.
            If String.IsNullOrWhiteSpace(m_IsoCollisionSymbol) Then m_IsoCollisionSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_IsoCompSymbol) Then m_IsoCompSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_IsoPipMedpaySymbol) Then m_IsoPipMedpaySymbol = Nothing
            ' ISOLiabilityCircularNumber is dropped from the message when blank.
            If String.IsNullOrWhiteSpace(m_ISOLiabilityCircularNumber) Then m_ISOLiabilityCircularNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Height) Then m_Height = Nothing
            If String.IsNullOrWhiteSpace(m_ISOPayloadCapacity) Then m_ISOPayloadCapacity = Nothing
            If String.IsNullOrWhiteSpace(m_ISOTonnageInfo) Then m_ISOTonnageInfo = Nothing
            If String.IsNullOrWhiteSpace(m_ElectronicStability) Then m_ElectronicStability = Nothing
            If String.IsNullOrWhiteSpace(m_ISOBodyStyle) Then m_ISOBodyStyle = Nothing
            ' LPMPCircularIndicator closes the first block of loaded fields.
            If String.IsNullOrWhiteSpace(m_LPMPCircularIndicator) Then m_LPMPCircularIndicator = Nothing

            ' The description texts are dropped from the message when blank, like the codes they
            ' describe.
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

            ' A date that reports IsEmpty is put into its nothing state for the duration of the
            ' write, in the same way blank strings are nulled. OnSerializedMethod and
            ' OnDeserializedMethod switch a date in its nothing state back to empty.
            If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing()
            ' The LPMP distribution date gets the same treatment as EffectiveDate.
            If m_LPMPSymbolDistributionDate.IsEmpty Then m_LPMPSymbolDistributionDate.SetToNothing()

            ' Second list, covering the SpecialInfo texts and the GA, IS, liability and indicated
            ' symbol texts. SpecialInfoSelector, Engine, Restraint, Transmission and Other also
            ' appear in the first list. A field that is already Nothing stays Nothing, so the
            ' order of the two lists does not matter.
            If String.IsNullOrWhiteSpace(m_SpecialInfoSelector) Then m_SpecialInfoSelector = Nothing
            ' SpecialInfoModel appears only in this second list.
            If String.IsNullOrWhiteSpace(m_SpecialInfoModel) Then m_SpecialInfoModel = Nothing
            ' SpecialInfoBody appears only in this second list.
            If String.IsNullOrWhiteSpace(m_SpecialInfoBody) Then m_SpecialInfoBody = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoEngine) Then m_SpecialInfoEngine = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoRestraint) Then m_SpecialInfoRestraint = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoTransmission) Then m_SpecialInfoTransmission = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoOther) Then m_SpecialInfoOther = Nothing
            ' CompCollSymbolCappingGA is nulled here. Its non-GA partner is not in either list.
            If String.IsNullOrWhiteSpace(m_CompCollSymbolCappingGA) Then m_CompCollSymbolCappingGA = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoSelectorGA) Then m_SpecialInfoSelectorGA = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoModelGA) Then m_SpecialInfoModelGA = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoBodyGA) Then m_SpecialInfoBodyGA = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoEngineGA) Then m_SpecialInfoEngineGA = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoRestraintGA) Then m_SpecialInfoRestraintGA = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoTransmissionGA) Then m_SpecialInfoTransmissionGA = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoOtherGA) Then m_SpecialInfoOtherGA = Nothing
            If String.IsNullOrWhiteSpace(m_IsoCollisionSymbolGA) Then m_IsoCollisionSymbolGA = Nothing
            If String.IsNullOrWhiteSpace(m_IsoCompSymbolGA) Then m_IsoCompSymbolGA = Nothing
            ' LiabilitySymbolCapping and the liability symbols start here.
            If String.IsNullOrWhiteSpace(m_LiabilitySymbolCapping) Then m_LiabilitySymbolCapping = Nothing
            If String.IsNullOrWhiteSpace(m_IsoCSLSymbol) Then m_IsoCSLSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_IsoBISymbol) Then m_IsoBISymbol = Nothing
            If String.IsNullOrWhiteSpace(m_IsoPDSymbol) Then m_IsoPDSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_IsoPIPSymbol) Then m_IsoPIPSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_IsoMedPaySymbol) Then m_IsoMedPaySymbol = Nothing
            If String.IsNullOrWhiteSpace(m_LiabilitySymbolCappingGA) Then m_LiabilitySymbolCappingGA = Nothing
            If String.IsNullOrWhiteSpace(m_IsoCSLSymbolGA) Then m_IsoCSLSymbolGA = Nothing
            If String.IsNullOrWhiteSpace(m_IsoBISymbolGA) Then m_IsoBISymbolGA = Nothing
            If String.IsNullOrWhiteSpace(m_IsoPDSymbolGA) Then m_IsoPDSymbolGA = Nothing
            If String.IsNullOrWhiteSpace(m_IsoPIPSymbolGA) Then m_IsoPIPSymbolGA = Nothing
            If String.IsNullOrWhiteSpace(m_IsoMedPaySymbolGA) Then m_IsoMedPaySymbolGA = Nothing
            ' The indicated symbols are nulled here. Their Decimal relativities are left as they
            ' are.
            If String.IsNullOrWhiteSpace(m_IsoCSLIndicatedSymbol) Then m_IsoCSLIndicatedSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_IsoBIIndicatedSymbol) Then m_IsoBIIndicatedSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_IsoPDIndicatedSymbol) Then m_IsoPDIndicatedSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_IsoPIPIndicatedSymbol) Then m_IsoPIPIndicatedSymbol = Nothing
            If String.IsNullOrWhiteSpace(m_IsoMedPayIndicatedSymbol) Then m_IsoMedPayIndicatedSymbol = Nothing
            ' ComponentChange is nulled in this second list.
            If String.IsNullOrWhiteSpace(m_ComponentChange) Then m_ComponentChange = Nothing
            ' The IS SpecialInfo texts are handled last.
            If String.IsNullOrWhiteSpace(m_SpecialInfoSelectorIS) Then m_SpecialInfoSelectorIS = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoModelIS) Then m_SpecialInfoModelIS = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoBodyIS) Then m_SpecialInfoBodyIS = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoEngineIS) Then m_SpecialInfoEngineIS = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoRestraintIS) Then m_SpecialInfoRestraintIS = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoTransmissionIS) Then m_SpecialInfoTransmissionIS = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialInfoOtherIS) Then m_SpecialInfoOtherIS = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back wherever OnSerializingMethod left Nothing.
        ''' Code that calls members on these strings without a Nothing check, such as the ToString
        ''' calls in ConvertToGeneric, keeps working on an object that has been sent. Every field
        ''' nulled in OnSerializingMethod needs a matching line here, or it stays Nothing after any
        ''' serialization.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' This attribute is applied to a method that will be called when the object has been serialized.
            ' This method will receive a StreamingContext object.
            If m_Vin Is Nothing Then m_Vin = String.Empty
            ' Every restore in this method mirrors a nulling in OnSerializingMethod, in the same
            ' order.
            If m_SerialNum Is Nothing Then m_SerialNum = String.Empty
            If m_DayRunningLights Is Nothing Then m_DayRunningLights = String.Empty
            If m_FieldChange Is Nothing Then m_FieldChange = String.Empty
            If m_ModelDescription Is Nothing Then m_ModelDescription = String.Empty
            If m_EngineSize Is Nothing Then m_EngineSize = String.Empty
            If m_FourWheelDrive Is Nothing Then m_FourWheelDrive = String.Empty
            If m_EngineType Is Nothing Then m_EngineType = String.Empty
            If m_SymbolChange Is Nothing Then m_SymbolChange = String.Empty
            ' Year comes back as String.Empty, not a number, so ConvertToGeneric on a blank Year
            ' still throws after a write.
            If m_Year Is Nothing Then m_Year = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_NCICMake Is Nothing Then m_NCICMake = String.Empty
            If m_Cylinders Is Nothing Then m_Cylinders = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_Restraint Is Nothing Then m_Restraint = String.Empty
            If m_SpecialInfoRestraint Is Nothing Then m_SpecialInfoRestraint = String.Empty
            If m_Perform Is Nothing Then m_Perform = String.Empty
            If m_StateException Is Nothing Then m_StateException = String.Empty
            If m_SpecialInfoSelector Is Nothing Then m_SpecialInfoSelector = String.Empty
            If m_Class Is Nothing Then m_Class = String.Empty
            If m_WheelBase Is Nothing Then m_WheelBase = String.Empty
            If m_VinChange Is Nothing Then m_VinChange = String.Empty
            If m_SpecialInfoTransmission Is Nothing Then m_SpecialInfoTransmission = String.Empty
            If m_SpecialInfoOther Is Nothing Then m_SpecialInfoOther = String.Empty
            If m_AntiTheft Is Nothing Then m_AntiTheft = String.Empty
            If m_SpecialInfoEngine Is Nothing Then m_SpecialInfoEngine = String.Empty
            If m_AntiLockBrakes Is Nothing Then m_AntiLockBrakes = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty
            ' IIN and Year2Digit are restored even though only IIN is converted.
            If m_IIN Is Nothing Then m_IIN = String.Empty
            If m_Year2Digit Is Nothing Then m_Year2Digit = String.Empty
            ' Restoring these three lets ConvertToGeneric's ToString calls run again on an object
            ' that has been sent.
            If m_IsoCollisionSymbol Is Nothing Then m_IsoCollisionSymbol = String.Empty
            If m_IsoCompSymbol Is Nothing Then m_IsoCompSymbol = String.Empty
            If m_IsoPipMedpaySymbol Is Nothing Then m_IsoPipMedpaySymbol = String.Empty
            If m_ISOLiabilityCircularNumber Is Nothing Then m_ISOLiabilityCircularNumber = String.Empty
            If m_Height Is Nothing Then m_Height = String.Empty
            If m_ISOPayloadCapacity Is Nothing Then m_ISOPayloadCapacity = String.Empty
            If m_ISOTonnageInfo Is Nothing Then m_ISOTonnageInfo = String.Empty
            If m_ElectronicStability Is Nothing Then m_ElectronicStability = String.Empty
            If m_ISOBodyStyle Is Nothing Then m_ISOBodyStyle = String.Empty
            If m_LPMPCircularIndicator Is Nothing Then m_LPMPCircularIndicator = String.Empty

            ' The description texts are restored after writing.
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

            ' Reverses the date step taken in OnSerializingMethod, so the object ends the write
            ' with the dates it started with.
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_LPMPSymbolDistributionDate.IsNothing Then m_LPMPSymbolDistributionDate.SetToEmpty()

            If m_SpecialInfoSelector Is Nothing Then m_SpecialInfoSelector = String.Empty
            ' SpecialInfoModel is restored here, matching the second list in OnSerializingMethod.
            If m_SpecialInfoModel Is Nothing Then m_SpecialInfoModel = String.Empty
            If m_SpecialInfoBody Is Nothing Then m_SpecialInfoBody = String.Empty
            If m_SpecialInfoEngine Is Nothing Then m_SpecialInfoEngine = String.Empty
            If m_SpecialInfoRestraint Is Nothing Then m_SpecialInfoRestraint = String.Empty
            If m_SpecialInfoTransmission Is Nothing Then m_SpecialInfoTransmission = String.Empty
            If m_SpecialInfoOther Is Nothing Then m_SpecialInfoOther = String.Empty
            ' The GA capping text is restored.
            If m_CompCollSymbolCappingGA Is Nothing Then m_CompCollSymbolCappingGA = String.Empty
            If m_SpecialInfoSelectorGA Is Nothing Then m_SpecialInfoSelectorGA = String.Empty
            If m_SpecialInfoModelGA Is Nothing Then m_SpecialInfoModelGA = String.Empty
            If m_SpecialInfoBodyGA Is Nothing Then m_SpecialInfoBodyGA = String.Empty
            If m_SpecialInfoEngineGA Is Nothing Then m_SpecialInfoEngineGA = String.Empty
            If m_SpecialInfoRestraintGA Is Nothing Then m_SpecialInfoRestraintGA = String.Empty
            If m_SpecialInfoTransmissionGA Is Nothing Then m_SpecialInfoTransmissionGA = String.Empty
            If m_SpecialInfoOtherGA Is Nothing Then m_SpecialInfoOtherGA = String.Empty
            If m_IsoCollisionSymbolGA Is Nothing Then m_IsoCollisionSymbolGA = String.Empty
            If m_IsoCompSymbolGA Is Nothing Then m_IsoCompSymbolGA = String.Empty
            ' The liability capping and symbol texts are restored.
            If m_LiabilitySymbolCapping Is Nothing Then m_LiabilitySymbolCapping = String.Empty
            If m_IsoCSLSymbol Is Nothing Then m_IsoCSLSymbol = String.Empty
            If m_IsoBISymbol Is Nothing Then m_IsoBISymbol = String.Empty
            If m_IsoPDSymbol Is Nothing Then m_IsoPDSymbol = String.Empty
            If m_IsoPIPSymbol Is Nothing Then m_IsoPIPSymbol = String.Empty
            If m_IsoMedPaySymbol Is Nothing Then m_IsoMedPaySymbol = String.Empty
            If m_LiabilitySymbolCappingGA Is Nothing Then m_LiabilitySymbolCappingGA = String.Empty
            If m_IsoCSLSymbolGA Is Nothing Then m_IsoCSLSymbolGA = String.Empty
            If m_IsoBISymbolGA Is Nothing Then m_IsoBISymbolGA = String.Empty
            If m_IsoPDSymbolGA Is Nothing Then m_IsoPDSymbolGA = String.Empty
            If m_IsoPIPSymbolGA Is Nothing Then m_IsoPIPSymbolGA = String.Empty
            If m_IsoMedPaySymbolGA Is Nothing Then m_IsoMedPaySymbolGA = String.Empty
            ' The indicated symbols are restored.
            If m_IsoCSLIndicatedSymbol Is Nothing Then m_IsoCSLIndicatedSymbol = String.Empty
            If m_IsoBIIndicatedSymbol Is Nothing Then m_IsoBIIndicatedSymbol = String.Empty
            If m_IsoPDIndicatedSymbol Is Nothing Then m_IsoPDIndicatedSymbol = String.Empty
            If m_IsoPIPIndicatedSymbol Is Nothing Then m_IsoPIPIndicatedSymbol = String.Empty
            If m_IsoMedPayIndicatedSymbol Is Nothing Then m_IsoMedPayIndicatedSymbol = String.Empty
            ' ComponentChange is restored.
            If m_ComponentChange Is Nothing Then m_ComponentChange = String.Empty
            ' The IS texts are restored.
            If m_SpecialInfoSelectorIS Is Nothing Then m_SpecialInfoSelectorIS = String.Empty
            If m_SpecialInfoModelIS Is Nothing Then m_SpecialInfoModelIS = String.Empty
            If m_SpecialInfoBodyIS Is Nothing Then m_SpecialInfoBodyIS = String.Empty
            If m_SpecialInfoEngineIS Is Nothing Then m_SpecialInfoEngineIS = String.Empty
            If m_SpecialInfoRestraintIS Is Nothing Then m_SpecialInfoRestraintIS = String.Empty
            If m_SpecialInfoTransmissionIS Is Nothing Then m_SpecialInfoTransmissionIS = String.Empty
            If m_SpecialInfoOtherIS Is Nothing Then m_SpecialInfoOtherIS = String.Empty
            ' These five fields are not nulled in OnSerializingMethod, so an empty value is
            ' written as an empty element. Here the lines only take effect if the field already
            ' held Nothing before serializing began.
            If m_Chassis Is Nothing Then m_Chassis = String.Empty
            If m_Length Is Nothing Then m_Length = String.Empty
            If m_Width Is Nothing Then m_Width = String.Empty
            If m_SpecialHandlingIndicator Is Nothing Then m_SpecialHandlingIndicator = String.Empty
            If m_InterimIndicator Is Nothing Then m_InterimIndicator = String.Empty
        End Sub

        ''' <summary>
        ''' The serializer creates this object without running a constructor or the field
        ''' initializers. A member left out of the message, as every blank string is, therefore
        ''' arrives as Nothing rather than the declared String.Empty. This restores the empty
        ''' defaults. A new String field needs a line here as well as in both serializing handlers,
        ''' or it can come back as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' This attribute is applied to a method that will be called when the object has been deserialized.
            ' This method will receive a StreamingContext object.
            If m_Vin Is Nothing Then m_Vin = String.Empty
            ' Fields absent from the incoming message arrive as Nothing. Each line below replaces
            ' that with String.Empty.
            If m_SerialNum Is Nothing Then m_SerialNum = String.Empty
            If m_DayRunningLights Is Nothing Then m_DayRunningLights = String.Empty
            If m_FieldChange Is Nothing Then m_FieldChange = String.Empty
            If m_ModelDescription Is Nothing Then m_ModelDescription = String.Empty
            If m_EngineSize Is Nothing Then m_EngineSize = String.Empty
            If m_FourWheelDrive Is Nothing Then m_FourWheelDrive = String.Empty
            If m_EngineType Is Nothing Then m_EngineType = String.Empty
            If m_SymbolChange Is Nothing Then m_SymbolChange = String.Empty
            ' A Year absent from the message becomes String.Empty here, not a number, so
            ' ConvertToGeneric on such an object throws.
            If m_Year Is Nothing Then m_Year = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_NCICMake Is Nothing Then m_NCICMake = String.Empty
            If m_Cylinders Is Nothing Then m_Cylinders = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_Restraint Is Nothing Then m_Restraint = String.Empty
            If m_SpecialInfoRestraint Is Nothing Then m_SpecialInfoRestraint = String.Empty
            If m_Perform Is Nothing Then m_Perform = String.Empty
            If m_StateException Is Nothing Then m_StateException = String.Empty
            If m_SpecialInfoSelector Is Nothing Then m_SpecialInfoSelector = String.Empty
            If m_Class Is Nothing Then m_Class = String.Empty
            If m_WheelBase Is Nothing Then m_WheelBase = String.Empty
            If m_VinChange Is Nothing Then m_VinChange = String.Empty
            If m_SpecialInfoTransmission Is Nothing Then m_SpecialInfoTransmission = String.Empty
            If m_SpecialInfoOther Is Nothing Then m_SpecialInfoOther = String.Empty
            If m_AntiTheft Is Nothing Then m_AntiTheft = String.Empty
            If m_SpecialInfoEngine Is Nothing Then m_SpecialInfoEngine = String.Empty
            If m_AntiLockBrakes Is Nothing Then m_AntiLockBrakes = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty
            ' IIN is restored even without a DataField attribute.
            If m_IIN Is Nothing Then m_IIN = String.Empty
            If m_Year2Digit Is Nothing Then m_Year2Digit = String.Empty
            ' Restoring the three converted symbols lets ConvertToGeneric's ToString calls run on
            ' a received object when the sender left them blank.
            If m_IsoCollisionSymbol Is Nothing Then m_IsoCollisionSymbol = String.Empty
            If m_IsoCompSymbol Is Nothing Then m_IsoCompSymbol = String.Empty
            If m_IsoPipMedpaySymbol Is Nothing Then m_IsoPipMedpaySymbol = String.Empty
            If m_ISOLiabilityCircularNumber Is Nothing Then m_ISOLiabilityCircularNumber = String.Empty
            If m_Height Is Nothing Then m_Height = String.Empty
            If m_ISOPayloadCapacity Is Nothing Then m_ISOPayloadCapacity = String.Empty
            If m_ISOTonnageInfo Is Nothing Then m_ISOTonnageInfo = String.Empty
            If m_ElectronicStability Is Nothing Then m_ElectronicStability = String.Empty
            If m_ISOBodyStyle Is Nothing Then m_ISOBodyStyle = String.Empty
            If m_LPMPCircularIndicator Is Nothing Then m_LPMPCircularIndicator = String.Empty

            ' The description texts are restored on arrival.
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

            ' A date that arrives in its nothing state is switched to the empty state, matching
            ' what OnSerializedMethod does after a write.
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_LPMPSymbolDistributionDate.IsNothing Then m_LPMPSymbolDistributionDate.SetToEmpty()

            ' The second list mirrors OnSerializedMethod.
            If m_SpecialInfoSelector Is Nothing Then m_SpecialInfoSelector = String.Empty
            If m_SpecialInfoModel Is Nothing Then m_SpecialInfoModel = String.Empty
            If m_SpecialInfoBody Is Nothing Then m_SpecialInfoBody = String.Empty
            If m_SpecialInfoEngine Is Nothing Then m_SpecialInfoEngine = String.Empty
            If m_SpecialInfoRestraint Is Nothing Then m_SpecialInfoRestraint = String.Empty
            If m_SpecialInfoTransmission Is Nothing Then m_SpecialInfoTransmission = String.Empty
            If m_SpecialInfoOther Is Nothing Then m_SpecialInfoOther = String.Empty
            If m_CompCollSymbolCappingGA Is Nothing Then m_CompCollSymbolCappingGA = String.Empty
            If m_SpecialInfoSelectorGA Is Nothing Then m_SpecialInfoSelectorGA = String.Empty
            If m_SpecialInfoModelGA Is Nothing Then m_SpecialInfoModelGA = String.Empty
            If m_SpecialInfoBodyGA Is Nothing Then m_SpecialInfoBodyGA = String.Empty
            If m_SpecialInfoEngineGA Is Nothing Then m_SpecialInfoEngineGA = String.Empty
            If m_SpecialInfoRestraintGA Is Nothing Then m_SpecialInfoRestraintGA = String.Empty
            If m_SpecialInfoTransmissionGA Is Nothing Then m_SpecialInfoTransmissionGA = String.Empty
            If m_SpecialInfoOtherGA Is Nothing Then m_SpecialInfoOtherGA = String.Empty
            If m_IsoCollisionSymbolGA Is Nothing Then m_IsoCollisionSymbolGA = String.Empty
            If m_IsoCompSymbolGA Is Nothing Then m_IsoCompSymbolGA = String.Empty
            If m_LiabilitySymbolCapping Is Nothing Then m_LiabilitySymbolCapping = String.Empty
            If m_IsoCSLSymbol Is Nothing Then m_IsoCSLSymbol = String.Empty
            If m_IsoBISymbol Is Nothing Then m_IsoBISymbol = String.Empty
            If m_IsoPDSymbol Is Nothing Then m_IsoPDSymbol = String.Empty
            If m_IsoPIPSymbol Is Nothing Then m_IsoPIPSymbol = String.Empty
            If m_IsoMedPaySymbol Is Nothing Then m_IsoMedPaySymbol = String.Empty
            If m_LiabilitySymbolCappingGA Is Nothing Then m_LiabilitySymbolCappingGA = String.Empty
            If m_IsoCSLSymbolGA Is Nothing Then m_IsoCSLSymbolGA = String.Empty
            If m_IsoBISymbolGA Is Nothing Then m_IsoBISymbolGA = String.Empty
            If m_IsoPDSymbolGA Is Nothing Then m_IsoPDSymbolGA = String.Empty
            If m_IsoPIPSymbolGA Is Nothing Then m_IsoPIPSymbolGA = String.Empty
            If m_IsoMedPaySymbolGA Is Nothing Then m_IsoMedPaySymbolGA = String.Empty
            If m_IsoCSLIndicatedSymbol Is Nothing Then m_IsoCSLIndicatedSymbol = String.Empty
            If m_IsoBIIndicatedSymbol Is Nothing Then m_IsoBIIndicatedSymbol = String.Empty
            If m_IsoPDIndicatedSymbol Is Nothing Then m_IsoPDIndicatedSymbol = String.Empty
            If m_IsoPIPIndicatedSymbol Is Nothing Then m_IsoPIPIndicatedSymbol = String.Empty
            If m_IsoMedPayIndicatedSymbol Is Nothing Then m_IsoMedPayIndicatedSymbol = String.Empty
            If m_ComponentChange Is Nothing Then m_ComponentChange = String.Empty
            If m_SpecialInfoSelectorIS Is Nothing Then m_SpecialInfoSelectorIS = String.Empty
            If m_SpecialInfoModelIS Is Nothing Then m_SpecialInfoModelIS = String.Empty
            If m_SpecialInfoBodyIS Is Nothing Then m_SpecialInfoBodyIS = String.Empty
            If m_SpecialInfoEngineIS Is Nothing Then m_SpecialInfoEngineIS = String.Empty
            If m_SpecialInfoRestraintIS Is Nothing Then m_SpecialInfoRestraintIS = String.Empty
            If m_SpecialInfoTransmissionIS Is Nothing Then m_SpecialInfoTransmissionIS = String.Empty
            If m_SpecialInfoOtherIS Is Nothing Then m_SpecialInfoOtherIS = String.Empty
            ' These five are restored too, so a message that omits them still yields String.Empty.
            If m_Chassis Is Nothing Then m_Chassis = String.Empty
            If m_Length Is Nothing Then m_Length = String.Empty
            If m_Width Is Nothing Then m_Width = String.Empty
            If m_SpecialHandlingIndicator Is Nothing Then m_SpecialHandlingIndicator = String.Empty
            If m_InterimIndicator Is Nothing Then m_InterimIndicator = String.Empty
        End Sub

#End Region

    End Class

End Namespace
