Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.GeoCode

    ''' <summary>
    ''' Maps one row of AddressGeoCodeInfo in Connection_Company, keyed by addressgeocodeinfo_id.
    ''' Every member is marked EmitDefaultValue False, so Nothing, zero and False are left out of
    ''' the serialized form, and the receiver gets the type default instead. Serializable also lets
    ''' the binary formatter write every field, and the callbacks at the end of the class run for
    ''' both serializers.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")>
    <DataTable("Connection_Company", "AddressGeoCodeInfo", "addressgeocodeinfo_id", New String() {"addressgeocodeinfo_id"})>
    <DataFieldMissing(New String() {"added_date", "detailstatuscode_id"})>
    Public Class GeoCodeInformation
        Inherits InsPolicyDetailTableObject
#Region " Member Variables "
        ''' <summary>
        ''' The key is written only when the field holds an object. A row whose id was never read or
        ''' set has Nothing here, and the element is left out.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="GeoCodeInformationId")> _
        <DataField("addressgeocodeinfo_id")> _
        Protected m_GeoCodeInformationId As IdValue

        ''' <summary>
        ''' Stored in the address_num column and sent under the name AddressNum. The field is
        ''' Protected, so a derived class can write it directly and skip the SetFieldValue call the
        ''' property makes. The data contract serializer orders elements by their Name within this
        ''' class, not by the order of declaration here.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AddressNum")> _
        <DataField("address_num")> _
        Protected m_AddressNum As Integer

        ''' <summary>
        ''' Integer, so any value from -2147483648 to 2147483647 fits. None of the three callbacks
        ''' touches it, so after a round trip it holds exactly what was read, and 0 if the element
        ''' was absent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="NameAddressSourceId")> _
        <DataField("nameaddresssource_id")> _
        Protected m_NameAddressSourceId As Integer

        ''' <summary>
        ''' Text fields without an initializer start as Nothing on a new object. The flood and
        ''' census fields further down start as String.Empty instead. Any field handled by the
        ''' callbacks is String.Empty after a serialization or deserialization pass.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="TaxCity")> _
        <DataField("tax_city")> _
        Protected m_TaxCity As String

        ''' <summary>
        ''' The user entry is kept in its own column next to the looked-up value. Nothing in this
        ''' class copies one into the other.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="TaxCityUserEntry")> _
        <DataField("tax_city_user_entry")> _
        Protected m_TaxCityUserEntry As String

        ''' <summary>
        ''' False is the default, so it is never written. A receiver that sees no element also gets
        ''' False, so an explicit False and a missing value look the same.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="TaxCitySystemGenerated")> _
        <DataField("tax_city_sys_generated")> _
        Protected m_TaxCitySystemGenerated As Boolean

        ''' <summary>
        ''' One of the text fields that all three callbacks handle. Blank text is dropped before
        ''' sending, and it reads as String.Empty both after sending and on the receiving side.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DeliveryPointValidationConfirmationIndicator")> _
        <DataField("dpvconfirm")> _
        Protected m_DeliveryPointValidationConfirmationIndicator As String

        ''' <summary>
        ''' Maps dpvcmra. Like its neighbours it has no initializer, so a new object holds Nothing
        ''' here until the field is set or passes through a callback.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DeliveryPointValidationCMRAIndicator")> _
        <DataField("dpvcmra")> _
        Protected m_DeliveryPointValidationCMRAIndicator As String

        ''' <summary>
        ''' Maps dpvfalsepositive. A value made only of a tab or a line break counts as blank to
        ''' IsNullOrWhiteSpace, so it is not sent and comes back as String.Empty.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DeliveryPointValidationFalsePositiveIndicator")> _
        <DataField("dpvfalsepositive")> _
        Protected m_DeliveryPointValidationFalsePositiveIndicator As String

        ''' <summary>
        ''' This class has footnote fields for 1, 2 and 4. Each is a separate text field that the
        ''' callbacks clear and restore on its own.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DeliveryPointValidationFootNotes1")> _
        <DataField("dpvfootnotes1")> _
        Protected m_DeliveryPointValidationFootNotes1 As String

        ''' <summary>
        ''' Maps dpvfootnotes2. It is listed in all three callbacks, so after a completed write or
        ''' read it holds String.Empty rather than Nothing when blank.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DeliveryPointValidationFootNotes2")> _
        <DataField("dpvfootnotes2")> _
        Protected m_DeliveryPointValidationFootNotes2 As String

        ''' <summary>
        ''' The wire name keeps the digit 4, so a client reading this footnote must look for
        ''' DeliveryPointValidationFootNotes4 exactly.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DeliveryPointValidationFootNotes4")> _
        <DataField("dpvfootnotes4")> _
        Protected m_DeliveryPointValidationFootNotes4 As String

        ''' <summary>
        ''' Maps lacsaddress. The sending callback tests it with IsNullOrWhiteSpace, so text made
        ''' only of spaces is not sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="LACSAddress")> _
        <DataField("lacsaddress")> _
        Protected m_LACSAddress As String

        ''' <summary>
        ''' The column is lacslinkind while the field and wire name spell out LACSLinkIndicator, so
        ''' a search for one spelling will not find the others.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="LACSLinkIndicator")> _
        <DataField("lacslinkind")> _
        Protected m_LACSLinkIndicator As String

        ''' <summary>
        ''' Maps lacslinkretcode. It is held as text and handled by all three callbacks like the
        ''' other LACS fields.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="LACSLinkReturnCode")> _
        <DataField("lacslinkretcode")> _
        Protected m_LACSLinkReturnCode As String

        ''' <summary>
        ''' The field and the wire name are StreetName, but the column is streetnameonly.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="StreetName")> _
        <DataField("streetnameonly")> _
        Protected m_StreetName As String

        ''' <summary>
        ''' Maps prefixdirection. Prefix, postfix, street name and street type are separate columns,
        ''' and nothing in this class combines them into one value.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PrefixDirection")> _
        <DataField("prefixdirection")> _
        Protected m_PrefixDirection As String

        ''' <summary>
        ''' Maps postfixdirection. All three callbacks handle it, in the same way as
        ''' PrefixDirection.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PostfixDirection")> _
        <DataField("postfixdirection")> _
        Protected m_PostfixDirection As String

        ''' <summary>
        ''' Maps streettype. It has no initializer, so it is Nothing on a new object until it is
        ''' set.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="StreetType")> _
        <DataField("streettype")> _
        Protected m_StreetType As String

        ''' <summary>
        ''' Zip codes are held as text so leading zeros survive; a numeric type would turn 01234
        ''' into 1234. The five-digit part and the extension are separate columns.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ZipCode")> _
        <DataField("zip5")> _
        Protected m_ZipCode As String

        ''' <summary>
        ''' The zip4 column. The two zip fields are cleared separately, so a record can send ZipCode
        ''' and leave out ZipCodeExtension when the extension is blank.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ZipCodeExtension")> _
        <DataField("zip4")> _
        Protected m_ZipCodeExtension As String

        ''' <summary>
        ''' Text, although its name ends in SystemGenerated like the Boolean TaxCitySystemGenerated.
        ''' The callbacks treat it as text and drop it when blank.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ProtectionClassSystemGenerated")> _
        <DataField("protectionclass_sysgen")> _
        Protected m_ProtectionClassSystemGenerated As String

        ''' <summary>
        ''' Maps subscription. All three callbacks handle it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Subscription")> _
       <DataField("subscription")> _
      Protected m_Subscription As String

        ''' <summary>
        ''' Maps firedistrict. It is cleared when blank before sending and set back to String.Empty
        ''' afterwards.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FireDistrict")> _
       <DataField("firedistrict")> _
      Protected m_FireDistrict As String

        ''' <summary>
        ''' The column is statisticalplacement and the wire name is StatisticalPlacementIndicator.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="StatisticalPlacementIndicator")> _
       <DataField("statisticalplacement")> _
      Protected m_StatisticalPlacementIndicator As String

        ''' <summary>
        ''' Maps taxflag. It is held as text, not Boolean, so it can also be blank, and blank text
        ''' is sent as an absent element.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="TaxFlag")> _
       <DataField("taxflag")> _
      Protected m_TaxFlag As String

        ''' <summary>
        ''' The wire name is set by Name, so the underscored field names can change without changing
        ''' the contract. These confidence factors are Integer, while the water and address
        ''' confidence factors below are Byte and accept only 0 to 255.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CountyCodeConfidenceFactor")> _
        <DataField("county_code_confidence_factor")> _
        Protected m_County_Code_Confidence_Factor As Integer

        ''' <summary>
        ''' Integer like the county factor. Nothing in this class checks its range, so negative
        ''' values are accepted as well.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="MunicipalCodeConfidenceFactor")> _
        <DataField("municipal_code_confidence_factor")> _
        Protected m_Municipal_Code_Confidence_Factor As Integer

        ''' <summary>
        ''' Maps police_code_confidence_factor. None of the callbacks touches it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PoliceCodeConfidenceFactor")> _
        <DataField("police_code_confidence_factor")> _
        Protected m_Police_Code_Confidence_Factor As Integer

        ''' <summary>
        ''' Maps fire_code_confidence_factor and is sent as FireCodeConfidenceFactor.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FireCodeConfidenceFactor")> _
        <DataField("fire_code_confidence_factor")> _
        Protected m_Fire_Code_Confidence_Factor As Integer

        ''' <summary>
        ''' The field name m_Data_Type keeps the underscore of its column data_type, while the
        ''' property and the wire name are DataType.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DataType")> _
        <DataField("data_type")> _
        Protected m_Data_Type As String

        ''' <summary>
        ''' The column is record_type and the wire name is RecordType. All three callbacks handle
        ''' it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="RecordType")> _
        <DataField("record_type")> _
        Protected m_Record_Type As String

        ''' <summary>
        ''' Point is held as a plain string, and nothing in this class parses it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Point")> _
       <DataField("point")> _
      Protected m_Point As String

        ''' <summary>
        ''' The column is windpool_flag. The flag is text, so it can be blank, and blank text is
        ''' cleared before sending.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="WindpoolFlag")> _
       <DataField("windpool_flag")> _
      Protected m_Windpool_Flag As String

        ''' <summary>
        ''' A Decimal of zero is left out when sent and comes back as zero. To the receiver, a zero
        ''' rate and an absent rate are the same thing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="StateSurcharge")> _
       <DataField("statesurcharge")> _
      Protected m_StateSurcharge As Decimal

        ''' <summary>
        ''' Decimal keeps exact base-10 digits, so a rate such as 0.015 is stored as written, with
        ''' no binary rounding.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CountyRate")> _
       <DataField("countyrate")> _
      Protected m_CountyRate As Decimal

        ''' <summary>
        ''' The countyflatrate column is separate from countyrate, and setting one leaves the other
        ''' alone.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CountyFlatRate")> _
       <DataField("countyflatrate")> _
      Protected m_CountyFlatRate As Decimal

        ''' <summary>
        ''' Maps companyprocessfee. Like every Decimal member here, none of the callbacks touches
        ''' it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CompanyProcessFee")> _
       <DataField("companyprocessfee")> _
      Protected m_CompanyProcessFee As Decimal

        ''' <summary>
        ''' Maps cityrate. It is a Decimal, so a rate read as 0 and an absent rate give the receiver
        ''' the same value.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CityRate")> _
       <DataField("cityrate")> _
      Protected m_CityRate As Decimal

        ''' <summary>
        ''' Maps cityflatrate. It is paired with CityFlatRateUserEntry further down.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CityFlatRate")> _
       <DataField("cityflatrate")> _
      Protected m_CityFlatRate As Decimal

        ''' <summary>
        ''' The user-entered amounts are separate columns from the system amounts above. Setting one
        ''' never changes its counterpart.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="StateSurchargeUserEntry")> _
       <DataField("statesurcharge_user_entry")> _
      Protected m_StateSurchargeUserEntry As Decimal

        ''' <summary>
        ''' The county rate user entry is kept in countyrate_user_entry, next to countyrate.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CountyRateUserEntry")> _
       <DataField("countyrate_user_entry")> _
      Protected m_CountyRateUserEntry As Decimal

        ''' <summary>
        ''' The user entry for the flat county rate, held in its own column.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CountyFlatRateUserEntry")> _
       <DataField("countyflatrate_user_entry")> _
      Protected m_CountyFlatRateUserEntry As Decimal

        ''' <summary>
        ''' The user entry for the process fee. The system fee stays in companyprocessfee.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CompanyProcessFeeUserEntry")> _
       <DataField("companyprocessfee_user_entry")> _
      Protected m_CompanyProcessFeeUserEntry As Decimal

        ''' <summary>
        ''' The user entry for the city rate, held in cityrate_user_entry.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CityRateUserEntry")> _
       <DataField("cityrate_user_entry")> _
      Protected m_CityRateUserEntry As Decimal

        ''' <summary>
        ''' The user entry for the flat city rate, the last of the six user entry amounts.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CityFlatRateUserEntry")> _
       <DataField("cityflatrate_user_entry")> _
      Protected m_CityFlatRateUserEntry As Decimal

        ''' <summary>
        ''' Maps packagepart_num. It is an Integer and none of the callbacks touches it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PackagePartNum")> _
       <DataField("packagepart_num")> _
      Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' Integer, while most of the numeric fields that follow are Short, so a value above 32767
        ''' fits here but not in them.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="HazRating")> _
       <DataField("haz_rating")> _
      Protected m_HazRating As Integer

        ''' <summary>
        ''' Short holds -32768 to 32767. Converting a larger Integer such as 40000 into this
        ''' property throws an overflow error rather than wrapping.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="BurnFreq")> _
        <DataField("burn_freq")> _
       Protected m_BurnFreq As Short

        ''' <summary>
        ''' StdDev is text, placed among Short fields. The callbacks clear it when blank and restore
        ''' it afterwards.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="StdDev")> _
       <DataField("std_dev")> _
      Protected m_StdDev As String

        ''' <summary>
        ''' Short, so negative values down to -32768 are accepted. Nothing in this class checks for
        ''' them.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FireIntens")> _
       <DataField("fire_intens")> _
      Protected m_FireIntens As Short

        ''' <summary>
        ''' Maps parcel_dens as a Short. None of the callbacks touches it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ParcelDens")> _
       <DataField("parcel_dens")> _
      Protected m_ParcelDens As Short

        ''' <summary>
        ''' Maps road_dens as a Short. None of the callbacks touches it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="RoadDens")> _
       <DataField("road_dens")> _
      Protected m_RoadDens As Short

        ''' <summary>
        ''' Maps dist_to_sta. As a Short it holds at most 32767.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DistToSta")> _
       <DataField("dist_to_sta")> _
      Protected m_DistToSta As Short

        ''' <summary>
        ''' Maps model_type as text. The callbacks clear and restore it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ModelType")> _
       <DataField("model_type")> _
      Protected m_ModelType As String

        ''' <summary>
        ''' Maps rating_exc as text. The callbacks clear and restore it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="RatingExc")> _
       <DataField("rating_exc")> _
      Protected m_RatingExc As String

        ''' <summary>
        ''' An Integer id. A new object holds 0 here, and 0 is not sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PitneyBowesWildfireId")> _
       <DataField("pitney_bowes_wildfire_id")> _
      Protected m_PitneyBowesWildfireId As Integer

        ''' <summary>
        ''' Byte holds 0 to 255, and converting 300 into it throws an overflow error. A value of 0
        ''' is not written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="WaterConfidenceFactor")> _
        <DataField("water_confidence_factor")> _
        Protected m_WaterConfidenceFactor As Byte

        ''' <summary>
        ''' A Byte id, so an id above 255 cannot be stored in this field.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="WaterSupplyTypeId")> _
        <DataField("watersupplytype_id")> _
        Protected m_WaterSupplyTypeId As Byte

        ''' <summary>
        ''' The wire name and the column say UserOverride, while the field and property say
        ''' UserEntry. Clients see only the wire name, so renaming the property keeps the contract,
        ''' but changing Name breaks it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="WaterSupplyTypeIdUserOverride")> _
        <DataField("watersupplytype_id_user_override")> _
        Protected m_WaterSupplyTypeIdUserEntry As Byte

        ''' <summary>
        ''' A Byte id like WaterSupplyTypeId, with the same 0 to 255 range.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DistanceBandTypeId")> _
        <DataField("distancebandtype_id")> _
        Protected m_DistanceBandTypeId As Byte

        ''' <summary>
        ''' Same split as above: the contract and the column use UserOverride, and the property uses
        ''' UserEntry.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DistanceBandTypeIdUserOverride")> _
        <DataField("distancebandtype_id_user_override")> _
        Protected m_DistanceBandTypeIdUserEntry As Byte

        ''' <summary>
        ''' The initializer runs only when the object is built with New. Deserialization creates the
        ''' object without running initializers, which is why OnDeserializedMethod sets String.Empty
        ''' again.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CensusTractCode")> _
        <DataField("census_tract_code")> _
        Protected m_CensusTractCode As String = String.Empty

        ''' <summary>
        ''' Held apart from CensusTractCode, with the same String.Empty initializer. The callbacks
        ''' treat the pair the same way, line for line.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CensusTractCodeUserOverride")> _
        <DataField("census_tract_code_user_override")> _
        Protected m_CensusTractCodeUserOverride As String = String.Empty


        ''' <summary>
        ''' Elevation as a Short: negative values fit, but positive values above 32767 do not.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Elevation")> _
        <DataField("elevation")> _
        Protected m_Elevation As Short

        ''' <summary>
        ''' Maps address_confidence_factor. None of the callbacks touches it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AddressConfidenceFactor")> _
        <DataField("address_confidence_factor")> _
        Protected m_AddressConfidenceFactor As Byte

        ''' <summary>
        ''' The block code is numeric, so a code written with leading zeros, such as 0123, is stored
        ''' as 123. A caller that needs a fixed-width code has to pad it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FIPSBlockCode")> _
        <DataField("fips_block_code")> _
        Protected m_FIPSBlockCode As Short

        ''' <summary>
        ''' The override is kept next to FIPSBlockCode, and setting one leaves the other as it is.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FIPSBlockCodeUserOverride")> _
        <DataField("fips_block_code_user_override")> _
        Protected m_FIPSBlockCodeUserOverride As Short

        ''' <summary>
        ''' A value of 0 is left out when sent and comes back as 0, because that is also the Byte
        ''' default on the receiving side.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FIPSBlockGroupCode")> _
        <DataField("fips_block_group_code")> _
        Protected m_FIPSBlockGroupCode As Byte

        ''' <summary>
        ''' A Byte override kept next to FIPSBlockGroupCode, in its own column.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FIPSBlockGroupCodeUserOverride")> _
        <DataField("fips_block_group_code_user_override")> _
        Protected m_FIPSBlockGroupCodeUserOverride As Byte

        ''' <summary>
        ''' The first of the flood text fields that start as String.Empty. A new object reads ""
        ''' here, while the older text fields above read Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodType")> _
        <DataField("flood_type")> _
        Protected m_FloodType As String = String.Empty

        ''' <summary>
        ''' Maps flood_zone. It is cleared second in the sending callback but restored last in the
        ''' other two, which has no effect because each field is tested on its own.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodZone")> _
        <DataField("flood_zone")> _
        Protected m_FloodZone As String = String.Empty

        ''' <summary>
        ''' Maps flood_prim_zone. It starts as String.Empty and all three callbacks handle it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodPrimZone")> _
        <DataField("flood_prim_zone")> _
        Protected m_FloodPrimZone As String = String.Empty

        ''' <summary>
        ''' A Byte among string neighbours. It needs no initializer because 0 is already the Byte
        ''' default.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodAdditionalInfotypeId")> _
        <DataField("floodadditionalinfotype_id")> _
        Protected m_FloodAdditionalInfotypeId As Byte

        ''' <summary>
        ''' Held as text, unlike the Short Elevation above, so a value such as "12.5" fits here
        ''' unchanged.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodBfeElevation")> _
        <DataField("flood_bfe_elevation")> _
        Protected m_FloodBfeElevation As String = String.Empty

        ''' <summary>
        ''' Maps flood_bfe_units as text. It starts as String.Empty.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodBfeUnits")> _
        <DataField("flood_bfe_units")> _
        Protected m_FloodBfeUnits As String = String.Empty

        ''' <summary>
        ''' Maps flood_community_number. As text, any leading zeros in the number are kept.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodCommunityNumber")> _
        <DataField("flood_community_number")> _
        Protected m_FloodCommunityNumber As String = String.Empty

        ''' <summary>
        ''' Maps flood_datum as text. All three callbacks handle it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodDatum")> _
        <DataField("flood_datum")> _
        Protected m_FloodDatum As String = String.Empty

        ''' <summary>
        ''' Maps flood_rms_err as text, so nothing in this class does arithmetic on it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodRmsErr")> _
        <DataField("flood_rms_err")> _
        Protected m_FloodRmsErr As String = String.Empty

        ''' <summary>
        ''' These dates use InsDateTime. The callbacks switch its empty and nothing states in the
        ''' same way they switch the text fields.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodLoadDate")> _
        <DataField("flood_load_date")> _
        Protected m_FloodLoadDate As InsDateTime

        ''' <summary>
        ''' Maps flood_lomr_date. It is one of three InsDateTime fields that the callbacks move
        ''' between states.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodLomrDate")> _
        <DataField("flood_lomr_date")> _
        Protected m_FloodLomrDate As InsDateTime

        ''' <summary>
        ''' Maps flood_case_number as text. It starts as String.Empty.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodCaseNumber")> _
        <DataField("flood_case_number")> _
        Protected m_FloodCaseNumber As String = String.Empty

        ''' <summary>
        ''' Maps flood_shape_area as a string, so nothing in this class calculates with it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodShapeArea")> _
        <DataField("flood_shape_area")> _
        Protected m_FloodShapeArea As String = String.Empty

        ''' <summary>
        ''' Maps flood_shape_length as text, in the same way as the shape area.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodShapeLength")> _
        <DataField("flood_shape_length")> _
        Protected m_FloodShapeLength As String = String.Empty

        ''' <summary>
        ''' Maps flood_community_status. All three callbacks handle it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodCommunityStatus")> _
        <DataField("flood_community_status")> _
        Protected m_FloodCommunityStatus As String = String.Empty

        ''' <summary>
        ''' The third InsDateTime. The callbacks handle exactly these three dates and no other date
        ''' field.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodStatusDate")> _
        <DataField("flood_status_date")> _
        Protected m_FloodStatusDate As InsDateTime

        ''' <summary>
        ''' False is not written, so the receiver cannot tell an explicit False from a value that
        ''' was never set.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodNfip")> _
        <DataField("flood_nfip")> _
        Protected m_FloodNfip As Boolean

        ''' <summary>
        ''' Maps flood_comment. It starts as String.Empty and is cleared before sending when blank.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodComment")> _
        <DataField("flood_comment")> _
        Protected m_FloodComment As String = String.Empty

        ''' <summary>
        ''' Maps flood_dataset as text.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodDataset")> _
        <DataField("flood_dataset")> _
        Protected m_FloodDataset As String = String.Empty

        ''' <summary>
        ''' Maps flood_vintage. It is held as text, so nothing here reads it as a date.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodVintage")> _
        <DataField("flood_vintage")> _
        Protected m_FloodVintage As String = String.Empty

        ''' <summary>
        ''' Maps flood_source as text. All three callbacks handle it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodSource")> _
        <DataField("flood_source")> _
        Protected m_FloodSource As String = String.Empty

        ''' <summary>
        ''' Maps flood_map_name, the last flood text field before the debris ids.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodMapName")> _
        <DataField("flood_map_name")> _
        Protected m_FloodMapName As String = String.Empty

        ''' <summary>
        ''' An id of 0 is not written, yet it still comes back as 0, because that is also the Byte
        ''' default on the receiving side.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="WindBorneDebrisTypeID")> _
        <DataField("windbornedebristype_id")> _
        Protected m_WindBorneDebrisTypeID As Byte

        ''' <summary>
        ''' The user entry kept next to the looked-up debris id. Here the wire name says UserEntry,
        ''' while the water supply and distance band overrides say UserOverride.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="WindBorneDebrisTypeIDUserEntry")> _
        <DataField("windbornedebristype_id_user_entry")> _
        Protected m_WindBorneDebrisTypeIDUserEntry As Byte

        ''' <summary>
        ''' The distance is a Decimal, so a distance of exactly 0 is not sent and arrives as 0. The
        ''' user entry below is a separate column.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DistanceToAgencyInMiles")> _
        <DataField("distance_to_agency_in_miles")> _
        Protected m_DistanceToAgencyInMiles As Decimal

        ''' <summary>
        ''' The user entry distance. It is Decimal like the looked-up one and is stored in its own
        ''' column.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DistanceToAgencyInMilesUserEntry")> _
        <DataField("distance_to_agency_in_miles_user_entry")> _
        Protected m_DistanceToAgencyInMilesUserEntry As Decimal

        ''' <summary>
        ''' Maps flood_state_code as text. It starts as String.Empty.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodStateCode")> _
        <DataField("flood_state_code")> _
        Protected m_FloodStateCode As String = String.Empty

        ''' <summary>
        ''' Held as text, unlike the numeric FIPS block codes, so leading zeros are kept here.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodFIPSCode")> _
        <DataField("flood_fips_code")> _
        Protected m_FloodFIPSCode As String = String.Empty

        ''' <summary>
        ''' An Integer with no initializer, so it starts at 0. None of the callbacks touches it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FloodRecordIdentifier")> _
        <DataField("flood_record_identifier")> _
        Protected m_FloodRecordIdentifier As Integer

        ''' <summary>
        ''' A Byte id. Like the ids that follow, it holds 0 to 255.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="HazardDescriptionTypeId")> _
        <DataField("hazarddescriptiontype_id")> _
        Protected m_HazardDescriptionTypeId As Byte

        ''' <summary>
        ''' A Short value, unlike the Byte ids around it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Haz50")> _
        <DataField("haz50")> _
        Protected m_Haz50 As Short

        ''' <summary>
        ''' A Byte id. None of the callbacks touches it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="HigherDensityTypeId")> _
        <DataField("higherdensitytype_id")> _
        Protected m_HigherDensityTypeId As Byte

        ''' <summary>
        ''' A Byte id mapped to fuelislandtype_id.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FuelIslandTypeId")> _
        <DataField("fuelislandtype_id")> _
        Protected m_FuelIslandTypeId As Byte

        ''' <summary>
        ''' A Byte id mapped to buffertype_id.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="BufferTypeId")> _
        <DataField("buffertype_id")> _
        Protected m_BufferTypeId As Byte

        ''' <summary>
        ''' A Byte id mapped to elimareatype_id.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ElimAreaTypeId")> _
        <DataField("elimareatype_id")> _
        Protected m_ElimAreaTypeId As Byte

        ''' <summary>
        ''' A Byte id mapped to foehnwindstype_id.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FoehnWindsTypeId")> _
        <DataField("foehnwindstype_id")> _
        Protected m_FoehnWindsTypeId As Byte

        ''' <summary>
        ''' Text without an initializer, and not among the fields the callbacks touch. A blank value
        ''' is therefore sent as an empty element, and Nothing stays Nothing through a write or a
        ''' read.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AreaStatus")> _
        <DataField("area_status")> _
        Protected m_AreaStatus As String

        ''' <summary>
        ''' An Integer mapped to polygon_identifier. A value of 0 is not sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PolygonIdentifier")> _
        <DataField("polygon_identifier")> _
        Protected m_PolygonIdentifier As Integer

        ''' <summary>
        ''' Also outside the callbacks, like AreaStatus, so blank text here is sent as it is.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SubZipWindIndicator")> _
        <DataField("subzip_wind_indicator")> _
        Protected m_SubZipWindIndicator As String

        ''' <summary>
        ''' An Integer mapped to the company_id column of this row.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CompanyId")> _
        <DataField("company_id")> _
        Protected m_CompanyId As Integer

        ''' <summary>
        ''' Text that none of the callbacks handle, so it keeps Nothing or "" exactly as it was set.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SubZipInOrOut")> _
        <DataField("subzip_in_or_out")> _
        Protected m_SubZipInOrOut As String

        ''' <summary>
        ''' This member is sent over the wire but has no DataField, so it has no column mapping
        ''' here.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DeliveryPointValidationMessages")> _
        Protected m_DeliveryPointValidationMessages As Diamond.Common.Objects.DiamondValidation

#End Region

#Region " Properties "

        Public Property GeoCodeInformationId() As IdValue
            Get
                ' The getter creates an empty IdValue on first read, so callers never get Nothing.
                ' An empty object is not the default, so after one read the key element appears in
                ' the next serialized output.
                If m_GeoCodeInformationId Is Nothing Then m_GeoCodeInformationId = New IdValue
                ' Returns the same instance on every read, so changes made through the returned
                ' object stay with this record.
                Return m_GeoCodeInformationId
            End Get
            Set(ByVal value As IdValue)
                ' If the setter leaves Nothing in the field, the next read replaces it with a new
                ' IdValue.
                SetFieldValue(Of IdValue)(m_GeoCodeInformationId, value, "GeoCodeInformationId", True)
            End Set
        End Property

        Public Property AddressNum() As Integer
            Get
                ' Returns the field as it is, with no conversion and no default applied.
                Return m_AddressNum
            End Get
            Set(ByVal value As Integer)
                ' The setter does not assign m_AddressNum itself. SetFieldValue in the base class
                ' receives the field, the new value, the name "AddressNum" and True, and the
                ' change is left to it.
                SetFieldValue(Of Integer)(m_AddressNum, value, "AddressNum", True)
            End Set
        End Property

        Public Property NameAddressSourceId() As Integer
            Get
                ' Returns 0 on a new object, because the Integer field has no initializer.
                Return m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                ' The name string passed here matches the property name. Renaming the property
                ' without changing the string leaves the two out of step.
                SetFieldValue(Of Integer)(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property TaxCity() As String
            Get
                ' This can return Nothing on a new object, because the field has no initializer.
                ' After any serialization or deserialization it returns String.Empty instead.
                Return m_TaxCity
            End Get
            Set(ByVal value As String)
                ' Nothing or "" can be set here. Both are sent as an absent element, because the
                ' sending callback clears each of them.
                SetFieldValue(Of String)(m_TaxCity, value, "TaxCity", True)
            End Set
        End Property

        Public Property TaxCityUserEntry() As String
            Get
                ' Returns only the user entry. It does not fall back to TaxCity when this value is
                ' blank.
                Return m_TaxCityUserEntry
            End Get
            Set(ByVal value As String)
                ' Setting this leaves TaxCity and TaxCitySystemGenerated as they were.
                SetFieldValue(Of String)(m_TaxCityUserEntry, value, "TaxCityUserEntry", True)
            End Set
        End Property

        Public Property TaxCitySystemGenerated() As Boolean
            Get
                ' Reads False both when the row held False and when a received payload left the
                ' element out.
                Return m_TaxCitySystemGenerated
            End Get
            Set(ByVal value As Boolean)
                ' Boolean is given as the type argument, matching the field type exactly.
                SetFieldValue(Of Boolean)(m_TaxCitySystemGenerated, value, "TaxCitySystemGenerated", True)
            End Set
        End Property

        Public Property DeliveryPointValidationConfirmationIndicator() As String
            Get
                ' Returns Nothing on a new object, and String.Empty after a completed pass through
                ' any callback.
                Return m_DeliveryPointValidationConfirmationIndicator
            End Get
            Set(ByVal value As String)
                ' Stores the value as given. Nothing here trims it or checks it.
                SetFieldValue(Of String)(m_DeliveryPointValidationConfirmationIndicator, value, "DeliveryPointValidationConfirmationIndicator", True)
            End Set
        End Property

        Public Property DeliveryPointValidationCMRAIndicator() As String
            Get
                Return m_DeliveryPointValidationCMRAIndicator
            End Get
            Set(ByVal value As String)
                ' Any string is accepted. Whitespace-only text set here is dropped at the next
                ' send.
                SetFieldValue(Of String)(m_DeliveryPointValidationCMRAIndicator, value, "DeliveryPointValidationCMRAIndicator", True)
            End Set
        End Property

        Public Property DeliveryPointValidationFalsePositiveIndicator() As String
            Get
                Return m_DeliveryPointValidationFalsePositiveIndicator
            End Get
            Set(ByVal value As String)
                ' The value passes to SetFieldValue with its full property name as the name
                ' string.
                SetFieldValue(Of String)(m_DeliveryPointValidationFalsePositiveIndicator, value, "DeliveryPointValidationFalsePositiveIndicator", True)
            End Set
        End Property


        Public Property DeliveryPointValidationFootNotes1() As String
            Get
                Return m_DeliveryPointValidationFootNotes1
            End Get
            Set(ByVal value As String)
                ' Setting one footnote leaves footnotes 2 and 4 alone.
                SetFieldValue(Of String)(m_DeliveryPointValidationFootNotes1, value, "DeliveryPointValidationFootNotes1", True)
            End Set
        End Property

        Public Property DeliveryPointValidationFootNotes2() As String
            Get
                Return m_DeliveryPointValidationFootNotes2
            End Get
            Set(ByVal value As String)
                ' A footnote set to Nothing reads as String.Empty after the next write finishes.
                SetFieldValue(Of String)(m_DeliveryPointValidationFootNotes2, value, "DeliveryPointValidationFootNotes2", True)
            End Set
        End Property

        Public Property DeliveryPointValidationFootNotes4() As String
            Get
                Return m_DeliveryPointValidationFootNotes4
            End Get
            Set(ByVal value As String)
                ' As with the other footnotes, the value is stored untrimmed.
                SetFieldValue(Of String)(m_DeliveryPointValidationFootNotes4, value, "DeliveryPointValidationFootNotes4", True)
            End Set
        End Property

        Public Property LACSAddress() As String
            Get
                Return m_LACSAddress
            End Get
            Set(ByVal value As String)
                ' Spaces before or after real text are kept, because the callbacks only clear text
                ' that is entirely blank.
                SetFieldValue(Of String)(m_LACSAddress, value, "LACSAddress", True)
            End Set
        End Property

        Public Property LACSLinkIndicator() As String
            Get
                Return m_LACSLinkIndicator
            End Get
            Set(ByVal value As String)
                ' No link is enforced between this indicator and LACSAddress. Either can be set
                ' alone.
                SetFieldValue(Of String)(m_LACSLinkIndicator, value, "LACSLinkIndicator", True)
            End Set
        End Property

        Public Property LACSLinkReturnCode() As String
            Get
                Return m_LACSLinkReturnCode
            End Get
            Set(ByVal value As String)
                ' The return code is stored as given.
                SetFieldValue(Of String)(m_LACSLinkReturnCode, value, "LACSLinkReturnCode", True)
            End Set
        End Property

        Public Property StreetName() As String
            Get
                Return m_StreetName
            End Get
            Set(ByVal value As String)
                ' The property name StreetName is passed to SetFieldValue, not the column name
                ' streetnameonly.
                SetFieldValue(Of String)(m_StreetName, value, "StreetName", True)
            End Set
        End Property

        Public Property PrefixDirection() As String
            Get
                Return m_PrefixDirection
            End Get
            Set(ByVal value As String)
                ' A blank direction is sent as an absent element.
                SetFieldValue(Of String)(m_PrefixDirection, value, "PrefixDirection", True)
            End Set
        End Property

        Public Property PostfixDirection() As String
            Get
                Return m_PostfixDirection
            End Get
            Set(ByVal value As String)
                ' Set independently of PrefixDirection.
                SetFieldValue(Of String)(m_PostfixDirection, value, "PostfixDirection", True)
            End Set
        End Property

        Public Property StreetType() As String
            Get
                Return m_StreetType
            End Get
            Set(ByVal value As String)
                ' The street type is stored untrimmed.
                SetFieldValue(Of String)(m_StreetType, value, "StreetType", True)
            End Set
        End Property

        Public Property ZipCode() As String
            Get
                Return m_ZipCode
            End Get
            Set(ByVal value As String)
                ' Stored as given. Nothing in this class trims the value or checks that it has
                ' five digits.
                SetFieldValue(Of String)(m_ZipCode, value, "ZipCode", True)
            End Set
        End Property

        Public Property ZipCodeExtension() As String
            Get
                Return m_ZipCodeExtension
            End Get
            Set(ByVal value As String)
                ' Nothing ties the extension to ZipCode, so an extension can be set while ZipCode
                ' is blank.
                SetFieldValue(Of String)(m_ZipCodeExtension, value, "ZipCodeExtension", True)
            End Set
        End Property

        Public Property ProtectionClassSystemGenerated() As String
            Get
                Return m_ProtectionClassSystemGenerated
            End Get
            Set(ByVal value As String)
                ' Stores text, so a value set here is not parsed into a number.
                SetFieldValue(Of String)(m_ProtectionClassSystemGenerated, value, "ProtectionClassSystemGenerated", True)
            End Set
        End Property

        Public Property Subscription() As String
            Get
                ' From here the properties use Me. and a Value parameter. The behaviour is the
                ' same as in the unqualified form above.
                Return Me.m_Subscription
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_Subscription, Value, "Subscription", True)
            End Set
        End Property

        Public Property FireDistrict() As String
            Get
                Return Me.m_FireDistrict
            End Get
            Set(ByVal Value As String)
                ' A blank fire district is dropped at the next send and reads as String.Empty
                ' afterwards.
                Me.SetFieldValue(Of String)(Me.m_FireDistrict, Value, "FireDistrict", True)
            End Set
        End Property

        Public Property StatisticalPlacementIndicator() As String
            Get
                Return Me.m_StatisticalPlacementIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_StatisticalPlacementIndicator, Value, "StatisticalPlacementIndicator", True)
            End Set
        End Property

        Public Property TaxFlag() As String
            Get
                Return Me.m_TaxFlag
            End Get
            Set(ByVal Value As String)
                ' The flag is stored as text, so callers compare strings, not Booleans.
                Me.SetFieldValue(Of String)(Me.m_TaxFlag, Value, "TaxFlag", True)
            End Set
        End Property

        Public Property CountyCodeConfidenceFactor() As Integer
            Get
                Return Me.m_County_Code_Confidence_Factor
            End Get
            Set(ByVal Value As Integer)
                ' Any Integer is accepted. Nothing in this class limits a confidence factor to a
                ' range.
                Me.SetFieldValue(Of Integer)(Me.m_County_Code_Confidence_Factor, Value, "CountyCodeConfidenceFactor", True)
            End Set
        End Property

        Public Property MunicipalCodeConfidenceFactor() As Integer
            Get
                Return Me.m_Municipal_Code_Confidence_Factor
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_Municipal_Code_Confidence_Factor, Value, "MunicipalCodeConfidenceFactor", True)
            End Set
        End Property

        Public Property PoliceCodeConfidenceFactor() As Integer
            Get
                Return Me.m_Police_Code_Confidence_Factor
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_Police_Code_Confidence_Factor, Value, "PoliceCodeConfidenceFactor", True)
            End Set
        End Property

        Public Property FireCodeConfidenceFactor() As Integer
            Get
                Return Me.m_Fire_Code_Confidence_Factor
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_Fire_Code_Confidence_Factor, Value, "FireCodeConfidenceFactor", True)
            End Set
        End Property

        Public Property DataType() As String
            Get
                Return Me.m_Data_Type
            End Get
            Set(ByVal Value As String)
                ' "DataType" is passed as the name, not the field's underscored form.
                Me.SetFieldValue(Of String)(Me.m_Data_Type, Value, "DataType", True)
            End Set
        End Property

        Public Property RecordType() As String
            Get
                Return Me.m_Record_Type
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_Record_Type, Value, "RecordType", True)
            End Set
        End Property

        Public Property Point() As String
            Get
                Return Me.m_Point
            End Get
            Set(ByVal Value As String)
                ' Stored as given. Nothing in this class checks the format of the point text.
                Me.SetFieldValue(Of String)(Me.m_Point, Value, "Point", True)
            End Set
        End Property

        Public Property WindpoolFlag() As String
            Get
                Return Me.m_Windpool_Flag
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_Windpool_Flag, Value, "WindpoolFlag", True)
            End Set
        End Property


        Public Property StateSurcharge() As Decimal
            Get
                Return Me.m_StateSurcharge
            End Get
            Set(ByVal Value As Decimal)
                ' No rounding is applied before the value is passed on.
                Me.SetFieldValue(Of Decimal)(Me.m_StateSurcharge, Value, "StateSurcharge", True)
            End Set
        End Property

        Public Property CountyRate() As Decimal
            Get
                Return Me.m_CountyRate
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CountyRate, Value, "CountyRate", True)
            End Set
        End Property

        Public Property CountyFlatRate() As Decimal
            Get
                Return Me.m_CountyFlatRate
            End Get
            Set(ByVal Value As Decimal)
                ' Only the flat rate changes. CountyRate keeps its value.
                Me.SetFieldValue(Of Decimal)(Me.m_CountyFlatRate, Value, "CountyFlatRate", True)
            End Set
        End Property

        Public Property CompanyProcessFee() As Decimal
            Get
                Return Me.m_CompanyProcessFee
            End Get
            Set(ByVal Value As Decimal)
                ' The fee is passed on as given. Negative amounts are not checked here.
                Me.SetFieldValue(Of Decimal)(Me.m_CompanyProcessFee, Value, "CompanyProcessFee", True)
            End Set
        End Property

        Public Property CityRate() As Decimal
            Get
                Return Me.m_CityRate
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CityRate, Value, "CityRate", True)
            End Set
        End Property

        Public Property CityFlatRate() As Decimal
            Get
                Return Me.m_CityFlatRate
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CityFlatRate, Value, "CityFlatRate", True)
            End Set
        End Property

        Public Property StateSurchargeUserEntry() As Decimal
            Get
                Return Me.m_StateSurchargeUserEntry
            End Get
            Set(ByVal Value As Decimal)
                ' Only the user entry column for the surcharge changes.
                Me.SetFieldValue(Of Decimal)(Me.m_StateSurchargeUserEntry, Value, "StateSurchargeUserEntry", True)
            End Set
        End Property

        Public Property CountyRateUserEntry() As Decimal
            Get
                Return Me.m_CountyRateUserEntry
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CountyRateUserEntry, Value, "CountyRateUserEntry", True)
            End Set
        End Property

        Public Property CountyFlatRateUserEntry() As Decimal
            Get
                Return Me.m_CountyFlatRateUserEntry
            End Get
            Set(ByVal Value As Decimal)
                ' The user entry flat county rate is set here with no check against the system
                ' amount.
                Me.SetFieldValue(Of Decimal)(Me.m_CountyFlatRateUserEntry, Value, "CountyFlatRateUserEntry", True)
            End Set
        End Property

        Public Property CompanyProcessFeeUserEntry() As Decimal
            Get
                Return Me.m_CompanyProcessFeeUserEntry
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CompanyProcessFeeUserEntry, Value, "CompanyProcessFeeUserEntry", True)
            End Set
        End Property

        Public Property CityRateUserEntry() As Decimal
            Get
                Return Me.m_CityRateUserEntry
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CityRateUserEntry, Value, "CityRateUserEntry", True)
            End Set
        End Property

        Public Property CityFlatRateUserEntry() As Decimal
            Get
                Return Me.m_CityFlatRateUserEntry
            End Get
            Set(ByVal Value As Decimal)
                ' The last of the user entry amounts, set in the same way as the others.
                Me.SetFieldValue(Of Decimal)(Me.m_CityFlatRateUserEntry, Value, "CityFlatRateUserEntry", True)
            End Set
        End Property

        Public Property PackagePartNum() As Integer
            Get
                Return Me.m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PackagePartNum, Value, "PackagePartNum", True)
            End Set
        End Property

        Public Property HazRating() As Integer
            Get
                Return Me.m_HazRating
            End Get
            Set(ByVal Value As Integer)
                ' Any Integer is accepted for the rating.
                Me.SetFieldValue(Of Integer)(Me.m_HazRating, Value, "HazRating", True)
            End Set
        End Property

        Public Property BurnFreq() As Short
            Get
                Return Me.m_BurnFreq
            End Get
            Set(ByVal Value As Short)
                ' The parameter is Short, so a caller holding a wider number must convert it
                ' before calling.
                Me.SetFieldValue(Of Short)(Me.m_BurnFreq, Value, "BurnFreq", True)
            End Set
        End Property

        Public Property StdDev() As String
            Get
                Return Me.m_StdDev
            End Get
            Set(ByVal Value As String)
                ' StdDev is set as text and can be blank.
                Me.SetFieldValue(Of String)(Me.m_StdDev, Value, "StdDev", True)
            End Set
        End Property

        Public Property FireIntens() As Short
            Get
                Return Me.m_FireIntens
            End Get
            Set(ByVal Value As Short)
                Me.SetFieldValue(Of Short)(Me.m_FireIntens, Value, "FireIntens", True)
            End Set
        End Property

        Public Property ParcelDens() As Short
            Get
                Return Me.m_ParcelDens
            End Get
            Set(ByVal Value As Short)
                Me.SetFieldValue(Of Short)(Me.m_ParcelDens, Value, "ParcelDens", True)
            End Set
        End Property

        Public Property RoadDens() As Short
            Get
                Return Me.m_RoadDens
            End Get
            Set(ByVal Value As Short)
                Me.SetFieldValue(Of Short)(Me.m_RoadDens, Value, "RoadDens", True)
            End Set
        End Property

        Public Property DistToSta() As Short
            Get
                Return Me.m_DistToSta
            End Get
            Set(ByVal Value As Short)
                ' Accepts any Short, negative values included.
                Me.SetFieldValue(Of Short)(Me.m_DistToSta, Value, "DistToSta", True)
            End Set
        End Property

        Public Property ModelType() As String
            Get
                Return Me.m_ModelType
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_ModelType, Value, "ModelType", True)
            End Set
        End Property

        Public Property RatingExc() As String
            Get
                Return Me.m_RatingExc
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_RatingExc, Value, "RatingExc", True)
            End Set
        End Property

        Public Property PitneyBowesWildfireId() As Integer
            Get
                Return Me.m_PitneyBowesWildfireId
            End Get
            Set(ByVal Value As Integer)
                ' An Integer id passed on unchanged.
                Me.SetFieldValue(Of Integer)(Me.m_PitneyBowesWildfireId, Value, "PitneyBowesWildfireId", True)
            End Set
        End Property

        Public Property WaterConfidenceFactor As Byte
            Get
                Return m_WaterConfidenceFactor
            End Get
            Set(ByVal Value As Byte)
                ' This property is declared without parentheses, but the behaviour is the same.
                Me.SetFieldValue(Of Byte)(m_WaterConfidenceFactor, Value, "WaterConfidenceFactor", True)
            End Set
        End Property

        Public Property WaterSupplyTypeId As Byte
            Get
                Return m_WaterSupplyTypeId
            End Get
            Set(ByVal Value As Byte)
                ' A Byte id, so the caller cannot pass a value above 255 without converting it
                ' first.
                Me.SetFieldValue(Of Byte)(m_WaterSupplyTypeId, Value, "WaterSupplyTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The name passed here is the property name, WaterSupplyTypeIdUserEntry, not the wire name
        ''' WaterSupplyTypeIdUserOverride.
        ''' </summary>
        Public Property WaterSupplyTypeIdUserEntry As Byte
            Get
                Return m_WaterSupplyTypeIdUserEntry
            End Get
            Set(ByVal Value As Byte)
                Me.SetFieldValue(Of Byte)(m_WaterSupplyTypeIdUserEntry, Value, "WaterSupplyTypeIdUserEntry", True)
            End Set
        End Property

        Public Property DistanceBandTypeId As Byte
            Get
                Return m_DistanceBandTypeId
            End Get
            Set(ByVal Value As Byte)
                ' Sets only the looked-up band. The UserEntry band below is separate.
                Me.SetFieldValue(Of Byte)(m_DistanceBandTypeId, Value, "DistanceBandTypeId", True)
            End Set
        End Property

        Public Property DistanceBandTypeIdUserEntry As Byte
            Get
                Return m_DistanceBandTypeIdUserEntry
            End Get
            Set(ByVal Value As Byte)
                ' The name passed is DistanceBandTypeIdUserEntry, while the wire name is
                ' DistanceBandTypeIdUserOverride.
                Me.SetFieldValue(Of Byte)(m_DistanceBandTypeIdUserEntry, Value, "DistanceBandTypeIdUserEntry", True)
            End Set
        End Property

        ''' <summary>
        ''' This returns String.Empty on a new object. While the object is being sent, a blank value
        ''' briefly reads as Nothing.
        ''' </summary>
        Public Property CensusTractCode As String
            Get
                Return m_CensusTractCode
            End Get
            Set(ByVal value As String)
                ' Nothing can be set here, and it reads as String.Empty again after the next
                ' completed callback pass.
                SetFieldValue(Of String)(m_CensusTractCode, value, "CensusTractCode", True)
            End Set
        End Property

        Public Property CensusTractCodeUserOverride As String
            Get
                Return m_CensusTractCodeUserOverride
            End Get
            Set(ByVal value As String)
                ' The override is stored next to CensusTractCode and does not replace it.
                SetFieldValue(Of String)(m_CensusTractCodeUserOverride, value, "CensusTractCodeUserOverride", True)
            End Set
        End Property

        Public Property Elevation As Short
            Get
                Return m_Elevation
            End Get
            Set(ByVal value As Short)
                ' A negative elevation is accepted.
                SetFieldValue(Of Short)(m_Elevation, value, "Elevation", True)
            End Set
        End Property

        Public Property AddressConfidenceFactor As Byte
            Get
                Return m_AddressConfidenceFactor
            End Get
            Set(ByVal value As Byte)
                ' A Byte, so the caller's value must already be within 0 to 255.
                SetFieldValue(Of Byte)(m_AddressConfidenceFactor, value, "AddressConfidenceFactor", True)
            End Set
        End Property

        Public Property FIPSBlockCode As Short
            Get
                Return m_FIPSBlockCode
            End Get
            Set(ByVal value As Short)
                SetFieldValue(Of Short)(m_FIPSBlockCode, value, "FIPSBlockCode", True)
            End Set
        End Property

        Public Property FIPSBlockCodeUserOverride As Short
            Get
                Return m_FIPSBlockCodeUserOverride
            End Get
            Set(ByVal value As Short)
                ' The override is set without touching FIPSBlockCode.
                SetFieldValue(Of Short)(m_FIPSBlockCodeUserOverride, value, "FIPSBlockCodeUserOverride", True)
            End Set
        End Property

        Public Property FIPSBlockGroupCode As Byte
            Get
                Return m_FIPSBlockGroupCode
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(Of Byte)(m_FIPSBlockGroupCode, value, "FIPSBlockGroupCode", True)
            End Set
        End Property

        Public Property FIPSBlockGroupCodeUserOverride As Byte
            Get
                Return m_FIPSBlockGroupCodeUserOverride
            End Get
            Set(ByVal value As Byte)
                ' Set independently of FIPSBlockGroupCode.
                SetFieldValue(Of Byte)(m_FIPSBlockGroupCodeUserOverride, value, "FIPSBlockGroupCodeUserOverride", True)
            End Set
        End Property

        Public Property FloodType() As String
            Get
                Return m_FloodType
            End Get
            Set(ByVal value As String)
                ' Nothing or "" both end up as String.Empty after the next send completes.
                SetFieldValue(Of String)(m_FloodType, value, "FloodType", True)
            End Set
        End Property

        Public Property FloodZone() As String
            Get
                Return m_FloodZone
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FloodZone, value, "FloodZone", True)
            End Set
        End Property

        Public Property FloodPrimZone() As String
            Get
                Return m_FloodPrimZone
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FloodPrimZone, value, "FloodPrimZone", True)
            End Set
        End Property

        Public Property FloodAdditionalInfotypeId() As Byte
            Get
                Return m_FloodAdditionalInfotypeId
            End Get
            Set(ByVal value As Byte)
                ' A Byte id among the flood text properties.
                SetFieldValue(Of Byte)(m_FloodAdditionalInfotypeId, value, "FloodAdditionalInfotypeId", True)
            End Set
        End Property

        Public Property FloodBfeElevation() As String
            Get
                Return m_FloodBfeElevation
            End Get
            Set(ByVal value As String)
                ' The elevation text is stored untrimmed, so " 12" keeps its leading space.
                SetFieldValue(Of String)(m_FloodBfeElevation, value, "FloodBfeElevation", True)
            End Set
        End Property

        Public Property FloodBfeUnits() As String
            Get
                Return m_FloodBfeUnits
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FloodBfeUnits, value, "FloodBfeUnits", True)
            End Set
        End Property

        Public Property FloodCommunityNumber() As String
            Get
                Return m_FloodCommunityNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FloodCommunityNumber, value, "FloodCommunityNumber", True)
            End Set
        End Property

        Public Property FloodDatum() As String
            Get
                Return m_FloodDatum
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FloodDatum, value, "FloodDatum", True)
            End Set
        End Property

        Public Property FloodRmsErr() As String
            Get
                Return m_FloodRmsErr
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FloodRmsErr, value, "FloodRmsErr", True)
            End Set
        End Property

        Public Property FloodLoadDate() As InsDateTime
            Get
                Return m_FloodLoadDate
            End Get
            Set(ByVal value As InsDateTime)
                ' The date goes through SetFieldValue like the other members. Only the callbacks
                ' move it between its two states.
                SetFieldValue(Of InsDateTime)(m_FloodLoadDate, value, "FloodLoadDate", True)
            End Set
        End Property

        Public Property FloodLomrDate() As InsDateTime
            Get
                Return m_FloodLomrDate
            End Get
            Set(ByVal value As InsDateTime)
                ' Set in the same way as FloodLoadDate.
                SetFieldValue(Of InsDateTime)(m_FloodLomrDate, value, "FloodLomrDate", True)
            End Set
        End Property

        Public Property FloodCaseNumber() As String
            Get
                Return m_FloodCaseNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FloodCaseNumber, value, "FloodCaseNumber", True)
            End Set
        End Property

        Public Property FloodShapeArea() As String
            Get
                Return m_FloodShapeArea
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FloodShapeArea, value, "FloodShapeArea", True)
            End Set
        End Property

        Public Property FloodShapeLength() As String
            Get
                Return m_FloodShapeLength
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FloodShapeLength, value, "FloodShapeLength", True)
            End Set
        End Property

        Public Property FloodCommunityStatus() As String
            Get
                Return m_FloodCommunityStatus
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FloodCommunityStatus, value, "FloodCommunityStatus", True)
            End Set
        End Property

        Public Property FloodStatusDate() As InsDateTime
            Get
                Return m_FloodStatusDate
            End Get
            Set(ByVal value As InsDateTime)
                ' The third of the dates the callbacks handle.
                SetFieldValue(Of InsDateTime)(m_FloodStatusDate, value, "FloodStatusDate", True)
            End Set
        End Property

        Public Property FloodNfip() As Boolean
            Get
                Return m_FloodNfip
            End Get
            Set(ByVal value As Boolean)
                ' Setting False stores a value the receiver cannot tell apart from no value.
                SetFieldValue(Of Boolean)(m_FloodNfip, value, "FloodNfip", True)
            End Set
        End Property

        Public Property FloodComment() As String
            Get
                Return m_FloodComment
            End Get
            Set(ByVal value As String)
                ' The comment text is stored untrimmed.
                SetFieldValue(Of String)(m_FloodComment, value, "FloodComment", True)
            End Set
        End Property

        Public Property FloodDataset() As String
            Get
                Return m_FloodDataset
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FloodDataset, value, "FloodDataset", True)
            End Set
        End Property

        Public Property FloodVintage() As String
            Get
                Return m_FloodVintage
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FloodVintage, value, "FloodVintage", True)
            End Set
        End Property

        Public Property FloodSource() As String
            Get
                Return m_FloodSource
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FloodSource, value, "FloodSource", True)
            End Set
        End Property

        Public Property FloodMapName() As String
            Get
                Return m_FloodMapName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FloodMapName, value, "FloodMapName", True)
            End Set
        End Property

        Public Property WindBorneDebrisTypeID As Byte
            Get
                Return m_WindBorneDebrisTypeID
            End Get
            Set(ByVal Value As Byte)
                ' A Byte id. The user entry counterpart below is separate.
                Me.SetFieldValue(Of Byte)(m_WindBorneDebrisTypeID, Value, "WindBorneDebrisTypeID", True)
            End Set
        End Property

        Public Property WindBorneDebrisTypeIDUserEntry As Byte
            Get
                Return m_WindBorneDebrisTypeIDUserEntry
            End Get
            Set(ByVal Value As Byte)
                ' Sets only the user entry id.
                Me.SetFieldValue(Of Byte)(m_WindBorneDebrisTypeIDUserEntry, Value, "WindBorneDebrisTypeIDUserEntry", True)
            End Set
        End Property

        Public Property DistanceToAgencyInMiles() As Decimal
            Get
                Return m_DistanceToAgencyInMiles
            End Get
            Set(ByVal value As Decimal)
                ' Decimal, so fractional miles such as 2.75 are kept exactly.
                SetFieldValue(Of Decimal)(m_DistanceToAgencyInMiles, value, "DistanceToAgencyInMiles", True)
            End Set
        End Property

        Public Property DistanceToAgencyInMilesUserEntry() As Decimal
            Get
                Return m_DistanceToAgencyInMilesUserEntry
            End Get
            Set(ByVal value As Decimal)
                ' Sets only the user entry distance.
                SetFieldValue(Of Decimal)(m_DistanceToAgencyInMilesUserEntry, value, "DistanceToAgencyInMilesUserEntry", True)
            End Set
        End Property

        Public Property FloodStateCode() As String
            Get
                Return m_FloodStateCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FloodStateCode, value, "FloodStateCode", True)
            End Set
        End Property

        Public Property FloodFIPSCode() As String
            Get
                Return m_FloodFIPSCode
            End Get
            Set(ByVal value As String)
                ' Stored as text, so leading zeros survive.
                SetFieldValue(Of String)(m_FloodFIPSCode, value, "FloodFIPSCode", True)
            End Set
        End Property

        Public Property FloodRecordIdentifier() As Integer
            Get
                Return m_FloodRecordIdentifier
            End Get
            Set(ByVal value As Integer)
                ' Any Integer is accepted.
                SetFieldValue(Of Integer)(m_FloodRecordIdentifier, value, "FloodRecordIdentifier", True)
            End Set
        End Property

        Public Property HazardDescriptionTypeId As Byte
            Get
                Return m_HazardDescriptionTypeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(Of Byte)(m_HazardDescriptionTypeId, value, "HazardDescriptionTypeId", True)
            End Set
        End Property

        Public Property Haz50 As Short
            Get
                Return m_Haz50
            End Get
            Set(ByVal value As Short)
                ' A Short set as given.
                SetFieldValue(Of Short)(m_Haz50, value, "Haz50", True)
            End Set
        End Property

        Public Property HigherDensityTypeId As Byte
            Get
                Return m_HigherDensityTypeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(Of Byte)(m_HigherDensityTypeId, value, "HigherDensityTypeId", True)
            End Set
        End Property

        Public Property FuelIslandTypeId As Byte
            Get
                Return m_FuelIslandTypeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(Of Byte)(m_FuelIslandTypeId, value, "FuelIslandTypeId", True)
            End Set
        End Property

        Public Property BufferTypeId As Byte
            Get
                Return m_BufferTypeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(Of Byte)(m_BufferTypeId, value, "BufferTypeId", True)
            End Set
        End Property

        Public Property ElimAreaTypeId As Byte
            Get
                Return m_ElimAreaTypeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(Of Byte)(m_ElimAreaTypeId, value, "ElimAreaTypeId", True)
            End Set
        End Property

        Public Property FoehnWindsTypeId As Byte
            Get
                Return m_FoehnWindsTypeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(Of Byte)(m_FoehnWindsTypeId, value, "FoehnWindsTypeId", True)
            End Set
        End Property

        Public Property AreaStatus() As String
            Get
                Return Me.m_AreaStatus
            End Get
            Set(ByVal Value As String)
                ' Text stored as given, with no blank handling in any callback.
                Me.SetFieldValue(Of String)(Me.m_AreaStatus, Value, "AreaStatus", True)
            End Set
        End Property

        Public Property PolygonIdentifier() As Integer
            Get
                Return Me.m_PolygonIdentifier
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PolygonIdentifier, Value, "PolygonIdentifier", True)
            End Set
        End Property

        Public Property SubZipWindIndicator() As String
            Get
                Return Me.m_SubZipWindIndicator
            End Get
            Set(ByVal Value As String)
                ' Like AreaStatus, the value is kept exactly as set, including "".
                Me.SetFieldValue(Of String)(Me.m_SubZipWindIndicator, Value, "SubZipWindIndicator", True)
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                ' Changes only this row's company id, with nothing else updated here.
                Me.SetFieldValue(Of Integer)(Me.m_CompanyId, Value, "CompanyId", True)
            End Set
        End Property

        Public Property SubZipInOrOut() As String
            Get
                Return Me.m_SubZipInOrOut
            End Get
            Set(ByVal Value As String)
                ' Stored as given. A blank value is sent as an empty element.
                Me.SetFieldValue(Of String)(Me.m_SubZipInOrOut, Value, "SubZipInOrOut", True)
            End Set
        End Property

        Public Property DeliveryPointValidationMessages() As Diamond.Common.Objects.DiamondValidation
            Get
                ' Created on first read so callers never get Nothing. An empty object is not the
                ' default, so reading it once makes it appear in the serialized output.
                If Me.m_DeliveryPointValidationMessages Is Nothing Then Me.m_DeliveryPointValidationMessages = New Diamond.Common.Objects.DiamondValidation
                ' Returns the same instance on every read, so messages added to it stay with this
                ' record.
                Return Me.m_DeliveryPointValidationMessages
            End Get
            Set(ByVal Value As Diamond.Common.Objects.DiamondValidation)
                ' If the setter leaves Nothing in the field, the next read creates a fresh, empty
                ' object.
                Me.SetFieldValue(Of Diamond.Common.Objects.DiamondValidation)(Me.m_DeliveryPointValidationMessages, Value, "DeliveryPointValidationMessages", True)
            End Set
        End Property

#End Region

#Region "Serialization callbacks"

        ''' <summary>
        ''' Runs just before the object is written. Blank or whitespace-only text becomes Nothing so
        ''' that EmitDefaultValue False leaves the element out; an empty string is not the default
        ''' and would otherwise be sent. The object is changed in place, so until OnSerializedMethod
        ''' runs these fields read as Nothing. Friend access is enough, because the serializer finds
        ''' the callback by its attribute.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Reset the values for System Generated data that is REQUIRED for serialization to be True if its NOT expected from the 
            ' client through the initial serialization ie, GETs will have NULLs, but UPDATE should contain empty values from the client.

            If String.IsNullOrWhiteSpace(m_TaxCity) Then m_TaxCity = Nothing
            ' Whitespace counts as blank. A value of three spaces is cleared here and reads as
            ' String.Empty after sending, so the spaces are lost.
            If String.IsNullOrWhiteSpace(m_TaxCityUserEntry) Then m_TaxCityUserEntry = Nothing

            ' The object is changed while it is being written, so serializing it from two threads
            ' at once, or reading it from another thread during a write, can see Nothing here. The
            ' three indicators are each cleared on their own.
            If String.IsNullOrWhiteSpace(m_DeliveryPointValidationConfirmationIndicator) Then m_DeliveryPointValidationConfirmationIndicator = Nothing
            If String.IsNullOrWhiteSpace(m_DeliveryPointValidationCMRAIndicator) Then m_DeliveryPointValidationCMRAIndicator = Nothing
            If String.IsNullOrWhiteSpace(m_DeliveryPointValidationFalsePositiveIndicator) Then m_DeliveryPointValidationFalsePositiveIndicator = Nothing

            ' Text with at least one visible character is sent unchanged, including any leading or
            ' trailing spaces.
            If String.IsNullOrWhiteSpace(m_DeliveryPointValidationFootNotes1) Then m_DeliveryPointValidationFootNotes1 = Nothing
            If String.IsNullOrWhiteSpace(m_DeliveryPointValidationFootNotes2) Then m_DeliveryPointValidationFootNotes2 = Nothing
            If String.IsNullOrWhiteSpace(m_DeliveryPointValidationFootNotes4) Then m_DeliveryPointValidationFootNotes4 = Nothing

            ' Each LACS field is tested separately, so one can be sent while another is left out.
            If String.IsNullOrWhiteSpace(m_LACSAddress) Then m_LACSAddress = Nothing
            If String.IsNullOrWhiteSpace(m_LACSLinkIndicator) Then m_LACSLinkIndicator = Nothing
            If String.IsNullOrWhiteSpace(m_LACSLinkReturnCode) Then m_LACSLinkReturnCode = Nothing

            ' The street parts are cleared one by one, so a record may send StreetName and leave
            ' out PrefixDirection.
            If String.IsNullOrWhiteSpace(m_StreetName) Then m_StreetName = Nothing
            If String.IsNullOrWhiteSpace(m_PrefixDirection) Then m_PrefixDirection = Nothing
            If String.IsNullOrWhiteSpace(m_PostfixDirection) Then m_PostfixDirection = Nothing
            If String.IsNullOrWhiteSpace(m_StreetType) Then m_StreetType = Nothing

            ' Both zip parts are tested separately. With the binary formatter, which writes every
            ' field, a cleared zip travels as a null and is restored on arrival.
            If String.IsNullOrWhiteSpace(m_ZipCode) Then m_ZipCode = Nothing
            If String.IsNullOrWhiteSpace(m_ZipCodeExtension) Then m_ZipCodeExtension = Nothing

            ' Cleared in the same way as the other text fields.
            If String.IsNullOrWhiteSpace(m_ProtectionClassSystemGenerated) Then m_ProtectionClassSystemGenerated = Nothing

            ' Subscription is cleared when blank.
            If String.IsNullOrWhiteSpace(m_Subscription) Then m_Subscription = Nothing

            If String.IsNullOrWhiteSpace(m_FireDistrict) Then m_FireDistrict = Nothing

            If String.IsNullOrWhiteSpace(m_StatisticalPlacementIndicator) Then m_StatisticalPlacementIndicator = Nothing

            If String.IsNullOrWhiteSpace(m_TaxFlag) Then m_TaxFlag = Nothing

            ' The field is named with its underscores here, m_Data_Type.
            If String.IsNullOrWhiteSpace(m_Data_Type) Then m_Data_Type = Nothing

            If String.IsNullOrWhiteSpace(m_Record_Type) Then m_Record_Type = Nothing

            If String.IsNullOrWhiteSpace(m_Point) Then m_Point = Nothing

            If String.IsNullOrWhiteSpace(m_Windpool_Flag) Then m_Windpool_Flag = Nothing

            ' StdDev is treated as text and cleared when blank.
            If String.IsNullOrWhiteSpace(m_StdDev) Then m_StdDev = Nothing

            If String.IsNullOrWhiteSpace(m_ModelType) Then m_ModelType = Nothing

            ' RatingExc is the last of the older text fields in this callback.
            If String.IsNullOrWhiteSpace(m_RatingExc) Then m_RatingExc = Nothing

            ' These two start as String.Empty from their initializers. Without this step, every
            ' new object would send both elements as empty strings.
            If String.IsNullOrWhiteSpace(m_CensusTractCode) Then m_CensusTractCode = Nothing
            ' The override is cleared in the same way as CensusTractCode.
            If String.IsNullOrWhiteSpace(m_CensusTractCodeUserOverride) Then m_CensusTractCodeUserOverride = Nothing

            ' These flood text fields also start as String.Empty and are cleared in the same way.
            If String.IsNullOrWhiteSpace(m_FloodType) Then
                ' From here each flood text field gets its own If block. The blocks do not depend
                ' on one another.
                m_FloodType = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodZone) Then
                ' FloodZone is cleared second here but restored last in the other callbacks.
                m_FloodZone = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodPrimZone) Then
                m_FloodPrimZone = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodBfeElevation) Then
                m_FloodBfeElevation = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodBfeUnits) Then
                m_FloodBfeUnits = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodCommunityNumber) Then
                ' A community number that is only spaces is dropped.
                m_FloodCommunityNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodDatum) Then
                m_FloodDatum = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodRmsErr) Then
                m_FloodRmsErr = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodCaseNumber) Then
                m_FloodCaseNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodShapeArea) Then
                m_FloodShapeArea = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodShapeLength) Then
                ' Shape length is treated the same way as shape area.
                m_FloodShapeLength = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodCommunityStatus) Then
                m_FloodCommunityStatus = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodComment) Then
                ' A comment of only line breaks counts as blank and is not sent.
                m_FloodComment = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodDataset) Then
                m_FloodDataset = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodVintage) Then
                m_FloodVintage = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodSource) Then
                m_FloodSource = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodMapName) Then
                m_FloodMapName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodStateCode) Then
                ' The state code is cleared in the same way as the other flood text fields.
                m_FloodStateCode = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FloodFIPSCode) Then
                ' The last text field this callback clears. AreaStatus, SubZipWindIndicator and
                ' SubZipInOrOut are not in the list.
                m_FloodFIPSCode = Nothing
            End If

            ' The three flood dates move from their empty state to their nothing state, matching
            ' the cleared text. What is actually written depends on InsDateTime.
            If m_FloodLoadDate.IsEmpty Then m_FloodLoadDate.SetToNothing()
            ' The same step as for FloodLoadDate, applied to the LOMR date.
            If m_FloodLomrDate.IsEmpty Then m_FloodLomrDate.SetToNothing()
            ' The status date is handled last. No other InsDateTime field is touched.
            If m_FloodStatusDate.IsEmpty Then m_FloodStatusDate.SetToNothing()

        End Sub

        ''' <summary>
        ''' Runs after the object has been written. It puts String.Empty back wherever the sending
        ''' callback left Nothing, so code that uses the object afterwards does not meet Nothing. A
        ''' field that was Nothing before sending also comes out as String.Empty. If writing throws,
        ''' this callback does not run, and the cleared fields stay Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' This list has to cover every text field that OnSerializingMethod clears. A field
            ' cleared there but missing here stays Nothing after sending.
            If m_TaxCity Is Nothing Then m_TaxCity = String.Empty
            ' Restores the user entry. A value that was whitespace before the send now reads "".
            If m_TaxCityUserEntry Is Nothing Then m_TaxCityUserEntry = String.Empty

            ' Each field that the sending callback set to Nothing is set back here in the same
            ' grouping.
            If m_DeliveryPointValidationConfirmationIndicator Is Nothing Then m_DeliveryPointValidationConfirmationIndicator = String.Empty
            If m_DeliveryPointValidationCMRAIndicator Is Nothing Then m_DeliveryPointValidationCMRAIndicator = String.Empty
            If m_DeliveryPointValidationFalsePositiveIndicator Is Nothing Then m_DeliveryPointValidationFalsePositiveIndicator = String.Empty

            If m_DeliveryPointValidationFootNotes1 Is Nothing Then m_DeliveryPointValidationFootNotes1 = String.Empty
            If m_DeliveryPointValidationFootNotes2 Is Nothing Then m_DeliveryPointValidationFootNotes2 = String.Empty
            If m_DeliveryPointValidationFootNotes4 Is Nothing Then m_DeliveryPointValidationFootNotes4 = String.Empty

            ' The LACS fields return to String.Empty when they were cleared.
            If m_LACSAddress Is Nothing Then m_LACSAddress = String.Empty
            If m_LACSLinkIndicator Is Nothing Then m_LACSLinkIndicator = String.Empty
            If m_LACSLinkReturnCode Is Nothing Then m_LACSLinkReturnCode = String.Empty

            If m_StreetName Is Nothing Then m_StreetName = String.Empty
            If m_PrefixDirection Is Nothing Then m_PrefixDirection = String.Empty
            If m_PostfixDirection Is Nothing Then m_PostfixDirection = String.Empty
            If m_StreetType Is Nothing Then m_StreetType = String.Empty

            ' The zip parts read "" after the send if they were blank.
            If m_ZipCode Is Nothing Then m_ZipCode = String.Empty
            If m_ZipCodeExtension Is Nothing Then m_ZipCodeExtension = String.Empty

            If m_ProtectionClassSystemGenerated Is Nothing Then m_ProtectionClassSystemGenerated = String.Empty

            If m_Subscription Is Nothing Then m_Subscription = String.Empty

            If m_FireDistrict Is Nothing Then m_FireDistrict = String.Empty

            If m_StatisticalPlacementIndicator Is Nothing Then m_StatisticalPlacementIndicator = String.Empty

            If m_TaxFlag Is Nothing Then m_TaxFlag = String.Empty

            ' The check is Is Nothing, so a value that was sent is left untouched.
            If m_Data_Type Is Nothing Then m_Data_Type = String.Empty

            If m_Record_Type Is Nothing Then m_Record_Type = String.Empty

            If m_Point Is Nothing Then m_Point = String.Empty

            If m_Windpool_Flag Is Nothing Then m_Windpool_Flag = String.Empty

            If m_StdDev Is Nothing Then m_StdDev = String.Empty

            If m_ModelType Is Nothing Then m_ModelType = String.Empty

            If m_RatingExc Is Nothing Then m_RatingExc = String.Empty

            ' The census fields return to String.Empty, matching their initializers.
            If m_CensusTractCode Is Nothing Then m_CensusTractCode = String.Empty
            If m_CensusTractCodeUserOverride Is Nothing Then m_CensusTractCodeUserOverride = String.Empty

            ' The flood text fields are restored in a slightly different order from the one in
            ' which they were cleared, which has no effect because each is tested alone.
            If m_FloodType Is Nothing Then
                m_FloodType = String.Empty
            End If

            If m_FloodPrimZone Is Nothing Then
                m_FloodPrimZone = String.Empty
            End If

            If m_FloodBfeElevation Is Nothing Then
                m_FloodBfeElevation = String.Empty
            End If

            If m_FloodBfeUnits Is Nothing Then
                m_FloodBfeUnits = String.Empty
            End If

            If m_FloodCommunityNumber Is Nothing Then
                m_FloodCommunityNumber = String.Empty
            End If

            If m_FloodDatum Is Nothing Then
                m_FloodDatum = String.Empty
            End If

            If m_FloodRmsErr Is Nothing Then
                m_FloodRmsErr = String.Empty
            End If

            If m_FloodCaseNumber Is Nothing Then
                m_FloodCaseNumber = String.Empty
            End If

            If m_FloodShapeArea Is Nothing Then
                m_FloodShapeArea = String.Empty
            End If

            If m_FloodShapeLength Is Nothing Then
                m_FloodShapeLength = String.Empty
            End If

            If m_FloodCommunityStatus Is Nothing Then
                m_FloodCommunityStatus = String.Empty
            End If

            If m_FloodComment Is Nothing Then
                m_FloodComment = String.Empty
            End If

            If m_FloodDataset Is Nothing Then
                m_FloodDataset = String.Empty
            End If

            If m_FloodVintage Is Nothing Then
                m_FloodVintage = String.Empty
            End If

            If m_FloodSource Is Nothing Then
                m_FloodSource = String.Empty
            End If

            If m_FloodMapName Is Nothing Then
                m_FloodMapName = String.Empty
            End If

            If m_FloodStateCode Is Nothing Then
                m_FloodStateCode = String.Empty
            End If

            If m_FloodFIPSCode Is Nothing Then
                m_FloodFIPSCode = String.Empty
            End If

            ' FloodZone is restored last here but was cleared second in OnSerializingMethod.
            If m_FloodZone Is Nothing Then
                m_FloodZone = String.Empty
            End If

            ' Reverses the date step in OnSerializingMethod, moving the dates from nothing back to
            ' empty.
            If m_FloodLoadDate.IsNothing() Then m_FloodLoadDate.SetToEmpty()
            ' The LOMR date returns to its empty state.
            If m_FloodLomrDate.IsNothing() Then m_FloodLomrDate.SetToEmpty()
            ' The status date is restored, completing the reversal of the sending step.
            If m_FloodStatusDate.IsNothing() Then m_FloodStatusDate.SetToEmpty()

        End Sub

        ''' <summary>
        ''' Runs after the object has been read. Elements left out by the sender arrive as Nothing,
        ''' and field initializers did not run, so even the fields declared with String.Empty need
        ''' this step to read as String.Empty.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' This list mirrors OnSerializedMethod. A text field added to one of the three
            ' callbacks needs adding to the other two.
            If m_TaxCity Is Nothing Then m_TaxCity = String.Empty
            ' With the binary formatter every field is written, so a field cleared before sending
            ' arrives as a null and is turned back into String.Empty here.
            If m_TaxCityUserEntry Is Nothing Then m_TaxCityUserEntry = String.Empty

            ' The indicators read "" after a read when the sender left them out.
            If m_DeliveryPointValidationConfirmationIndicator Is Nothing Then m_DeliveryPointValidationConfirmationIndicator = String.Empty
            If m_DeliveryPointValidationCMRAIndicator Is Nothing Then m_DeliveryPointValidationCMRAIndicator = String.Empty
            If m_DeliveryPointValidationFalsePositiveIndicator Is Nothing Then m_DeliveryPointValidationFalsePositiveIndicator = String.Empty

            If m_DeliveryPointValidationFootNotes1 Is Nothing Then m_DeliveryPointValidationFootNotes1 = String.Empty
            If m_DeliveryPointValidationFootNotes2 Is Nothing Then m_DeliveryPointValidationFootNotes2 = String.Empty
            If m_DeliveryPointValidationFootNotes4 Is Nothing Then m_DeliveryPointValidationFootNotes4 = String.Empty

            ' The LACS fields are filled with String.Empty when they are absent.
            If m_LACSAddress Is Nothing Then m_LACSAddress = String.Empty
            If m_LACSLinkIndicator Is Nothing Then m_LACSLinkIndicator = String.Empty
            If m_LACSLinkReturnCode Is Nothing Then m_LACSLinkReturnCode = String.Empty

            If m_StreetName Is Nothing Then m_StreetName = String.Empty
            If m_PrefixDirection Is Nothing Then m_PrefixDirection = String.Empty
            If m_PostfixDirection Is Nothing Then m_PostfixDirection = String.Empty
            If m_StreetType Is Nothing Then m_StreetType = String.Empty

            ' Zip parts that are missing from the payload read as "" rather than Nothing.
            If m_ZipCode Is Nothing Then m_ZipCode = String.Empty
            If m_ZipCodeExtension Is Nothing Then m_ZipCodeExtension = String.Empty

            If m_ProtectionClassSystemGenerated Is Nothing Then m_ProtectionClassSystemGenerated = String.Empty

            If m_Subscription Is Nothing Then m_Subscription = String.Empty

            If m_FireDistrict Is Nothing Then m_FireDistrict = String.Empty

            If m_StatisticalPlacementIndicator Is Nothing Then m_StatisticalPlacementIndicator = String.Empty

            If m_TaxFlag Is Nothing Then m_TaxFlag = String.Empty

            ' m_Data_Type is restored in the same way as the other text fields.
            If m_Data_Type Is Nothing Then m_Data_Type = String.Empty

            If m_Record_Type Is Nothing Then m_Record_Type = String.Empty

            If m_Point Is Nothing Then m_Point = String.Empty

            If m_Windpool_Flag Is Nothing Then m_Windpool_Flag = String.Empty

            If m_StdDev Is Nothing Then m_StdDev = String.Empty

            If m_ModelType Is Nothing Then m_ModelType = String.Empty

            If m_RatingExc Is Nothing Then m_RatingExc = String.Empty

            ' After a read the census fields hold String.Empty even though their initializer never
            ' ran.
            If m_CensusTractCode Is Nothing Then m_CensusTractCode = String.Empty
            If m_CensusTractCodeUserOverride Is Nothing Then m_CensusTractCodeUserOverride = String.Empty

            ' The flood text fields get String.Empty when they are absent, in the same order as in
            ' OnSerializedMethod.
            If m_FloodType Is Nothing Then
                m_FloodType = String.Empty
            End If

            If m_FloodPrimZone Is Nothing Then
                m_FloodPrimZone = String.Empty
            End If

            If m_FloodBfeElevation Is Nothing Then
                m_FloodBfeElevation = String.Empty
            End If

            If m_FloodBfeUnits Is Nothing Then
                m_FloodBfeUnits = String.Empty
            End If

            If m_FloodCommunityNumber Is Nothing Then
                m_FloodCommunityNumber = String.Empty
            End If

            If m_FloodDatum Is Nothing Then
                m_FloodDatum = String.Empty
            End If

            If m_FloodRmsErr Is Nothing Then
                m_FloodRmsErr = String.Empty
            End If

            If m_FloodCaseNumber Is Nothing Then
                m_FloodCaseNumber = String.Empty
            End If

            If m_FloodShapeArea Is Nothing Then
                m_FloodShapeArea = String.Empty
            End If

            If m_FloodShapeLength Is Nothing Then
                m_FloodShapeLength = String.Empty
            End If

            If m_FloodCommunityStatus Is Nothing Then
                m_FloodCommunityStatus = String.Empty
            End If

            If m_FloodComment Is Nothing Then
                m_FloodComment = String.Empty
            End If

            If m_FloodDataset Is Nothing Then
                m_FloodDataset = String.Empty
            End If

            If m_FloodVintage Is Nothing Then
                m_FloodVintage = String.Empty
            End If

            If m_FloodSource Is Nothing Then
                m_FloodSource = String.Empty
            End If

            If m_FloodMapName Is Nothing Then
                m_FloodMapName = String.Empty
            End If

            If m_FloodStateCode Is Nothing Then
                m_FloodStateCode = String.Empty
            End If

            If m_FloodFIPSCode Is Nothing Then
                m_FloodFIPSCode = String.Empty
            End If

            ' FloodZone is restored last, as in OnSerializedMethod.
            If m_FloodZone Is Nothing Then
                m_FloodZone = String.Empty
            End If

            ' Dates missing from the payload are set to their empty state, which matches the state
            ' of a freshly sent object.
            If m_FloodLoadDate.IsNothing() Then m_FloodLoadDate.SetToEmpty()
            ' The LOMR date gets the same treatment as the load date.
            If m_FloodLomrDate.IsNothing() Then m_FloodLomrDate.SetToEmpty()
            ' The last step. After it, all three flood dates are in their empty state when missing
            ' from the payload.
            If m_FloodStatusDate.IsNothing() Then m_FloodStatusDate.SetToEmpty()

        End Sub

#End Region

    End Class
End Namespace
