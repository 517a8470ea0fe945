' Declares the stored and transmitted state of one vehicle record on a policy. Nearly every field
' carries two names: a DataField column name tied to the Vehicle table of Connection_Company, and
' a DataMember contract name, so one value is both read from the row and sent in the data
' contract. The DataTable attribute keys rows by policy_id, policyimage_num and vehicle_num. The
' KnownType list lets the serializer accept Coverage, CoverageRatingVersion, AdditionalInterest,
' PolicyUnderwriting, ScheduledItem and ExcessLimit objects. Fields with only a DataMember, such
' as the nested objects and InsCollection members at the end, travel in the contract but have no
' column. Only fields are declared here, so no call order applies.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(Coverage))>
    <KnownType(GetType(CoverageRatingVersion))>
    <KnownType(GetType(AdditionalInterest))>
    <KnownType(GetType(PolicyUnderwriting))>
    <KnownType(GetType(ScheduledItem))>
    <KnownType(GetType(ExcessLimit))>
    <DataLoader("Connection_Company", "Vehicle")>
    <DataTable("Connection_Company", "Vehicle", "", New String() {"policy_id", "policyimage_num", "vehicle_num"})>
    Partial Public Class Vehicle
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithModifiers, Interfaces.IPDetObjWithPackageUnitNum, Interfaces.IPDetObjWithCoverages, Interfaces.IPDetObjWithTerritoryNum, Interfaces.IObjWithLinkNumber, IPDetObjWithAddedDeletedImageNum, ICoverageDefaultPlanRiskWithCoverages

#Region " Public Properties "

        ''' <summary>
        ''' NonSerialized keeps this field out of binary serialization, and without a DataMember it
        ''' is also left out of the data contract. A Vehicle rebuilt by either serializer therefore
        ''' holds Nothing here until it is set again, and code that reads it must allow for Nothing.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of Vehicle)

        ' declare all module level attributes here
        <DataField("coverage_default_plan_applied")> <DataMember(Name:="CoverageDefaultPlanApplied", EmitDefaultValue:=False)> Protected m_CoverageDefaultPlanApplied As Boolean
        ''' <summary>
        ''' vehicle_num is one of the three key columns named in the DataTable attribute. Together
        ''' with policy_id and policyimage_num it picks out one row, so two vehicles on the same
        ''' policy image need different values here. Unlike most *_id and *_num Integer fields, it
        ''' is typed IdValue.
        ''' </summary>
        <DataField("vehicle_num")> <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> Protected m_VehicleNum As IdValue
        ''' <summary>
        ''' principal_driver_num is held as an IdValue, while the separate princ_driver_id column
        ''' below is a plain Integer. Nothing in this class copies one into the other, so each must
        ''' be set on its own.
        ''' </summary>
        <DataField("principal_driver_num")> <DataMember(Name:="PrincipalDriverNum", EmitDefaultValue:=False)> Protected m_PrincipalDriverNum As IdValue
        ''' <summary>
        ''' Int32 and Integer are the same type in Visual Basic, so mixing both spellings across
        ''' these fields changes neither storage nor range, which runs from -2,147,483,648 to
        ''' 2,147,483,647.
        ''' </summary>
        <DataField("packagepart_num")> <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Protected m_PackagePartNum As Int32
        ''' <summary>
        ''' With EmitDefaultValue set to False, the serializer leaves this member out whenever it
        ''' holds the default for IdValue, so a receiver cannot tell an unset package unit from a
        ''' default one.
        ''' </summary>
        <DataField("package_unit_num")> <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> Protected m_PackageUnitNum As IdValue
        <DataField("princ_driver_id")> <DataMember(Name:="PrincipalDriverId", EmitDefaultValue:=False)> Protected m_PrincipalDriverId As Integer
        ''' <summary>
        ''' This is a whole-number percentage, so a 62.5 split cannot be held: CInt(62.5) gives 62,
        ''' because Visual Basic rounds halves to the even integer. Zero is omitted from the
        ''' contract, so a driver at 0 percent and a driver with no value look alike to a receiver.
        ''' </summary>
        <DataField("principal_driver_percent")> <DataMember(Name:="PrincipalDriverPercentage", EmitDefaultValue:=False)> Protected m_PrincipalDriverPercentage As Integer
        ''' <summary>
        ''' Occasional drivers one to three each repeat the principal driver's pattern: an IdValue
        ''' number, an Integer id in a differently named occ_N_id column, and an Integer percentage.
        ''' The three slots are fixed fields, so a fourth occasional driver has no place in this
        ''' record.
        ''' </summary>
        <DataField("occasional_1_num")> <DataMember(Name:="Occasional1Num", EmitDefaultValue:=False)> Protected m_Occasional1Num As IdValue
        <DataField("occ_1_id")> <DataMember(Name:="OccasionalDriver1Id", EmitDefaultValue:=False)> Protected m_OccasionalDriver1Id As Integer
        ''' <summary>
        ''' The contract name ends in Percent here but in Percentage for the second and third slots.
        ''' Clients bind by the exact name, so each spelling stays as written on the wire.
        ''' </summary>
        <DataField("occasional_1_driver_percent")> <DataMember(Name:="Occasional1DriverPercent", EmitDefaultValue:=False)> Protected m_Occasional1DriverPercent As Integer
        <DataField("occasional_2_num")> <DataMember(Name:="Occasional2Num", EmitDefaultValue:=False)> Protected m_Occasional2Num As IdValue
        <DataField("occ_2_id")> <DataMember(Name:="OccasionalDriver2Id", EmitDefaultValue:=False)> Protected m_OccasionalDriver2Id As Integer
        ''' <summary>
        ''' The percentage fields of the three occasional slots are separate from the *_numpct
        ''' columns near the end of the list. Those columns hold their own Integer values under
        ''' contract names ending in Percentage2.
        ''' </summary>
        <DataField("occasional_2_driver_percent")> <DataMember(Name:="Occasional2DriverPercentage", EmitDefaultValue:=False)> Protected m_Occasional2DriverPercentage As Integer
        <DataField("occasional_3_num")> <DataMember(Name:="Occasional3Num", EmitDefaultValue:=False)> Protected m_Occasional3Num As IdValue
        <DataField("occ_3_id")> <DataMember(Name:="OccasionalDriver3Id", EmitDefaultValue:=False)> Protected m_OccasionalDriver3Id As Integer
        <DataField("occasional_3_driver_percent")> <DataMember(Name:="Occasional3DriverPercentage", EmitDefaultValue:=False)> Protected m_Occasional3DriverPercentage As Integer
        ''' <summary>
        ''' extra_hazardous is one of two hazard flags. The other, extra_hazard, is a separate
        ''' Boolean column further down, and neither is derived from the other here.
        ''' </summary>
        <DataField("extra_hazardous")> <DataMember(Name:="ExtraHazardous", EmitDefaultValue:=False)> Protected m_ExtraHazardous As Boolean
        ''' <summary>
        ''' Money and rate amounts in this class are Decimal, which keeps exact base-10 values: 0.1D
        ''' + 0.2D equals 0.3D, which a Double sum would not. An amount of 0D is omitted from the
        ''' contract.
        ''' </summary>
        <DataField("accprevamt")> <DataMember(Name:="AccidentPreventionAmount", EmitDefaultValue:=False)> Protected m_AccidentPreventionAmount As Decimal
        ''' <summary>
        ''' Type ids such as this one are plain Integers. An id of 0 is the default and is dropped
        ''' from the contract, so a receiver reads a missing member and an explicit 0 the same way.
        ''' </summary>
        <DataField("mccacollectionfeetype_id")> <DataMember(Name:="MccaCollectionFeeTypeId", EmitDefaultValue:=False)> Protected m_MccaCollectionFeeTypeId As Integer
        <DataField("registered")> <DataMember(Name:="Registered", EmitDefaultValue:=False)> Protected m_Registered As Boolean
        ''' <summary>
        ''' String fields with no initializer, like this one, start as Nothing and are left out of
        ''' the contract until set. Fields initialized to String.Empty are written as an empty
        ''' element, because EmitDefaultValue compares against Nothing, not against an empty string.
        ''' </summary>
        <DataField("damage_remarks")> <DataMember(Name:="DamageRemarks", EmitDefaultValue:=False)> Protected m_DamageRemarks As String
        ''' <summary>
        ''' This is a whole-number percentage, while the antitheftper column is text and
        ''' antitheft_disc_amt is a Decimal amount. Values do not convert among these three on their
        ''' own.
        ''' </summary>
        <DataField("antitheft_disc_pct")> <DataMember(Name:="AntiTheftDiscountPercentage", EmitDefaultValue:=False)> Protected m_AntiTheftDiscountPercentage As Integer
        <DataField("cust_equip")> <DataMember(Name:="CustomEquipmentAmount", EmitDefaultValue:=False)> Protected m_CustomEquipmentAmount As Decimal
        <DataField("minor_violations_surcharge_pct")> <DataMember(Name:="MinorViolationsSurchargePercentage", EmitDefaultValue:=False)> Protected m_MinorViolationsSurchargePercentage As Decimal
        ''' <summary>
        ''' Like the other Boolean flags, False is the default and is omitted from the contract. A
        ''' receiver that sees no ComprehensiveCoverageOnly member reads False.
        ''' </summary>
        <DataField("componly")> <DataMember(Name:="ComprehensiveCoverageOnly", EmitDefaultValue:=False)> Protected m_ComprehensiveCoverageOnly As Boolean
        <DataField("accprev_disc_amt")> <DataMember(Name:="AccidentPreventionDiscountAmount", EmitDefaultValue:=False)> Protected m_AccidentPreventionDiscountAmount As Decimal
        <DataField("fire_island")> <DataMember(Name:="FireIsland", EmitDefaultValue:=False)> Protected m_FireIsland As Boolean
        ''' <summary>
        ''' Written premium is held as a Decimal. Negative values are allowed by the type, and only
        ''' exactly 0D is left out of the contract, so a premium of 0.00 and an unset premium look
        ''' the same to a receiver.
        ''' </summary>
        <DataField("premium_written")> <DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)> Protected m_PremiumWritten As Decimal
        ''' <summary>
        ''' This amount is a whole number, while the daylightper column below is text. Arithmetic
        ''' across the two needs the text parsed first, for example Decimal.Parse("10") giving 10D.
        ''' </summary>
        <DataField("daylightamt")> <DataMember(Name:="DayLightAmount", EmitDefaultValue:=False)> Protected m_DayLightAmount As Int32
        <DataField("multi_policy_disc_amt")> <DataMember(Name:="MultiPolicyDiscountAmount", EmitDefaultValue:=False)> Protected m_MultiPolicyDiscountAmount As Decimal
        ''' <summary>
        ''' trailer_id is a single Integer, separate from trailertype_id further down and from the
        ''' m_Trailer collection serialized as TrailerLists at the end of the class.
        ''' </summary>
        <DataField("trailer_id")> <DataMember(Name:="TrailerId", EmitDefaultValue:=False)> Protected m_TrailerId As Integer
        ''' <summary>
        ''' territory_num is stored as a plain Integer, while the vehicle and driver numbers above
        ''' use IdValue. A territory of 0 is omitted from the contract.
        ''' </summary>
        <DataField("territory_num")> <DataMember(Name:="TerritoryNum", EmitDefaultValue:=False)> Protected m_TerritoryNum As Integer
        <DataField("govt_use")> <DataMember(Name:="GovernmentUse", EmitDefaultValue:=False)> Protected m_GovernmentUse As Boolean
        ''' <summary>
        ''' The layup begin date, the layup end date and motorcycle_layupmonths are three
        ''' independent columns. No code here derives the month count from the two dates, so
        ''' changing one leaves the others unchanged.
        ''' </summary>
        <DataField("motorcycle_layupbegin")> <DataMember(Name:="MotorcycleLayupBeginDate", EmitDefaultValue:=False)> Protected m_MotorcycleLayupBeginDate As InsDateTime
        <DataField("accprevper")> <DataMember(Name:="AccidentPreventionPercentage", EmitDefaultValue:=False)> Protected m_AccidentPreventionPercentage As Decimal
        <DataField("homing_device")> <DataMember(Name:="HomingDevice", EmitDefaultValue:=False)> Protected m_HomingDevice As Boolean
        ''' <summary>
        ''' A year of 0 is the Int32 default and is dropped from the contract, so a receiver treats
        ''' an unset year and a year of 0 the same way.
        ''' </summary>
        <DataField("year")> <DataMember(Name:="Year", EmitDefaultValue:=False)> Protected m_Year As Int32
        <DataField("cov_prop")> <DataMember(Name:="CoveredPropertyAmount", EmitDefaultValue:=False)> Protected m_CoveredPropertyAmount As Decimal
        <DataField("additional_equipment")> <DataMember(Name:="AdditionalEquipment", EmitDefaultValue:=False)> Protected m_AdditionalEquipment As Boolean
        ''' <summary>
        ''' The String.Empty initializer runs only when the object is built through a constructor.
        ''' The DataContractSerializer creates objects without calling one, so a deserialized
        ''' Vehicle whose message lacked ExternalId holds Nothing here, not an empty string.
        ''' </summary>
        <DataField("external_id")> <DataMember(Name:="ExternalId", EmitDefaultValue:=False)> Protected m_ExternalId As String = String.Empty
        ''' <summary>
        ''' vehicletype_id is the value set on the record. The separate vehicletype_id_sys_generated
        ''' column near the end holds another Integer, and this class neither compares nor merges
        ''' the two.
        ''' </summary>
        <DataField("vehicletype_id")> <DataMember(Name:="VehicleTypeId", EmitDefaultValue:=False)> Protected m_VehicleTypeId As Integer
        <DataField("enginetype_id")> <DataMember(Name:="EngineTypeId", EmitDefaultValue:=False)> Protected m_EngineTypeId As Integer
        <DataField("sizetype_id")> <DataMember(Name:="SizeTypeId", EmitDefaultValue:=False)> Protected m_SizeTypeId As Integer
        ''' <summary>
        ''' This field is text with no initializer, so unlike m_AntiTheftPercentage it starts as
        ''' Nothing. A numeric value must be parsed: Decimal.Parse("15") gives 15D, while a blank
        ''' string throws a FormatException and Nothing throws an ArgumentNullException.
        ''' </summary>
        <DataField("passrestper")> <DataMember(Name:="PassiveRestraintPercentage", EmitDefaultValue:=False)> Protected m_PassiveRestraintPercentage As String
        <DataField("etched_glass")> <DataMember(Name:="EtchedGlass", EmitDefaultValue:=False)> Protected m_EtchedGlass As Boolean
        <DataField("antitheft_disc_amt")> <DataMember(Name:="AntiTheftDiscountAmount", EmitDefaultValue:=False)> Protected m_AntiTheftDiscountAmount As Decimal
        <DataField("accident_free_disc_amt")> <DataMember(Name:="AccidentFreeDiscountAmount", EmitDefaultValue:=False)> Protected m_AccidentFreeDiscountAmount As Decimal
        <DataField("drivertype_id")> <DataMember(Name:="DriverTypeId", EmitDefaultValue:=False)> Protected m_DriverTypeId As Integer
        ''' <summary>
        ''' drivetype_id and drivertype_id on the line above differ by one letter but are separate
        ''' columns, so check the exact string when editing either.
        ''' </summary>
        <DataField("drivetype_id")> <DataMember(Name:="DriveTypeId", EmitDefaultValue:=False)> Protected m_DriveTypeId As Integer
        <DataField("multi_car_override")> <DataMember(Name:="MultiCarOverride", EmitDefaultValue:=False)> Protected m_MultiCarOverride As Boolean
        <DataField("antilockper")> <DataMember(Name:="AntiLockPercentage", EmitDefaultValue:=False)> Protected m_AntiLockPercentage As String
        <DataField("vehicleusagetype_id")> <DataMember(Name:="VehicleUsageTypeId", EmitDefaultValue:=False)> Protected m_VehicleUsageTypeId As Integer
        <DataField("cctype_id")> <DataMember(Name:="CCTypeId", EmitDefaultValue:=False)> Protected m_CCTypeId As Integer
        <DataField("manual_assign")> <DataMember(Name:="ManuallyAssigned", EmitDefaultValue:=False)> Protected m_ManuallyAssigned As Boolean
        <DataField("dmv_fee")> <DataMember(Name:="DmvFee", EmitDefaultValue:=False)> Protected m_DmvFee As Boolean
        <DataField("motorhome_rented")> <DataMember(Name:="MotorHomeRented", EmitDefaultValue:=False)> Protected m_MotorHomeRented As Boolean
        ''' <summary>
        ''' Gross vehicle weight is held as whole Int32 units. A fractional weight passed through
        ''' CInt is rounded half to even, so 4500.5 becomes 4500.
        ''' </summary>
        <DataField("gvw")> <DataMember(Name:="GrossVehicleWeight", EmitDefaultValue:=False)> Protected m_GrossVehicleWeight As Int32
        ''' <summary>
        ''' Anti-lock braking appears in several shapes: this Integer percentage, the text
        ''' antilockper, the Integer antilockamt, the Decimal abs_disc_amt, the abs and
        ''' has_anti_lock_brakes Booleans, and two type ids. Each is its own column.
        ''' </summary>
        <DataField("abs_disc_pct")> <DataMember(Name:="AntiLockBrakesDiscountPercentage", EmitDefaultValue:=False)> Protected m_AntiLockBrakesDiscountPercentage As Integer
        <DataField("weeks")> <DataMember(Name:="Weeks", EmitDefaultValue:=False)> Protected m_Weeks As Int32
        <DataField("business_use")> <DataMember(Name:="BusinessUse", EmitDefaultValue:=False)> Protected m_BusinessUse As Boolean
        ''' <summary>
        ''' Vin starts as String.Empty, so a freshly constructed vehicle emits an empty Vin element
        ''' rather than omitting it; only a Nothing value is left out.
        ''' </summary>
        <DataField("vin")> <DataMember(Name:="Vin", EmitDefaultValue:=False)> Protected m_Vin As String = String.Empty
        <DataField("extra_auto")> <DataMember(Name:="ExtraAuto", EmitDefaultValue:=False)> Protected m_ExtraAuto As Boolean
        <DataField("suspend_coverage")> <DataMember(Name:="SuspendCoverage", EmitDefaultValue:=False)> Protected m_SuspendCoverage As Boolean
        ''' <summary>
        ''' This is one of the few percentage strings given an initializer. A check for no value
        ''' must cover both Nothing, after deserialization, and String.Empty, after construction;
        ''' String.IsNullOrEmpty returns True for both.
        ''' </summary>
        <DataField("antitheftper")> <DataMember(Name:="AntiTheftPercentage", EmitDefaultValue:=False)> Protected m_AntiTheftPercentage As String = String.Empty
        <DataField("vehicleusetype_id")> <DataMember(Name:="VehicleUseTypeId", EmitDefaultValue:=False)> Protected m_VehicleUseTypeId As Integer
        <DataField("make")> <DataMember(Name:="Make", EmitDefaultValue:=False)> Protected m_Make As String = String.Empty
        ''' <summary>
        ''' stated_amt is a Decimal held apart from cost_new, cost_used, market_value and the
        ''' Integer acv column. None of these values is derived from another here.
        ''' </summary>
        <DataField("stated_amt")> <DataMember(Name:="StatedAmount", EmitDefaultValue:=False)> Protected m_StatedAmount As Decimal
        ''' <summary>
        ''' The field spelling m_VehiclevalueId differs in case from the contract name
        ''' VehicleValueId. Visual Basic identifiers ignore case, so code may write either casing,
        ''' but the contract name is matched exactly.
        ''' </summary>
        <DataField("vehiclevalue_id")> <DataMember(Name:="VehicleValueId", EmitDefaultValue:=False)> Protected m_VehiclevalueId As Integer
        <DataField("excess_rate")> <DataMember(Name:="ExcessRate", EmitDefaultValue:=False)> Protected m_ExcessRate As Decimal
        <DataField("day_run_light_id")> <DataMember(Name:="DayRunLightId", EmitDefaultValue:=False)> Protected m_DayRunLightId As Integer
        <DataField("license_state_id")> <DataMember(Name:="LicenseStateId", EmitDefaultValue:=False)> Protected m_LicenseStateId As Integer
        ''' <summary>
        ''' multicarper holds text with no initializer, so it starts and deserializes as Nothing and
        ''' is then left out of the contract.
        ''' </summary>
        <DataField("multicarper")> <DataMember(Name:="MultiCarPercentage", EmitDefaultValue:=False)> Protected m_MultiCarPercentage As String
        <DataField("points")> <DataMember(Name:="Points", EmitDefaultValue:=False)> Protected m_Points As Int32
        ''' <summary>
        ''' vehicle_type is free text with an empty-string initializer, distinct from the Integer
        ''' vehicletype_id, and a text value here does not set the id.
        ''' </summary>
        <DataField("vehicle_type")> <DataMember(Name:="VehicleType", EmitDefaultValue:=False)> Protected m_VehicleType As String = String.Empty
        <DataField("accident_free_disc_pct")> <DataMember(Name:="AccidentFreeDiscountPercentage", EmitDefaultValue:=False)> Protected m_AccidentFreeDiscountPercentage As Integer
        <DataField("nonowned_extended")> <DataMember(Name:="NonOwnedExtended", EmitDefaultValue:=False)> Protected m_NonOwnedExtended As Boolean
        ''' <summary>
        ''' County is text initialized to String.Empty. A newly constructed vehicle sends an empty
        ''' County element, while one rebuilt by the serializer from a message without County holds
        ''' Nothing.
        ''' </summary>
        <DataField("county")> <DataMember(Name:="County", EmitDefaultValue:=False)> Protected m_County As String = String.Empty
        <DataField("motorcycle_layupend")> <DataMember(Name:="MotorcycleLayupEndDate", EmitDefaultValue:=False)> Protected m_MotorcycleLayupEndDate As InsDateTime
        <DataField("car_pool")> <DataMember(Name:="CarPool", EmitDefaultValue:=False)> Protected m_CarPool As Boolean
        <DataField("inc_symbol")> <DataMember(Name:="IncreasedSymbol", EmitDefaultValue:=False)> Protected m_IncreasedSymbol As Integer
        <DataField("restraint_disc")> <DataMember(Name:="RestraintDiscount", EmitDefaultValue:=False)> Protected m_RestraintDiscount As Boolean
        ''' <summary>
        ''' Cylinders is text, so a count such as 6 is held as "6" and must be parsed before any
        ''' numeric comparison. A string comparison would put "10" before "6".
        ''' </summary>
        <DataField("cylinders")> <DataMember(Name:="Cylinders", EmitDefaultValue:=False)> Protected m_Cylinders As String = String.Empty
        <DataField("prior_insurance_disc")> <DataMember(Name:="PriorInsuranceDiscount", EmitDefaultValue:=False)> Protected m_PriorInsuranceDiscount As Boolean
        <DataField("anti_theft_discount")> <DataMember(Name:="AntiTheftDiscount", EmitDefaultValue:=False)> Protected m_AntiTheftDiscount As Boolean
        ''' <summary>
        ''' class_code is text with an empty-string initializer. The separate class,
        ''' liability_class_code, physical_damage_class_code and pip_classcode columns each hold
        ''' their own value, the last as an Integer.
        ''' </summary>
        <DataField("class_code")> <DataMember(Name:="ClassCode", EmitDefaultValue:=False)> Protected m_ClassCode As String = String.Empty
        ''' <summary>
        ''' days and weeks are separate Int32 counts. This class does not convert one to the other,
        ''' so 14 days and 2 weeks are stored exactly as given.
        ''' </summary>
        <DataField("days")> <DataMember(Name:="Days", EmitDefaultValue:=False)> Protected m_Days As Int32
        <DataField("physicaldamagegroup_id")> <DataMember(Name:="PhysicalDamageGroupId", EmitDefaultValue:=False)> Protected m_PhysicalDamageGroupId As Integer
        <DataField("antilockamt")> <DataMember(Name:="AntiLockAmount", EmitDefaultValue:=False)> Protected m_AntiLockAmount As Integer
        <DataField("restraint_disc_amt")> <DataMember(Name:="RestraintDiscountAmount", EmitDefaultValue:=False)> Protected m_RestraintDiscountAmount As Decimal
        <DataField("business_use_description")> <DataMember(Name:="BusinessUseDescription", EmitDefaultValue:=False)> Protected m_BusinessUseDescription As String = String.Empty
        <DataField("manual_youth_operator")> <DataMember(Name:="ManualYouthOperator", EmitDefaultValue:=False)> Protected m_ManualYouthOperator As Boolean
        ''' <summary>
        ''' Inexperienced-operator values come as a Decimal percentage here and a Decimal amount in
        ''' inexpopamt, unlike the Integer percentages used for the anti-theft and restraint
        ''' discounts.
        ''' </summary>
        <DataField("inexpopper")> <DataMember(Name:="InexperiencedOperatorPercentage", EmitDefaultValue:=False)> Protected m_InexperiencedOperatorPercentage As Decimal
        <DataField("cost_new")> <DataMember(Name:="CostNew", EmitDefaultValue:=False)> Protected m_CostNew As Decimal
        <DataField("inexpopamt")> <DataMember(Name:="InexperiencedOperatorAmount", EmitDefaultValue:=False)> Protected m_InexperiencedOperatorAmount As Decimal
        <DataField("accconamt")> <DataMember(Name:="AccidentConvictionAmount", EmitDefaultValue:=False)> Protected m_AccidentConvictionAmount As Decimal
        <DataField("suspend")> <DataMember(Name:="Suspend", EmitDefaultValue:=False)> Protected m_Suspend As Boolean
        ''' <summary>
        ''' This amount is an Integer, unlike the Decimal multi_car_disc_amt amount below. A
        ''' fractional value passed through CInt is rounded half to even, so 12.5 becomes 12 and
        ''' 13.5 becomes 14.
        ''' </summary>
        <DataField("multicaramt")> <DataMember(Name:="MultiCarAmount", EmitDefaultValue:=False)> Protected m_MultiCarAmount As Integer
        <DataField("worklossamt")> <DataMember(Name:="WorkLossAmount", EmitDefaultValue:=False)> Protected m_WorkLossAmount As Decimal
        <DataField("prior_months_with_company")> <DataMember(Name:="PriorMonthsWithCompany", EmitDefaultValue:=False)> Protected m_PriorMonthsWithCompany As Integer
        <DataField("warp_id")> <DataMember(Name:="WarpId", EmitDefaultValue:=False)> Protected m_WarpId As String = String.Empty
        <DataField("restrainttype_id")> <DataMember(Name:="RestraintTypeId", EmitDefaultValue:=False)> Protected m_RestraintTypeId As Integer
        <DataField("manual_class")> <DataMember(Name:="ManuallyEnteredClass", EmitDefaultValue:=False)> Protected m_ManuallyEnteredClass As Boolean
        <DataField("purchased_date")> <DataMember(Name:="PurchasedDate", EmitDefaultValue:=False)> Protected m_PurchasedDate As InsDateTime
        ''' <summary>
        ''' The odometer reading and odometer_date are separate fields, so a reading without a date,
        ''' or a date without a reading, can exist in this record. An Integer reading tops out at
        ''' 2,147,483,647.
        ''' </summary>
        <DataField("odometer")> <DataMember(Name:="OdometerReading", EmitDefaultValue:=False)> Protected m_OdometerReading As Integer
        <DataField("antithefttype_id")> <DataMember(Name:="AntiTheftTypeId", EmitDefaultValue:=False)> Protected m_AntiTheftTypeId As Integer
        ''' <summary>
        ''' rated_principal_driver_num is an IdValue like principal_driver_num, but it is its own
        ''' column, so the rated driver and the assigned principal driver can differ.
        ''' </summary>
        <DataField("rated_principal_driver_num")> <DataMember(Name:="RatedPrincipalDriverNum", EmitDefaultValue:=False)> Protected m_RatedPrincipalDriverNum As IdValue
        <DataField("accconper")> <DataMember(Name:="AccidentConvictionPercentage", EmitDefaultValue:=False)> Protected m_AccidentConvictionPercentage As Decimal
        <DataField("antitheft_disc")> <DataMember(Name:="AntitheftDisc", EmitDefaultValue:=False)> Protected m_AntitheftDisc As Boolean
        <DataField("abs_disc_amt")> <DataMember(Name:="AntiLockBrakesDiscountAmount", EmitDefaultValue:=False)> Protected m_AntiLockBrakesDiscountAmount As Decimal
        ''' <summary>
        ''' This is an Integer, while the rated principal driver number above is an IdValue. Moving
        ''' a value between the two needs a conversion between those types.
        ''' </summary>
        <DataField("rated_occ_driver_num")> <DataMember(Name:="RatedOccasionalDriverNum", EmitDefaultValue:=False)> Protected m_RatedOccasionalDriverNum As Integer
        <DataField("worklossper")> <DataMember(Name:="WorkLossPercentage", EmitDefaultValue:=False)> Protected m_WorkLossPercentage As Decimal
        <DataField("license")> <DataMember(Name:="License", EmitDefaultValue:=False)> Protected m_License As String = String.Empty
        ''' <summary>
        ''' daylightper is text initialized to String.Empty, unlike multicarper and passrestper,
        ''' which start as Nothing. The same kind of value can therefore arrive either emitted as
        ''' empty or omitted, depending on the field.
        ''' </summary>
        <DataField("daylightper")> <DataMember(Name:="DayLightPercentage", EmitDefaultValue:=False)> Protected m_DayLightPercentage As String = String.Empty
        <DataField("liabilitysurchargegroup_id")> <DataMember(Name:="LiabilitySurchargeGroupId", EmitDefaultValue:=False)> Protected m_LiabilitySurchargeGroupId As Integer
        <DataField("nonowned_named")> <DataMember(Name:="NonOwnedNamed", EmitDefaultValue:=False)> Protected m_NonOwnedNamed As Boolean
        <DataField("motorcycle_layupmonths")> <DataMember(Name:="MotorcycleMonthsLaidUp", EmitDefaultValue:=False)> Protected m_MotorcycleMonthsLaidUp As Integer
        <DataField("horsepower_id")> <DataMember(Name:="HorsepowerId", EmitDefaultValue:=False)> Protected m_HorsepowerId As Integer
        ''' <summary>
        ''' comp_surcharge_fee is a Decimal amount kept apart from the comp_surcharge Boolean
        ''' further down. Setting the flag to False does not zero this amount.
        ''' </summary>
        <DataField("comp_surcharge_fee")> <DataMember(Name:="CompanySurchargeFee", EmitDefaultValue:=False)> Protected m_CompanySurchargeFee As Decimal
        <DataField("days_lapsed")> <DataMember(Name:="DaysLapsed", EmitDefaultValue:=False)> Protected m_DaysLapsed As Integer
        <DataField("excess_rate_reason")> <DataMember(Name:="ExcessRateReason", EmitDefaultValue:=False)> Protected m_ExcessRateReason As String = String.Empty
        ''' <summary>
        ''' annual_miles, miles, rated_mileage and vehicleannualmilestype_id are four separate
        ''' Integer columns, and none is computed from another in this class.
        ''' </summary>
        <DataField("annual_miles")> <DataMember(Name:="AnnualMiles", EmitDefaultValue:=False)> Protected m_AnnualMiles As Integer
        <DataField("layup_credit")> <DataMember(Name:="LayupCredit", EmitDefaultValue:=False)> Protected m_LayupCredit As Boolean
        <DataField("joint_owned")> <DataMember(Name:="JointOwned", EmitDefaultValue:=False)> Protected m_JointOwned As Boolean
        <DataField("bodystyle_id")> <DataMember(Name:="BodyStyleId", EmitDefaultValue:=False)> Protected m_BodyStyleId As Integer
        <DataField("comp_surcharge")> <DataMember(Name:="CompanySurcharge", EmitDefaultValue:=False)> Protected m_CompanySurcharge As Boolean
        <DataField("rollover_disc")> <DataMember(Name:="RolloverDiscount", EmitDefaultValue:=False)> Protected m_RolloverDiscount As Boolean
        <DataField("accprev_disc_pct")> <DataMember(Name:="AccidentPreventionDiscountPercentage", EmitDefaultValue:=False)> Protected m_AccidentPreventionDiscountPercentage As Integer
        ''' <summary>
        ''' length, trailerlength, hulllength and lengthtype_id are separate columns. Only the hull
        ''' length is held as a String.
        ''' </summary>
        <DataField("length")> <DataMember(Name:="Length", EmitDefaultValue:=False)> Protected m_Length As Integer
        ''' <summary>
        ''' Whether this date is emitted depends on the default value of InsDateTime: the member is
        ''' left out only when the field equals that default.
        ''' </summary>
        <DataField("eff_date")> <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> Protected m_EffectiveDate As InsDateTime
        <DataField("odometer_date")> <DataMember(Name:="OdometerDate", EmitDefaultValue:=False)> Protected m_OdometerDate As InsDateTime
        <DataField("market_value")> <DataMember(Name:="MarketValue", EmitDefaultValue:=False)> Protected m_MarketValue As Decimal
        <DataField("restraint_id")> <DataMember(Name:="RestraintId", EmitDefaultValue:=False)> Protected m_RestraintId As Integer
        ''' <summary>
        ''' physical_damage is a Boolean flag. physicaldamagegroup_id, physicaldamageamount and
        ''' physicaldamagenone are separate columns, so turning this flag off leaves those values as
        ''' they were.
        ''' </summary>
        <DataField("physical_damage")> <DataMember(Name:="PhysicalDamage", EmitDefaultValue:=False)> Protected m_PhysicalDamage As Boolean
        <DataField("antilocktype_id")> <DataMember(Name:="AntiLockTypeId", EmitDefaultValue:=False)> Protected m_AntiLockTypeId As Integer
        <DataField("manual_class")> <DataMember(Name:="ManualClass", EmitDefaultValue:=False)> Protected m_ManualClass As Boolean
        ''' <summary>
        ''' class holds text with no initializer, separate from class_code above. It stays Nothing,
        ''' and is left out of the contract, until something sets it.
        ''' </summary>
        <DataField("class")> <DataMember(Name:="Class", EmitDefaultValue:=False)> Protected m_Class As String
        <DataField("restraint_disc_pct")> <DataMember(Name:="RestraintDiscountPercentage", EmitDefaultValue:=False)> Protected m_RestraintDiscountPercentage As Integer
        <DataField("premium_fullterm")> <DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)> Protected m_PremiumFullterm As Decimal
        <DataField("multi_car_disc_amt")> <DataMember(Name:="MultiCarDiscountAmount", EmitDefaultValue:=False)> Protected m_MultiCarDiscountAmount As Decimal
        <DataField("comp_auto")> <DataMember(Name:="CompanyAuto", EmitDefaultValue:=False)> Protected m_CompanyAuto As Boolean
        ''' <summary>
        ''' This field maps the veh_load_cap column and holds text, so a capacity of 5 is stored as
        ''' "5". The separate seatingcapacitytype_id column further down is an Integer type id.
        ''' </summary>
        <DataField("veh_load_cap")> <DataMember(Name:="SeatingCapacity", EmitDefaultValue:=False)> Protected m_SeatingCapacity As String
        <DataField("multi_car")> <DataMember(Name:="MultiCar", EmitDefaultValue:=False)> Protected m_MultiCar As Boolean
        <DataField("abs_id")> <DataMember(Name:="AbsId", EmitDefaultValue:=False)> Protected m_AbsId As Integer
        <DataField("abs")> <DataMember(Name:="Abs", EmitDefaultValue:=False)> Protected m_Abs As Boolean
        <DataField("leased")> <DataMember(Name:="Leased", EmitDefaultValue:=False)> Protected m_Leased As Boolean
        <DataField("lossfreetype_id")> <DataMember(Name:="LossFreeTypeId", EmitDefaultValue:=False)> Protected m_LossFreeTypeId As Integer
        <DataField("airbag")> <DataMember(Name:="Airbag", EmitDefaultValue:=False)> Protected m_Airbag As Boolean
        <DataField("miles")> <DataMember(Name:="Miles", EmitDefaultValue:=False)> Protected m_Miles As Integer
        <DataField("performancetype_id")> <DataMember(Name:="PerformanceTypeId", EmitDefaultValue:=False)> Protected m_PerformanceTypeId As Integer
        <DataField("liability")> <DataMember(Name:="Liability", EmitDefaultValue:=False)> Protected m_Liability As Boolean
        <DataField("mccacollectionfee_amount")> <DataMember(Name:="MccaCollectionFeeAmount", EmitDefaultValue:=False)> Protected m_MccaCollectionFeeAmount As Decimal
        ''' <summary>
        ''' This IdValue lives in the manualyouthfuloperator column, apart from the Boolean
        ''' manual_youth_operator flag above. Setting that flag to False does not clear this number.
        ''' </summary>
        <DataField("manualyouthfuloperator")> <DataMember(Name:="ManualYouthfulOperatorNum", EmitDefaultValue:=False)> Protected m_ManualYouthfulOperatorNum As IdValue
        <DataField("model")> <DataMember(Name:="Model", EmitDefaultValue:=False)> Protected m_Model As String
        <DataField("bodytype_id")> <DataMember(Name:="BodyTypeId", EmitDefaultValue:=False)> Protected m_BodyTypeId As Integer
        <DataField("motorcycle_racingmodified")> <DataMember(Name:="MotorcycleRacingmodified", EmitDefaultValue:=False)> Protected m_MotorcycleRacingModified As Boolean
        ''' <summary>
        ''' Decimal accepts negative values, so a premium change below zero is held as is. Only
        ''' exactly 0D is omitted from the contract.
        ''' </summary>
        <DataField("premium_chg_written")> <DataMember(Name:="PremiumChangeWritten", EmitDefaultValue:=False)> Protected m_PremiumChangeWritten As Decimal
        <DataField("damage")> <DataMember(Name:="Damage", EmitDefaultValue:=False)> Protected m_Damage As Boolean
        <DataField("passrestamt")> <DataMember(Name:="PassiveRestraintAmount", EmitDefaultValue:=False)> Protected m_PassiveRestraintAmount As Integer
        ''' <summary>
        ''' acv is an Integer, while the other value amounts are Decimal. A fractional cash value
        ''' must be converted first: CInt(1234.5) gives 1234 and CInt(1235.5) gives 1236, because
        ''' halves round to even.
        ''' </summary>
        <DataField("acv")> <DataMember(Name:="ActualCashValue", EmitDefaultValue:=False)> Protected m_ActualCashValue As Integer
        ''' <summary>
        ''' This flag is separate from m_ExtraHazardous, which maps extra_hazardous. Each flag is
        ''' stored in its own column.
        ''' </summary>
        <DataField("extra_hazard")> <DataMember(Name:="ExtraHazard", EmitDefaultValue:=False)> Protected m_ExtraHazard As Boolean
        <DataField("vehicle_display_num")> <DataMember(Name:="VehicleDisplayNum", EmitDefaultValue:=False)> Protected m_VehicleDisplayNum As Integer
        <DataField("collisiontype_id")> <DataMember(Name:="CollisionTypeId", EmitDefaultValue:=False)> Protected m_CollisionTypeId As Integer
        <DataField("piptype_id")> <DataMember(Name:="PipTypeId", EmitDefaultValue:=False)> Protected m_PipTypeId As Integer
        <DataField("antitheftamt")> <DataMember(Name:="AntiTheftAmount", EmitDefaultValue:=False)> Protected m_AntiTheftAmount As Integer
        <DataField("photoinspect")> <DataMember(Name:="PhotoInspection", EmitDefaultValue:=False)> Protected m_PhotoInspection As Integer
        ''' <summary>
        ''' The two column names differ only in their ending: photoinspect holds the Integer above
        ''' and photoinspection holds this date, so map them by the exact column string.
        ''' </summary>
        <DataField("photoinspection")> <DataMember(Name:="PhotoInspectionDate", EmitDefaultValue:=False)> Protected m_PhotoInspectionDate As InsDateTime
        ''' <summary>
        ''' HasUnderinsured reads from the uim column and HasUninsured from the um column. The
        ''' premium_uim and premium_um columns further down are separate Decimal fields and are not
        ''' set from these flags.
        ''' </summary>
        <DataField("uim")> <DataMember(Name:="HasUnderinsured", EmitDefaultValue:=False)> Protected m_HasUnderinsured As Boolean
        <DataField("um")> <DataMember(Name:="HasUninsured", EmitDefaultValue:=False)> Protected m_HasUninsured As Boolean
        <DataField("non_owned")> <DataMember(Name:="NonOwned", EmitDefaultValue:=False)> Protected m_NonOwned As Boolean
        ''' <summary>
        ''' linknumber is text with no initializer. A vehicle without a link sends no LinkNumber
        ''' member, while an empty string would still be written.
        ''' </summary>
        <DataField("linknumber")> <DataMember(Name:="LinkNumber", EmitDefaultValue:=False)> Protected m_LinkNumber As String
        <DataField("excluded_designated_vehicle")> <DataMember(Name:="ExcludedDesignatedVehicle", EmitDefaultValue:=False)> Protected m_ExcludedDesignatedVehicle As Boolean
        <DataField("trailerlength")> <DataMember(Name:="TrailerLength", EmitDefaultValue:=False)> Protected m_TrailerLength As Integer
        ''' <summary>
        ''' The garage column maps to a field named Garaged. The GaragedAddress object declared
        ''' below has no column of its own.
        ''' </summary>
        <DataField("garage")> <DataMember(Name:="Garaged", EmitDefaultValue:=False)> Protected m_Garaged As Boolean
        <DataField("ownerinformation_id")> <DataMember(Name:="OwnerInformationId", EmitDefaultValue:=False)> Protected m_OwnerInformationId As Integer
        ''' <summary>
        ''' Though named like the Integer *_id fields, driver_assign_id is held as an IdValue, so it
        ''' is omitted from the contract according to that type's default.
        ''' </summary>
        <DataField("driver_assign_id")> <DataMember(Name:="DriverAssignId", EmitDefaultValue:=False)> Protected m_DriverAssignId As IdValue
        <DataField("assigned_driver_num")> <DataMember(Name:="AssignedDriverNum", EmitDefaultValue:=False)> Protected m_AssignedDriverNum As IdValue
        <DataField("hpcctype_id")> <DataMember(Name:="HpccTypeId", EmitDefaultValue:=False)> Protected m_HpccTypeId As Integer
        <DataField("nonowned_named_specificvehicle")> <DataMember(Name:="NonOwnedNamedSpecificVehicle", EmitDefaultValue:=False)> Protected m_NonOwnedNamedSpecificVehicle As Boolean
        <DataField("personsinhousehold_id")> <DataMember(Name:="PersonsInHouseholdId", EmitDefaultValue:=False)> Protected m_PersonsInHouseholdId As Integer
        <DataField("seatbelt")> <DataMember(Name:="Seatbelt", EmitDefaultValue:=False)> Protected m_Seatbelt As Boolean
        ''' <summary>
        ''' carpooldays is an Integer count separate from the car_pool flag. A count above zero does
        ''' not set the flag here.
        ''' </summary>
        <DataField("carpooldays")> <DataMember(Name:="CarPoolDays", EmitDefaultValue:=False)> Protected m_CarPoolDays As Integer
        <DataField("rejectionpipworkloss_id")> <DataMember(Name:="RejectionPipWorkLossId", EmitDefaultValue:=False)> Protected m_RejectionPipWorkLossId As Integer
        <DataField("suppspousalliability_premium")> <DataMember(Name:="SupplementalSpousalLiabilityPremium", EmitDefaultValue:=False)> Protected m_SupplementalSpousalLiabilityPremium As Decimal
        ''' <summary>
        ''' dmv_fee_amount is a Decimal separate from the dmv_fee Boolean, so the flag and the
        ''' amount can disagree unless code sets both.
        ''' </summary>
        <DataField("dmv_fee_amount")> <DataMember(Name:="DmvFeeAmount", EmitDefaultValue:=False)> Protected m_DmvFeeAmount As Decimal
        <DataField("points_surcharge_amt")> <DataMember(Name:="PointsSurchargeAmount", EmitDefaultValue:=False)> Protected m_PointsSurchargeAmount As Decimal
        ''' <summary>
        ''' ccs holds an Integer count, separate from the cctype_id and hpcctype_id type ids. None
        ''' of the three is filled from another here.
        ''' </summary>
        <DataField("ccs")> <DataMember(Name:="CubicCentimeters", EmitDefaultValue:=False)> Protected m_CubicCentimeters As Integer
        <DataField("motorcyclelayuptype_id")> <DataMember(Name:="MotorcycleLayupTypeId", EmitDefaultValue:=False)> Protected m_MotorcycleLayupTypeId As Integer
        <DataField("restricted_vehicle")> <DataMember(Name:="RestrictedVehicle", EmitDefaultValue:=False)> Protected m_RestrictedVehicle As Boolean
        ''' <summary>
        ''' This field holds XML as a raw string. No code here parses or validates it, so whatever
        ''' text is assigned is stored and serialized unchanged.
        ''' </summary>
        <DataField("extendedproperties_xml")> <DataMember(Name:="ExtendedPropertiesXml", EmitDefaultValue:=False)> Protected m_ExtendedPropertiesXml As String
        <DataField("stat_territory")> <DataMember(Name:="StatisticalTerritory", EmitDefaultValue:=False)> Protected m_StatisticalTerritory As Integer
        <DataField("registered_state_id")> <DataMember(Name:="RegisteredStateId", EmitDefaultValue:=False)> Protected m_RegisteredStateId As Integer
        <DataField("titleholder_info")> <DataMember(Name:="TitleholderInfo", EmitDefaultValue:=False)> Protected m_TitleholderInfo As String
        <DataField("operatoragetype_id")> <DataMember(Name:="OperatorAgeTypeId", EmitDefaultValue:=False)> Protected m_OperatorAgeTypeId As Integer
        <DataField("pipworklossperson_id")> <DataMember(Name:="PipWorkLossPersonId", EmitDefaultValue:=False)> Protected m_PipWorkLossPersonId As Integer
        <DataField("unacceptable_risk")> <DataMember(Name:="UnacceptableRisk", EmitDefaultValue:=False)> Protected m_UnacceptableRisk As Boolean
        <DataField("comp_coll_only")> <DataMember(Name:="CompCollisionOnly", EmitDefaultValue:=False)> Protected m_CompCollisionOnly As Boolean
        <DataField("multi_policy_disc_per")> <DataMember(Name:="MultiPolicyDiscountPercentage", EmitDefaultValue:=False)> Protected m_MultiPolicyDiscountPercentage As Integer
        ''' <summary>
        ''' override_vin and the later vin_override are separate Boolean columns with the contract
        ''' names OverrideVin and VinOverride. Both default to False and are omitted while False.
        ''' </summary>
        <DataField("override_vin")> <DataMember(Name:="OverrideVin", EmitDefaultValue:=False)> Protected m_OverrideVin As Boolean
        <DataField("motorcycle_rider_training_disc")> <DataMember(Name:="MotorcycleRiderTrainingDiscount", EmitDefaultValue:=False)> Protected m_MotorcycleRiderTrainingDiscount As Boolean
        <DataField("liability_class_code")> <DataMember(Name:="LiabilityClassCode", EmitDefaultValue:=False)> Protected m_LiabilityClassCode As String
        <DataField("physical_damage_class_code")> <DataMember(Name:="PhysicalDamageClassCode", EmitDefaultValue:=False)> Protected m_PhysicalDamageClassCode As String
        ''' <summary>
        ''' tiertype_id and the tier_override flag further down are independent, so an override flag
        ''' set to True does not alter the stored tier id.
        ''' </summary>
        <DataField("tiertype_id")> <DataMember(Name:="TierTypeId", EmitDefaultValue:=False)> Protected m_TierTypeId As Integer
        <DataField("used_in_business")> <DataMember(Name:="UsedInBusiness", EmitDefaultValue:=False)> Protected m_UsedInBusiness As Boolean
        <DataField("exclusions_apply")> <DataMember(Name:="ExclusionsApply", EmitDefaultValue:=False)> Protected m_ExclusionsApply As Boolean
        <DataField("companyvehicle_num")> <DataMember(Name:="CompanyVehicleNum", EmitDefaultValue:=False)> Protected m_CompanyVehicleNum As Integer
        ''' <summary>
        ''' additional_interest is a stored flag, not computed here from the m_AdditionalInterests
        ''' collection at the end. The flag and the collection's contents can therefore differ
        ''' unless both are updated.
        ''' </summary>
        <DataField("additional_interest")> <DataMember(Name:="AdditionalInterestExist", EmitDefaultValue:=False)> Protected m_AdditionalInterestExist As Boolean
        ''' <summary>
        ''' scheduled_items is a stored flag, while the items themselves travel in m_ScheduledItems,
        ''' serialized as ScheduledItems. A True flag beside a Nothing collection is representable.
        ''' </summary>
        <DataField("scheduled_items")> <DataMember(Name:="ScheduledItemsExist", EmitDefaultValue:=False)> Protected m_ScheduledItemsExist As Boolean
        <DataField("personalpropertyamount")> <DataMember(Name:="PersonalPropertyAmount", EmitDefaultValue:=False)> Protected m_PersonalPropertyAmount As Decimal
        <DataField("personalpropertydescription")> <DataMember(Name:="PersonalPropertyDescription", EmitDefaultValue:=False)> Protected m_PersonalPropertyDescription As String
        <DataField("increasedperprop")> <DataMember(Name:="IncreasedPersonalPropertyAmount", EmitDefaultValue:=False)> Protected m_IncreasedPersonalPropertyAmount As Decimal
        <DataField("accessorieamount")> <DataMember(Name:="AccessoriesAmount", EmitDefaultValue:=False)> Protected m_AccessoriesAmount As Decimal
        <DataField("accessoriedescription")> <DataMember(Name:="AccessoriesDescription", EmitDefaultValue:=False)> Protected m_AccessoriesDescription As String
        <DataField("increasedaccamt")> <DataMember(Name:="IncreasedAccessoriesAmount", EmitDefaultValue:=False)> Protected m_IncreasedAccessoriesAmount As Decimal
        ''' <summary>
        ''' This field has no DataField, so it is carried only in the contract and has no column,
        ''' unlike the accessory amount and description around it.
        ''' </summary>
        <DataMember(Name:="HasAccessories", EmitDefaultValue:=False)> Protected m_HasAccessories As Boolean
        <DataField("accidentamount")> <DataMember(Name:="AccidentAmount", EmitDefaultValue:=False)> Protected m_AccidentAmount As Decimal
        <DataField("accidentdescription")> <DataMember(Name:="AccidentDescription", EmitDefaultValue:=False)> Protected m_AccidentDescription As String
        <DataField("classcode_override")> <DataMember(Name:="ClassCodeOverride", EmitDefaultValue:=False)> Protected m_ClassCodeOverride As Boolean
        ''' <summary>
        ''' Roman numerals in the column names become digits in the field and contract names, so
        ''' classcodeclassiilength maps to ClassCodeClass2Length and classcodeclassilength to
        ''' ClassCodeClass1Length.
        ''' </summary>
        <DataField("classcodeclassiilength")> <DataMember(Name:="ClassCodeClass2Length", EmitDefaultValue:=False)> Protected m_ClassCodeClass2Length As String
        <DataField("classcodeclassiiwatercrafttype")> <DataMember(Name:="ClassCodeClass2WatercraftType", EmitDefaultValue:=False)> Protected m_ClassCodeClass2WatercraftType As String
        <DataField("classcodeclassilength")> <DataMember(Name:="ClassCodeClass1Length", EmitDefaultValue:=False)> Protected m_ClassCodeClass1Length As String
        <DataField("classcodeclassiwatercrafttype")> <DataMember(Name:="ClassCodeClass1WatercraftType", EmitDefaultValue:=False)> Protected m_ClassCodeClass1WatercraftType As String
        <DataField("classcodeice")> <DataMember(Name:="ClassCodeIce", EmitDefaultValue:=False)> Protected m_ClassCodeIce As String
        <DataField("classcodejetdrive")> <DataMember(Name:="ClassCodeJetDrive", EmitDefaultValue:=False)> Protected m_ClassCodeJetDrive As String
        <DataField("classcodetowander")> <DataMember(Name:="ClassCodeTowAndEr", EmitDefaultValue:=False)> Protected m_ClassCodeTowAndEr As String
        <DataField("cost_used")> <DataMember(Name:="CostUsed", EmitDefaultValue:=False)> Protected m_CostUsed As Decimal
        <DataField("coveragetype_id")> <DataMember(Name:="CoverageTypeId", EmitDefaultValue:=False)> Protected m_CoverageTypeId As Int32
        ''' <summary>
        ''' The four consent-to-rate values are text, not Booleans, while liabilityctr and
        ''' physicaldamagectr further down are Boolean flags under ConsentToRate contract names.
        ''' </summary>
        <DataField("ctr_cov_eliminated_liability")> <DataMember(Name:="ConsentToRateEliminatedLiability", EmitDefaultValue:=False)> Protected m_ConsentToRateEliminatedLiability As String
        <DataField("ctr_cov_eliminated_physical_damage")> <DataMember(Name:="ConsentToRateEliminatedPhysicalDamage", EmitDefaultValue:=False)> Protected m_ConsentToRateEliminatedPhysicalDamage As String
        <DataField("ctr_cov_involved_liability")> <DataMember(Name:="ConsentToRateInvolvedLiability", EmitDefaultValue:=False)> Protected m_ConsentToRateInvolvedLiability As String
        <DataField("ctr_cov_involved_physical_damage")> <DataMember(Name:="ConsentToRateInvolvedPhysicalDamage", EmitDefaultValue:=False)> Protected m_ConsentToRateInvolvedPhysicalDamage As String
        <DataField("experiencecredit_id")> <DataMember(Name:="ExperienceCreditId", EmitDefaultValue:=False)> Protected m_ExperienceCreditId As Int32
        <DataField("fueltank_id")> <DataMember(Name:="FuelTankId", EmitDefaultValue:=False)> Protected m_FuelTankId As Int32
        ''' <summary>
        ''' Hull, motor, trailer and navigation fields share this record with the road-vehicle
        ''' fields. Most are Int32 type ids, amounts are Decimal, and the descriptions are untyped
        ''' text.
        ''' </summary>
        <DataField("hullamountused")> <DataMember(Name:="HullAmountUsed", EmitDefaultValue:=False)> Protected m_HullAmountUsed As Decimal
        <DataField("hullclassiiinsuredvalueofboat")> <DataMember(Name:="HullClass2InsuredValueOfBoat", EmitDefaultValue:=False)> Protected m_HullClass2InsuredValueOfBoat As Decimal
        <DataField("hullclassiinsuredvalue")> <DataMember(Name:="HullClass2InsuredValue", EmitDefaultValue:=False)> Protected m_HullClass2InsuredValue As Decimal
        <DataField("hullclassiireplacementcostestimate")> <DataMember(Name:="HullClass2ReplacementCostEstimate", EmitDefaultValue:=False)> Protected m_HullClass2ReplacementCostEstimate As Decimal
        <DataField("hullcostnew")> <DataMember(Name:="HullCostNew", EmitDefaultValue:=False)> Protected m_HullCostNew As Decimal
        <DataField("hulldeductibleclassi_id")> <DataMember(Name:="HullDeductibleClass1Id", EmitDefaultValue:=False)> Protected m_HullDeductibleClass1Id As Int32
        <DataField("hulldeductibleclassii_id")> <DataMember(Name:="HullDeductibleClass2Id", EmitDefaultValue:=False)> Protected m_HullDeductibleClass2Id As Int32
        <DataField("hulldesign_id")> <DataMember(Name:="HullDesignId", EmitDefaultValue:=False)> Protected m_HullDesignId As Int32
        ''' <summary>
        ''' The hull length is held both as text in hulllength and as an Int32 id in hulllength_id.
        ''' The two are not reconciled here, so "18" in one says nothing about the other.
        ''' </summary>
        <DataField("hulllength")> <DataMember(Name:="HullLength", EmitDefaultValue:=False)> Protected m_HullLength As String
        <DataField("hulllength_id")> <DataMember(Name:="HullLengthId", EmitDefaultValue:=False)> Protected m_HullLengthId As Int32
        <DataField("hullmanufacturer")> <DataMember(Name:="HullManufacturer", EmitDefaultValue:=False)> Protected m_HullManufacturer As String
        <DataField("hullmaterial_id")> <DataMember(Name:="HullMaterialId", EmitDefaultValue:=False)> Protected m_HullMaterialId As Int32
        <DataField("hullmodel")> <DataMember(Name:="HullModel", EmitDefaultValue:=False)> Protected m_HullModel As String
        <DataField("hullserialnumber")> <DataMember(Name:="HullSerialNumber", EmitDefaultValue:=False)> Protected m_HullSerialNumber As String
        <DataField("hulltype_id")> <DataMember(Name:="HullTypeId", EmitDefaultValue:=False)> Protected m_HullTypeId As Int32
        <DataField("hulltypeclassi_id")> <DataMember(Name:="HullTypeClass1Id", EmitDefaultValue:=False)> Protected m_HullTypeClass1Id As Int32
        <DataField("hulltypeclassii_id")> <DataMember(Name:="HullTypeClass2Id", EmitDefaultValue:=False)> Protected m_HullTypeClass2Id As Int32
        <DataField("hullyear")> <DataMember(Name:="HullYear", EmitDefaultValue:=False)> Protected m_HullYear As Int32
        ''' <summary>
        ''' irf_liability_prorata and irf_physicaldamage_prorata are Decimal amounts. The
        ''' liabilityirf and physicaldamageirf flags further down are separate, so a False flag does
        ''' not clear these amounts.
        ''' </summary>
        <DataField("irf_liability_prorata")> <DataMember(Name:="IrfProratedLiabilityAmount", EmitDefaultValue:=False)> Protected m_IrfProratedLiabilityAmount As Decimal
        <DataField("irf_physicaldamage_prorata")> <DataMember(Name:="IrfProratedPhysicalDamageAmount", EmitDefaultValue:=False)> Protected m_IrfProratedPhysicalDamageAmount As Decimal
        <DataField("liability_normal_premium")> <DataMember(Name:="LiabilityNormalPremium", EmitDefaultValue:=False)> Protected m_LiabilityNormalPremium As Decimal
        <DataField("liabilityamount")> <DataMember(Name:="LiabilityAmount", EmitDefaultValue:=False)> Protected m_LiabilityAmount As Decimal
        <DataField("liabilityctr")> <DataMember(Name:="LiabilityConsentToRate", EmitDefaultValue:=False)> Protected m_LiabilityConsentToRate As Boolean
        <DataField("liabilitydescription")> <DataMember(Name:="LiabilityDescription", EmitDefaultValue:=False)> Protected m_LiabilityDescription As String
        <DataField("liabilityirf")> <DataMember(Name:="LiabilityIndividualRiskFiling", EmitDefaultValue:=False)> Protected m_LiabilityIndividualRiskFiling As Boolean
        ''' <summary>
        ''' liabilitynone and physicaldamagenone are Booleans independent of the Decimal
        ''' liabilityamount and physicaldamageamount, so a True none flag can sit beside a non-zero
        ''' amount in this record.
        ''' </summary>
        <DataField("liabilitynone")> <DataMember(Name:="LiabilityNone", EmitDefaultValue:=False)> Protected m_LiabilityNone As Boolean
        <DataField("navigationallimit_id")> <DataMember(Name:="NavigationalLimitId", EmitDefaultValue:=False)> Protected m_NavigationalLimitId As Int32
        <DataField("otherfueltankdescription")> <DataMember(Name:="OtherFuelTankDescription", EmitDefaultValue:=False)> Protected m_OtherFuelTankDescription As String
        <DataField("otherhulldescription")> <DataMember(Name:="OtherHullDescription", EmitDefaultValue:=False)> Protected m_OtherHullDescription As String
        <DataField("otherhulldesigndescription")> <DataMember(Name:="OtherHullDesignDescription", EmitDefaultValue:=False)> Protected m_OtherHullDesignDescription As String
        <DataField("otherhullmaterialdescription")> <DataMember(Name:="OtherHullMaterialDescription", EmitDefaultValue:=False)> Protected m_OtherHullMaterialDescription As String
        <DataField("othermotordescription")> <DataMember(Name:="OtherMotorDescription", EmitDefaultValue:=False)> Protected m_OtherMotorDescription As String
        <DataField("othernavigation")> <DataMember(Name:="OtherNavigation", EmitDefaultValue:=False)> Protected m_OtherNavigation As String
        <DataField("otherpowerdescription")> <DataMember(Name:="OtherPowerDescription", EmitDefaultValue:=False)> Protected m_OtherPowerDescription As String
        <DataField("physicaldamage_normal_premium")> <DataMember(Name:="PhysicalDamageNormalPremium", EmitDefaultValue:=False)> Protected m_PhysicalDamageNormalPremium As Decimal
        <DataField("physicaldamageamount")> <DataMember(Name:="PhysicalDamageAmount", EmitDefaultValue:=False)> Protected m_PhysicalDamageAmount As Decimal
        <DataField("physicaldamagectr")> <DataMember(Name:="PhysicalDamageConsentToRate", EmitDefaultValue:=False)> Protected m_PhysicalDamageConsentToRate As Boolean
        <DataField("physicaldamagedescription")> <DataMember(Name:="PhysicalDamageDescription", EmitDefaultValue:=False)> Protected m_PhysicalDamageDescription As String
        <DataField("physicaldamageirf")> <DataMember(Name:="PhysicalDamageIndividualRiskFiling", EmitDefaultValue:=False)> Protected m_PhysicalDamageIndividualRiskFiling As Boolean
        <DataField("physicaldamagenone")> <DataMember(Name:="PhysicalDamageNone", EmitDefaultValue:=False)> Protected m_PhysicalDamageNone As Boolean
        <DataField("power_id")> <DataMember(Name:="PowerId", EmitDefaultValue:=False)> Protected m_PowerId As Int32
        <DataField("premium_uim")> <DataMember(Name:="PremiumUnderinsured", EmitDefaultValue:=False)> Protected m_PremiumUnderinsured As Decimal
        <DataField("premium_um")> <DataMember(Name:="PremiumUninsured", EmitDefaultValue:=False)> Protected m_PremiumUninsured As Decimal
        ''' <summary>
        ''' symbol_override is only a flag. The symbols themselves are the VehicleSymbols collection
        ''' and the Integer inc_symbol and price_new_symbol fields.
        ''' </summary>
        <DataField("symbol_override")> <DataMember(Name:="SymbolOverride", EmitDefaultValue:=False)> Protected m_SymbolOverride As Boolean
        ''' <summary>
        ''' totalhp is a single Int32 stored on the vehicle, not summed here from the Motors
        ''' collection declared at the end.
        ''' </summary>
        <DataField("totalhp")> <DataMember(Name:="TotalHorsepower", EmitDefaultValue:=False)> Protected m_TotalHorsepower As Int32
        ''' <summary>
        ''' Trailer data appears as these individual columns and again as the Trailer collection at
        ''' the end. The columns are not filled from that collection in this class.
        ''' </summary>
        <DataField("traileramount")> <DataMember(Name:="TrailerAmount", EmitDefaultValue:=False)> Protected m_TrailerAmount As Decimal
        <DataField("trailermanufacturer")> <DataMember(Name:="TrailerManufacturer", EmitDefaultValue:=False)> Protected m_TrailerManufacturer As String
        <DataField("trailermodel")> <DataMember(Name:="TrailerModel", EmitDefaultValue:=False)> Protected m_TrailerModel As String
        <DataField("trailerserialnumber")> <DataMember(Name:="TrailerSerialNumber", EmitDefaultValue:=False)> Protected m_TrailerSerialNumber As String
        <DataField("traileryear")> <DataMember(Name:="TrailerYear", EmitDefaultValue:=False)> Protected m_TrailerYear As Int32
        <DataField("tier_override")> <DataMember(Name:="TierOverride", EmitDefaultValue:=False)> Protected m_TierOverride As Boolean
        ''' <summary>
        ''' replacement_vehicle is a flag, and the number of the replaced vehicle sits in the
        ''' Integer replaced_vehicle_num column further down. A 0 there is omitted from the
        ''' contract.
        ''' </summary>
        <DataField("replacement_vehicle")> <DataMember(Name:="ReplacementVehicle", EmitDefaultValue:=False)> Protected m_ReplacementVehicle As Boolean
        ''' <summary>
        ''' Neither driver-training member has a DataField, so both exist only in the contract. Both
        ''' are Decimal, so a percentage such as 7.5 is held exactly, unlike the Integer percentages
        ''' above. They are separate from the drivertrainingprogramtype_id column.
        ''' </summary>
        <DataMember(Name:="DriverTrainAmount", EmitDefaultValue:=False)> Protected m_DriverTrainAmount As Decimal
        <DataMember(Name:="DriverTrainPercentage", EmitDefaultValue:=False)> Protected m_DriverTrainPercentage As Decimal
        <DataField("vehicleannualmilestype_id")> <DataMember(Name:="VehicleAnnualMilesTypeId", EmitDefaultValue:=False)> Protected m_VehicleAnnualMilesTypeId As Integer
        <DataField("driver_out_of_state_surcharge")> <DataMember(Name:="DriverOutOfStateSurcharge", EmitDefaultValue:=False)> Protected m_DriverOutOfStateSurcharge As Boolean
        <DataField("employee_as_lessor")> <DataMember(Name:="EmployeeAsLessor", EmitDefaultValue:=False)> Protected m_EmployeeAsLessor As Boolean
        <DataField("hired_autos_specified_as_covered_autos_you_own")> <DataMember(Name:="HiredAutosSpecifiedAsCoveredAutosYouOwn", EmitDefaultValue:=False)> Protected m_HiredAutosSpecifiedAsCoveredAutosYouOwn As Boolean
        <DataField("includes_passenger_hazard")> <DataMember(Name:="IncludesPassengerHazard", EmitDefaultValue:=False)> Protected m_IncludesPassengerHazard As Boolean
        <DataField("transport_migrant_worker")> <DataMember(Name:="TransportMigrantWorkers", EmitDefaultValue:=False)> Protected m_TransportMigrantWorkers As Boolean
        <DataField("license_plate_number")> <DataMember(Name:="LicensePlateNumber", EmitDefaultValue:=False)> Protected m_LicensePlateNumber As String
        <DataField("furnished_name")> <DataMember(Name:="FurnishedName", EmitDefaultValue:=False)> Protected m_FurnishedName As String
        ''' <summary>
        ''' Each *type_id column from here on is an Integer whose default of 0 is dropped from the
        ''' contract, so a receiver cannot tell an unset type from id 0.
        ''' </summary>
        <DataField("vehicleratingtype_id")> <DataMember(Name:="VehicleRatingTypeId", EmitDefaultValue:=False)> Protected m_VehicleRatingTypeId As Integer
        <DataField("radiustype_id")> <DataMember(Name:="RadiusTypeId", EmitDefaultValue:=False)> Protected m_RadiusTypeId As Integer
        <DataField("snowplowoperationstype_id")> <DataMember(Name:="SnowplowOperationsTypeId", EmitDefaultValue:=False)> Protected m_SnowplowOperationsTypeId As Integer
        <DataField("secondaryclasstype_id")> <DataMember(Name:="SecondaryClassTypeId", EmitDefaultValue:=False)> Protected m_SecondaryClassTypeId As Integer
        <DataField("secondaryclassusagetype_id")> <DataMember(Name:="SecondaryClassUsageTypeId", EmitDefaultValue:=False)> Protected m_SecondaryClassUsageTypeId As Integer
        <DataField("operatortype_id")> <DataMember(Name:="OperatorTypeId", EmitDefaultValue:=False)> Protected m_OperatorTypeId As Integer
        <DataField("usecodetype_id")> <DataMember(Name:="UseCodeTypeId", EmitDefaultValue:=False)> Protected m_UseCodeTypeId As Integer
        <DataField("farmusecodetype_id")> <DataMember(Name:="FarmUseCodeTypeId", EmitDefaultValue:=False)> Protected m_FarmUseCodeTypeId As Integer
        <DataField("operatorusetype_id")> <DataMember(Name:="OperatorUseTypeId", EmitDefaultValue:=False)> Protected m_OperatorUseTypeId As Integer
        <DataField("businessusecodetype_id")> <DataMember(Name:="BusinessUseCodeTypeId", EmitDefaultValue:=False)> Protected m_BusinessUseCodeTypeId As Integer
        <DataField("trailertype_id")> <DataMember(Name:="TrailerTypeId", EmitDefaultValue:=False)> Protected m_TrailerTypeId As Integer
        <DataField("originzonetype_id")> <DataMember(Name:="OriginZoneTypeId", EmitDefaultValue:=False)> Protected m_OriginZoneTypeId As Integer
        <DataField("destinationzonetype_id")> <DataMember(Name:="DestinationZoneTypeId", EmitDefaultValue:=False)> Protected m_DestinationZoneTypeId As Integer
        <DataField("drivertrainingprogramtype_id")> <DataMember(Name:="DriverTrainingProgramTypeId", EmitDefaultValue:=False)> Protected m_DriverTrainingProgramTypeId As Integer
        ''' <summary>
        ''' seatingcapacitytype_id is an Integer type id, separate from the text veh_load_cap column
        ''' behind m_SeatingCapacity.
        ''' </summary>
        <DataField("seatingcapacitytype_id")> <DataMember(Name:="SeatingCapacityTypeId", EmitDefaultValue:=False)> Protected m_SeatingCapacityTypeId As Integer
        <DataField("subtypetype_id")> <DataMember(Name:="SubTypeTypeId", EmitDefaultValue:=False)> Protected m_SubTypeTypeId As Integer
        <DataField("lengthtype_id")> <DataMember(Name:="LengthTypeId", EmitDefaultValue:=False)> Protected m_LengthTypeId As Integer
        ''' <summary>
        ''' The is_ prefix of these column names is dropped in the field and contract names, so
        ''' is_used_in_dumping maps to UsedInDumping.
        ''' </summary>
        <DataField("is_equipped_with_dual_controls")> <DataMember(Name:="EquippedWithDualControls", EmitDefaultValue:=False)> Protected m_EquippedWithDualControls As Boolean
        <DataField("is_trailer_zone_rate")> <DataMember(Name:="TrailerZoneRate", EmitDefaultValue:=False)> Protected m_TrailerZoneRate As Boolean
        <DataField("is_used_in_dumping")> <DataMember(Name:="UsedInDumping", EmitDefaultValue:=False)> Protected m_UsedInDumping As Boolean
        <DataField("is_cover_contents")> <DataMember(Name:="CoverContents", EmitDefaultValue:=False)> Protected m_CoverContents As Boolean
        <DataField("replaced_vehicle_num")> <DataMember(Name:="ReplacedVehicleNum", EmitDefaultValue:=False)> Protected m_ReplacedVehicleNum As Integer
        <DataField("number_of_items")> <DataMember(Name:="NumberOfItems", EmitDefaultValue:=False)> Protected m_NumberOfItems As Integer
        <DataField("individual_risk_premium")> <DataMember(Name:="IndividualRiskPremium", EmitDefaultValue:=False)> Protected m_IndividualRiskPremium As Decimal
        <DataField("individual_risk_filing_description")> <DataMember(Name:="IndividualRiskFilingDescription", EmitDefaultValue:=False)> Protected m_IndividualRiskFilingDescription As String
        ''' <summary>
        ''' good_driver_percentage is a Decimal, so 12.5 percent can be held exactly, unlike Integer
        ''' percentage fields such as principal_driver_percent.
        ''' </summary>
        <DataField("good_driver_percentage")> <DataMember(Name:="GoodDriverPercentage", EmitDefaultValue:=False)> Protected m_GoodDriverPercentage As Decimal
        ''' <summary>
        ''' damage_yesno_id is an Integer id beside the damage Boolean and the damage_remarks text.
        ''' The three columns are stored separately.
        ''' </summary>
        <DataField("damage_yesno_id")> <DataMember(Name:="DamageYesNoId", EmitDefaultValue:=False)> Protected m_DamageYesNoId As Integer
        <DataField("pip_classcode")> <DataMember(Name:="PIPClassCode", EmitDefaultValue:=False)> Protected m_PIPClassCode As Integer
        <DataField("low_mileage")> <DataMember(Name:="LowMileage", EmitDefaultValue:=False)> Protected m_LowMileage As Boolean
        <DataField("valuationmethodtype_id")> <DataMember(Name:="ValuationMethodTypeId", EmitDefaultValue:=False)> Protected m_ValuationMethodTypeId As Integer
        ''' <summary>
        ''' The override flag, the override factor type id and the override factor are three
        ''' columns. Setting the flag to False does not reset the factor or its type.
        ''' </summary>
        <DataField("discount_surcharge_override")> <DataMember(Name:="DiscountSurchargeOverride", EmitDefaultValue:=False)> Protected m_DiscountSurchargeOverride As Boolean
        ''' <summary>
        ''' A factor of 0 is the Decimal default and is omitted, so a receiver sees no
        ''' RatedVehicleDiscountSurchargeFactor member when the factor is 0.
        ''' </summary>
        <DataField("rated_vehicle_discount_surcharge_factor")> <DataMember(Name:="RatedVehicleDiscountSurchargeFactor", EmitDefaultValue:=False)> Protected m_RatedVehicleDiscountSurchargeFactor As Decimal
        <DataField("discountsurchargeoverridefactortype_id")> <DataMember(Name:="DiscountSurchargeOverrideFactorTypeId", EmitDefaultValue:=False)> Protected m_DiscountSurchargeOverrideFactorTypeId As Integer
        <DataField("discount_surcharge_override_factor")> <DataMember(Name:="DiscountSurchargeOverrideFactor", EmitDefaultValue:=False)> Protected m_DiscountSurchargeOverrideFactor As Decimal
        <DataField("historical")> <DataMember(Name:="Historical", EmitDefaultValue:=False)> Protected m_Historical As Boolean
        ''' <summary>
        ''' daytime_running_lights is a Boolean, separate from day_run_light_id, daylightamt and
        ''' daylightper, which hold an id, an amount and text.
        ''' </summary>
        <DataField("daytime_running_lights")> <DataMember(Name:="DaytimeRunningLights", EmitDefaultValue:=False)> Protected m_DaytimeRunningLights As Boolean
        <DataField("liability_circular_number")> <DataMember(Name:="LiabilityCircularNumber", EmitDefaultValue:=False)> Protected m_LiabilityCircularNumber As String
        ''' <summary>
        ''' height, payload_capacity and the performance, stability and tonnage info columns are
        ''' text, so numbers in them are neither checked nor converted by this class.
        ''' </summary>
        <DataField("height")> <DataMember(Name:="Height", EmitDefaultValue:=False)> Protected m_Height As String
        <DataField("lpmp_circular_indicator")> <DataMember(Name:="LpmpCircularIndicator", EmitDefaultValue:=False)> Protected m_LpmpCircularIndicator As String
        <DataField("circular_number")> <DataMember(Name:="CircularNumber", EmitDefaultValue:=False)> Protected m_CircularNumber As String
        <DataField("performance_info")> <DataMember(Name:="PerformanceInfo", EmitDefaultValue:=False)> Protected m_PerformanceInfo As String
        <DataField("stability_info")> <DataMember(Name:="StabilityInfo", EmitDefaultValue:=False)> Protected m_StabilityInfo As String
        <DataField("tonnage_info")> <DataMember(Name:="TonnageInfo", EmitDefaultValue:=False)> Protected m_TonnageInfo As String
        <DataField("price_new_symbol")> <DataMember(Name:="PriceNewSymbol", EmitDefaultValue:=False)> Protected m_PriceNewSymbol As Integer
        <DataField("payload_capacity")> <DataMember(Name:="PayloadCapacity", EmitDefaultValue:=False)> Protected m_PayloadCapacity As String
        <DataField("iso_body_style")> <DataMember(Name:="ISOBodyStyle", EmitDefaultValue:=False)> Protected m_ISOBodyStyle As String
        <DataField("electronicstabilitytype_id")> <DataMember(Name:="ElectronicStabilityTypeID", EmitDefaultValue:=False)> Protected m_ElectronicStabilityTypeID As Integer
        <DataField("curb_weight")> <DataMember(Name:="CurbWeight", EmitDefaultValue:=False)> Protected m_CurbWeight As Integer
        <DataField("lpmp_symbol_distribution_date")> <DataMember(Name:="LPMPSymbolDistribution_Date", EmitDefaultValue:=False)> Protected m_LPMPSymbolDistribution_Date As InsDateTime
        <DataField("vehicle_dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
        <DataField("has_customization_exclusion")> <DataMember(Name:="HasCustomizationExclusion", EmitDefaultValue:=False)> Protected m_HasCustomizationExclusion As Boolean
        <DataField("has_manual_discount")> <DataMember(Name:="HasManualDiscount", EmitDefaultValue:=False)> Protected m_HasManualDiscount As Boolean
        <DataField("is_convertible_vehicle")> <DataMember(Name:="IsConvertibleVehicle", EmitDefaultValue:=False)> Protected m_IsConvertibleVehicle As Boolean
        <DataField("is_used_as_showroom")> <DataMember(Name:="IsUsedAsShowroom", EmitDefaultValue:=False)> Protected m_IsUsedAsShowroom As Boolean
        <DataField("is_customized_vehicle")> <DataMember(Name:="IsCustomizedVehicle", EmitDefaultValue:=False)> Protected m_IsCustomizedVehicle As Boolean
        <DataField("salvaged_branded")> <DataMember(Name:="SalvagedBranded", EmitDefaultValue:=False)> Protected m_SalvagedBranded As Boolean
        <DataField("is_individually_owned")> <DataMember(Name:="IsIndividuallyOwned", EmitDefaultValue:=False)> Protected m_IsIndividuallyOwned As Boolean
        <DataField("is_principally_operated_by_employees")> <DataMember(Name:="IsPrincipallyOperatedByEmployees", EmitDefaultValue:=False)> Protected m_IsPrincipallyOperatedByEmployees As Boolean
        ''' <summary>
        ''' Each prohibited and high-risk flag has a matching override column. The two are
        ''' independent Booleans, so a set override does not clear the flag it accompanies.
        ''' </summary>
        <DataField("is_prohibited_vehicle")> <DataMember(Name:="IsProhibitedVehicle", EmitDefaultValue:=False)> Protected m_IsProhibitedVehicle As Boolean
        <DataField("is_prohibited_vehicle_override")> <DataMember(Name:="IsProhibitedVehicleOverride", EmitDefaultValue:=False)> Protected m_IsProhibitedVehicleOverride As Boolean
        <DataField("is_high_risk_vehicle")> <DataMember(Name:="IsHighRiskVehicle", EmitDefaultValue:=False)> Protected m_IsHighRiskVehicle As Boolean
        <DataField("is_high_risk_vehicle_override")> <DataMember(Name:="IsHighRiskVehicleOverride", EmitDefaultValue:=False)> Protected m_IsHighRiskVehicleOverride As Boolean
        <DataField("is_from_gray_market")> <DataMember(Name:="IsFromGrayMarket", EmitDefaultValue:=False)> Protected m_IsFromGrayMarket As Boolean
        <DataField("has_salvaged_title")> <DataMember(Name:="HasSalvagedTitle", EmitDefaultValue:=False)> Protected m_HasSalvagedTitle As Boolean
        ''' <summary>
        ''' The external_* columns hold text identifiers and attributes as given. The one Boolean
        ''' among them is external_previous_loss_indicator.
        ''' </summary>
        <DataField("external_vehicle_body_style_dscr")> <DataMember(Name:="ExternalVehicleBodyStyleDscr", EmitDefaultValue:=False)> Protected m_ExternalVehicleBodyStyleDscr As String
        <DataField("external_vehicle_body_type_identifier")> <DataMember(Name:="ExternalVehicleBodyTypeId", EmitDefaultValue:=False)> Protected m_ExternalVehicleBodyTypeId As String
        <DataField("external_unit_identifier")> <DataMember(Name:="ExternalUnitId", EmitDefaultValue:=False)> Protected m_ExternalUnitId As String
        <DataField("external_rate_attribute")> <DataMember(Name:="ExternalRateAttribute", EmitDefaultValue:=False)> Protected m_ExternalRateAttribute As String
        <DataField("external_previous_loss_indicator")> <DataMember(Name:="ExternalPreviousLossIndicator", EmitDefaultValue:=False)> Protected m_ExternalPreviousLossIndicator As Boolean
        ''' <summary>
        ''' vehicletype_id_sys_generated is stored alongside vehicletype_id rather than replacing
        ''' it, so both values survive a round trip even when they differ.
        ''' </summary>
        <DataField("vehicletype_id_sys_generated")> <DataMember(Name:="VehicleTypeIDSystemGenerated", EmitDefaultValue:=False)> Protected m_VehicleTypeIDSystemGenerated As Integer
        <DataField("has_special_bumpers")> <DataMember(Name:="HasSpecialBumpers", EmitDefaultValue:=False)> Protected m_HasSpecialBumpers As Boolean
        <DataField("has_traction_control_system")> <DataMember(Name:="HasTractionControlSystem", EmitDefaultValue:=False)> Protected m_HasTractionControlSystem As Boolean
        <DataField("has_anti_lock_brakes")> <DataMember(Name:="HasAntiLockBrakes", EmitDefaultValue:=False)> Protected m_HasAntiLockBrakes As Boolean
        <DataField("vin_lookup_performed")> <DataMember(Name:="VINLookupPerformed", EmitDefaultValue:=False)> Protected m_VINLookupPerformed As Boolean
        ''' <summary>
        ''' This field is a Byte, so only 0 to 255 fit. CByte(300) throws an OverflowException, and
        ''' a level of 0 is omitted from the contract.
        ''' </summary>
        <DataField("interaction_adjustment_level")> <DataMember(Name:="InteractionAdjustmentLevel", EmitDefaultValue:=False)> Protected m_InteractionAdjustmentLevel As Byte
        <DataField("interaction_adjustment_factor")> <DataMember(Name:="InteractionAdjustmentFactor", EmitDefaultValue:=False)> Protected m_InteractionAdjustmentFactor As Decimal
        ''' <summary>
        ''' Added and deleted image numbers are Int32. A value of 0 is the default and is omitted,
        ''' so a vehicle with no deleted image sends no DeletedImageNum member at all.
        ''' </summary>
        <DataField("added_policyimage_num")> <DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)> Protected m_AddedImageNum As Int32
        <DataField("deleted_policyimage_num")> <DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)> Protected m_DeletedImageNum As Int32
        <DataField("is_used_on_premises")> <DataMember(Name:="IsUsedOnPremises", EmitDefaultValue:=False)> Protected m_IsUsedOnPremises As Boolean
        <DataField("is_non_trucking_use")> <DataMember(Name:="IsNonTruckingUse", EmitDefaultValue:=False)> Protected m_IsNonTruckingUse As Boolean
        <DataField("leasing_company")> <DataMember(Name:="LeasingCompany", EmitDefaultValue:=False)> Protected m_LeasingCompany As String
        <DataField("first_added_date")> <DataMember(Name:="FirstAddedDate", EmitDefaultValue:=False)> Protected m_FirstAddedDate As InsDateTime
        <DataField("waive_vehicle_inspection")> <DataMember(Name:="WaiveVehicleInspection", EmitDefaultValue:=False)> Protected m_WaiveVehicleInspection As Boolean
        ''' <summary>
        ''' waivevehicleinspectionreason_id is a Byte, so ids above 255 cannot be held. It is stored
        ''' apart from the waive_vehicle_inspection flag above.
        ''' </summary>
        <DataField("waivevehicleinspectionreason_id")> <DataMember(Name:="WaiveVehicleInspectionReasonID", EmitDefaultValue:=False)> Protected m_WaiveVehicleInspectionReasonID As Byte
        <DataField("is_photos_not_received")> <DataMember(Name:="PhotosNotReceived", EmitDefaultValue:=False)> Protected m_PhotosNotReceived As Boolean
        <DataField("has_drivecam_contract")> <DataMember(Name:="HasDrivecamContract", EmitDefaultValue:=False)> Protected m_HasDrivecamContract As Boolean
        <DataField("is_vehicle_history_score_report_required")> <DataMember(Name:="IsVhsRequired", EmitDefaultValue:=False)> Protected m_IsVhsRequired As Boolean
        ''' <summary>
        ''' EmitDefaultValue is True here alone, so False is written out explicitly as
        ''' IsOperatedByNamedInsured and a receiver always sees the member. Every other DataMember
        ''' in this list is dropped when it holds its default.
        ''' </summary>
        <DataField("is_operatedbynamedinsured")> <DataMember(Name:="IsOperatedByNamedInsured", EmitDefaultValue:=True)> Protected m_IsOperatedByNamedInsured As Boolean
        <DataField("has_mechanical_lift")> <DataMember(Name:="HasMechanicalLift", EmitDefaultValue:=False)> Protected m_HasMechanicalLift As Boolean
        <DataField("is_flood_vehicle")> <DataMember(Name:="m_IsFloodVehicle", EmitDefaultValue:=False)> Protected m_IsFloodVehicle As Boolean
        <DataField("branded_title_date")> <DataMember(Name:="BrandedTitleDate", EmitDefaultValue:=False)> Protected m_BrandedTitleDate As InsDateTime
        <DataField("has_vin_etching")> <DataMember(Name:="m_HasVinEtching", EmitDefaultValue:=False)> Protected m_HasVinEtching As Boolean
        ''' <summary>
        ''' registeredownerdriver_num is an IdValue, like the other driver numbers. The
        ''' registeredownertype_id column below is a separate Integer.
        ''' </summary>
        <DataField("registeredownerdriver_num")> <DataMember(Name:="RegisteredOwnerDriverNum", EmitDefaultValue:=False)> Protected m_RegisteredOwnerDriverNum As IdValue
        <DataField("vehicletitlestatustype_id")> <DataMember(Name:="VehicleTitleStatusTypeId", EmitDefaultValue:=False)> Protected m_VehicleTitleStatusTypeId As Integer
        <DataField("registeredownertype_id")> <DataMember(Name:="RegisteredOwnerTypeId", EmitDefaultValue:=False)> Protected m_RegisteredOwnerTypeId As Integer
        ''' <summary>
        ''' The lookup identifier and lookup type come in a main pair and an aux pair, four Integer
        ''' columns in all. The aux pair maps to contract names ending in Aux.
        ''' </summary>
        <DataField("vehicleinfolookup_identifier")> <DataMember(Name:="VehicleInfoLookupIdentifier", EmitDefaultValue:=False)> Protected m_VehicleInfoLookupIdentifier As Integer
        <DataField("vehicleinfolookuptype_id")> <DataMember(Name:="VehicleInfoLookupTypeId", EmitDefaultValue:=False)> Protected m_VehicleInfoLookupTypeId As Integer
        <DataField("aux_vehicleinfolookup_identifier")> <DataMember(Name:="VehicleInfoLookupIdentifierAux", EmitDefaultValue:=False)> Protected m_VehicleInfoLookupIdentifierAux As Integer
        <DataField("aux_vehicleinfolookuptype_id")> <DataMember(Name:="VehicleInfoLookupTypeIdAux", EmitDefaultValue:=False)> Protected m_VehicleInfoLookupTypeIdAux As Integer
        <DataField("has_claim_surcharge")> <DataMember(Name:="HasClaimSurcharge", EmitDefaultValue:=False)> Protected m_HasClaimSurcharge As Boolean
        <DataField("rated_mileage")> <DataMember(Name:="RatedMileage", EmitDefaultValue:=False)> Protected m_RatedMileage As Integer
        <DataField("rcposimportedvehicle_id")> <DataMember(Name:="RCPOSImportedVehicleId", EmitDefaultValue:=False)> Protected m_RCPOSImportedVehicleId As Integer
        <DataField("autodiscoverytransmissionimportedvehicle_id")> <DataMember(Name:="AutoDiscoveryTransmissionImportedVehicleId", EmitDefaultValue:=False)> Protected m_AutoDiscoveryTransmissionImportedVehicleId As Integer
        ''' <summary>
        ''' loss_risk_prediction_score is text, so a numeric score must be parsed first. In a text
        ''' comparison "9" sorts after "10".
        ''' </summary>
        <DataField("loss_risk_prediction_score")> <DataMember(Name:="LossRiskPredictionScore", EmitDefaultValue:=False)> Protected m_LossRiskPredictionScore As String
        <DataField("trim_name")> <DataMember(Name:="TrimName", EmitDefaultValue:=False)> Protected m_TrimName As String
        <DataField("exempt_dmv_reporting")> <DataMember(Name:="ExemptDMVReporting", EmitDefaultValue:=False)> Protected m_ExemptDMVReporting As Boolean
        ''' <summary>
        ''' From here through m_AutoInfoVINSearchData the members have no DataField, so they are
        ''' contract-only. These nested objects travel with the vehicle but are not columns of the
        ''' Vehicle table.
        ''' </summary>
        <DataMember(Name:="HasPersonalProperty", EmitDefaultValue:=False)> Protected m_HasPersonalProperty As Boolean
        <DataMember(Name:="VehicleUBICredit", EmitDefaultValue:=False)> Protected m_VehicleUBICredit As VehicleUBICredit
        <DataMember(Name:="GaragingAddress", EmitDefaultValue:=False)> Protected m_GaragingAddress As GaragedAddress
        <DataMember(Name:="PersonalProperty", EmitDefaultValue:=False)> Protected m_PersonalProperty As PersonalProperty
        <DataMember(Name:="VehicleRatingData", EmitDefaultValue:=False)> Protected m_VehicleRatingData As VehicleRatingData
        ''' <summary>
        ''' CreditScore, VehicleHistoryReport and AutoInfoVINSearchData are typed from the
        ''' ThirdParty namespace. With EmitDefaultValue False, each is omitted while it is Nothing.
        ''' </summary>
        <DataMember(Name:="CreditScore", EmitDefaultValue:=False)> Protected m_CreditScore As ThirdParty.CreditScore
        <DataMember(Name:="VehicleHistoryReport", EmitDefaultValue:=False)> Protected m_VehicleHistoryReport As ThirdParty.VehicleHistoryReport
        <DataMember(Name:="VINtelligenceData", EmitDefaultValue:=False)> Protected m_VINtelligenceData As VINtelligenceData
        <DataMember(Name:="AutoInfoVINSearchData", EmitDefaultValue:=False)> Protected m_AutoInfoVINSearchData As ThirdParty.AutoInfoVINSearchData
        ''' <summary>
        ''' The *_numpct columns are Integer percentages separate from principal_driver_percent and
        ''' the occasional percentage columns above. The trailing 2 in each contract name keeps the
        ''' names distinct.
        ''' </summary>
        <DataField("principal_numpct")> <DataMember(Name:="PrincipalDriverPercentage2", EmitDefaultValue:=False)> Protected m_PrincipalDriverPercentage2 As Integer
        <DataField("occasional_1_numpct")> <DataMember(Name:="Occasional1DriverPercentage2", EmitDefaultValue:=False)> Protected m_Occasional1DriverPercentage2 As Integer
        <DataField("occasional_2_numpct")> <DataMember(Name:="Occasional2DriverPercentage2", EmitDefaultValue:=False)> Protected m_Occasional2DriverPercentage2 As Integer
        <DataField("occasional_3_numpct")> <DataMember(Name:="Occasional3DriverPercentage2", EmitDefaultValue:=False)> Protected m_Occasional3DriverPercentage2 As Integer
        <DataField("antitheft_disc")> <DataMember(Name:="AntiTheftDiscount2", EmitDefaultValue:=False)> Protected m_AntiTheftDiscount2 As Boolean
        <DataField("company_car")> <DataMember(Name:="CompanyCar", EmitDefaultValue:=False)> Protected m_CompanyCar As Boolean
        ''' <summary>
        ''' display_num is a separate column from vehicle_display_num. Both are Integer, and neither
        ''' is set from the other in this class.
        ''' </summary>
        <DataField("display_num")> <DataMember(Name:="DisplayNum", EmitDefaultValue:=False)> Protected m_DisplayNum As Integer
        <DataField("vin_override")> <DataMember(Name:="VinOverride", EmitDefaultValue:=False)> Protected m_VinOverride As Boolean
        ''' <summary>
        ''' A collection left as Nothing is omitted from the contract, while an existing empty one
        ''' is written as an empty element, so a receiver can tell no list from an empty list. After
        ''' deserialization a missing list stays Nothing, since no constructor runs.
        ''' </summary>
        <DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
        Protected m_AdditionalInterests As InsCollection(Of AdditionalInterest)
        ''' <summary>
        ''' CoverageRatingVersion is among the six types in the KnownType list on the class, with
        ''' AdditionalInterest, Coverage, ExcessLimit, PolicyUnderwriting and ScheduledItem.
        ''' </summary>
        <DataMember(Name:="CoverageRatingVersions", EmitDefaultValue:=False)>
        Protected m_CoverageRatingVersions As InsCollection(Of CoverageRatingVersion)
        ''' <summary>
        ''' Coverage objects travel only in the contract. Like every collection member here,
        ''' m_Coverages has no DataField and is not a column of the Vehicle table.
        ''' </summary>
        <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
        Protected m_Coverages As InsCollection(Of Coverage)
        ''' <summary>
        ''' The field is named m_ExcessLimit but serializes as ExcessLimits. Code refers to the
        ''' field name and clients to the contract name.
        ''' </summary>
        <DataMember(Name:="ExcessLimits", EmitDefaultValue:=False)>
        Protected m_ExcessLimit As InsCollection(Of ExcessLimit)
        <DataMember(Name:="LocationInsightAddressScores", EmitDefaultValue:=False)>
        Protected m_LocationInsightAddressScores As InsCollection(Of LocationInsightAddressScore)
        ''' <summary>
        ''' Modifiers are held in their own collection. The discount percentages and amounts above
        ''' are separate fields and are not summed from this list here.
        ''' </summary>
        <DataMember(Name:="Modifiers", EmitDefaultValue:=False)>
        Protected m_Modifiers As InsCollection(Of Modifier)
        ''' <summary>
        ''' The layup collection is separate from the single layup begin, end and month fields
        ''' above, and neither is derived from the other.
        ''' </summary>
        <DataMember(Name:="MotorcycleLayups", EmitDefaultValue:=False)>
        Protected m_MotorcycleLayups As InsCollection(Of MotorcycleLayup)
        <DataMember(Name:="Motors", EmitDefaultValue:=False)>
        Protected m_Motors As InsCollection(Of Motor)
        <DataMember(Name:="PolicyUnderwritings", EmitDefaultValue:=False)>
        Protected m_PolicyUnderwritings As InsCollection(Of PolicyUnderwriting)
        <DataMember(Name:="ScheduledItems", EmitDefaultValue:=False)>
        Protected m_ScheduledItems As InsCollection(Of ScheduledItem)
        ''' <summary>
        ''' The field is named m_Trailer while the contract name is TrailerLists. The single trailer
        ''' columns above are separate from this collection.
        ''' </summary>
        <DataMember(Name:="TrailerLists", EmitDefaultValue:=False)>
        Protected m_Trailer As InsCollection(Of Trailer)
        ''' <summary>
        ''' Driver exclusions for the vehicle are held in this collection, separate from the
        ''' exclusions_apply Boolean above. A True flag can sit beside a Nothing or empty list.
        ''' </summary>
        <DataMember(Name:="VehicleDriverExclusions", EmitDefaultValue:=False)>
        Protected m_VehicleDriverExclusions As InsCollection(Of VehicleDriverExclusion)
        ''' <summary>
        ''' The contract name VehicleNonOwnedItems carries VehicleNonOwned objects. The non_owned,
        ''' nonowned_named and nonowned_extended flags above are separate and are not set from this
        ''' list.
        ''' </summary>
        <DataMember(Name:="VehicleNonOwnedItems", EmitDefaultValue:=False)>
        Protected m_VehicleNonOwnedItems As InsCollection(Of VehicleNonOwned)
        ''' <summary>
        ''' Members without an Order value are written by the DataContractSerializer after the base
        ''' class members and in alphabetical order of contract name. VehicleSymbols is therefore
        ''' not written last, even though it is declared last.
        ''' </summary>
        <DataMember(Name:="VehicleSymbols", EmitDefaultValue:=False)>
        Protected m_VehicleSymbols As InsCollection(Of VehicleSymbol)

#End Region

    End Class

End Namespace
