Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' Represents a driver on a risk. Can be vehicle, dwelling or watercraft
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), KnownType(GetType(Coverage)), KnownType(GetType(CoverageRatingVersion)),
     KnownType(GetType(AccidentViolation)), KnownType(GetType(FilingHistory)), KnownType(GetType(Modifier)), KnownType(GetType(PolicyUnderwriting)),
     KnownType(GetType(DriverExtendedNonOwned)), KnownType(GetType(LossHistory)), KnownType(GetType(ThirdParty.ChoicePointTransmission)),
     DataLoader("Connection_Company", "Driver"),
     DataTable("Connection_Company", "Driver", "", new String() {"policy_id", "policyimage_num", "driver_num"}),
     Entity("DriverNameLink", "DriverAddressLink", "DriverPhoneLink", "DriverEmailLink", false, true, true, true, true)>
    Public Class Driver : Inherits InsPolicyEntity
        Implements IPDetObjWithModifiers, IPDetObjWithPackageUnitNum, IEmployment, IPDetObjWithRelationshipTypeId, IObjWithLinkNumber, IPDetObjWithCoverages, IPDetObjWithAddedDeletedImageNum, ICoverageDefaultPlanRiskWithCoverages

#Region " Data Elements "

        ''' <summary>
        ''' Members marked EmitDefaultValue:=False are left out of the payload while they hold their
        ''' type's default: False, 0, Nothing, Guid.Empty or Date.MinValue. The reader then gets
        ''' that same default back. Because of this, "sent as 0 or False" and "not sent" cannot be
        ''' told apart on the receiving side. The DataMember Name strings are the wire names.
        ''' Renaming a field is harmless, but changing a Name or the class's contract namespace
        ''' breaks existing clients. The DataField strings name columns of the Driver table, keyed
        ''' by policy_id, policyimage_num and driver_num as given on the class.
        ''' </summary>
        <DataField("coverage_default_plan_applied"), DataMember(Name:="CoverageDefaultPlanApplied", EmitDefaultValue:=False)> _
        Protected m_CoverageDefaultPlanApplied As Boolean

        ''' <summary>
        ''' Exposed through IPDetObjWithPackageUnitNum.PackagePartNum. A part number of 0 is the
        ''' Int32 default, so it is not written. A reader that finds no PackagePartNum element also
        ''' ends up with 0. The column packagepart_num also appears among the extra columns of every
        ''' link table declared on the properties below.
        ''' </summary>
        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Int32

        ''' <summary>
        ''' A reference type with no initializer, so it stays Nothing until the PackageUnitNum
        ''' getter creates one or a payload supplies one. While it is Nothing it is left out of the
        ''' payload. Once the getter has created an IdValue, that object is written on every later
        ''' serialization.
        ''' </summary>
        <DataField("package_unit_num"), DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
        Protected m_PackageUnitNum As IdValue

        ''' <summary>
        ''' Strings start as String.Empty so that a Driver built with New hands out String.Empty
        ''' rather than Nothing. The serialization callbacks keep that convention across a write or
        ''' a read.
        ''' </summary>
        <DataField("linknumber"), DataMember(Name:="LinkNumber", EmitDefaultValue:=False)> _
        Protected m_LinkNumber As String = String.Empty

        ''' <summary>
        ''' First of the sixteen InsDateTime members. All sixteen are listed, in declaration order,
        ''' in the date section of each of the three serialization callbacks. A new InsDateTime
        ''' member needs an entry in each of those lists to get the same empty and nothing handling
        ''' as the others.
        ''' </summary>
        <DataField("accident_free_date"), DataMember(Name:="AccidentFreeDate", EmitDefaultValue:=False)> _
        Protected m_AccidentFreeDate As InsDateTime

        ''' <summary>
        ''' An Int32 id whose unwritten default is 0. The setter hands any Int32 straight to
        ''' SetFieldValue, and this class adds no range or lookup check of its own before that call.
        ''' </summary>
        <DataField("accidentfree_id"), DataMember(Name:="AccidentFreeId", EmitDefaultValue:=False)> _
        Protected m_AccidentFreeId As Int32

        ''' <summary>
        ''' Same Int32 pattern as AccidentFreeId. 0 is left out on write and comes back as 0 on
        ''' read, so a driver holding 0 and a payload that lacked the element end up looking alike.
        ''' </summary>
        <DataField("studentmiles_id"), DataMember(Name:="StudentMilesId", EmitDefaultValue:=False)> _
        Protected m_StudentMilesId As Int32

        ''' <summary>
        ''' This is an InsDateTime. DriverTraining further down is a Boolean, and
        ''' DriverTrainingOverride is another Boolean. The three sit on separate columns
        ''' (driver_train, driver_training, driver_training_override), and nothing in this class
        ''' keeps them consistent with one another.
        ''' </summary>
        <DataField("driver_train"), DataMember(Name:="DriverTrain", EmitDefaultValue:=False)> _
        Protected m_DriverTrain As InsDateTime

        ''' <summary>
        ''' GoodStudent, GoodStudentDate and GoodStudentDiscApplied are stored in separate members,
        ''' and no code in this class updates one from another. A False value is not written, and a
        ''' missing element reads back as False.
        ''' </summary>
        <DataField("good_student"), DataMember(Name:="GoodStudent", EmitDefaultValue:=False)> _
        Protected m_GoodStudent As Boolean

        ''' <summary>
        ''' A Boolean on the enol_primaryliability column. Like each Boolean here marked
        ''' EmitDefaultValue:=False, only True produces an element, so the payload grows with the
        ''' number of True flags rather than with the number of members.
        ''' </summary>
        <DataField("enol_primaryliability"), DataMember(Name:="EnolPrimaryLiability", EmitDefaultValue:=False)> _
        Protected m_EnolPrimaryLiability As Boolean

        ''' <summary>
        ''' The setter passes the literal "Preferred" as the change name. Renaming the property or
        ''' the DataMember without updating that string would make the two disagree.
        ''' </summary>
        <DataField("preferred"), DataMember(Name:="Preferred", EmitDefaultValue:=False)> _
        Protected m_Preferred As Boolean

        ''' <summary>
        ''' EnolTerritoryNum and NnolTerritoryNum are two unrelated Int32 members on different
        ''' columns. A territory number of 0 is dropped from the payload and read back as 0.
        ''' </summary>
        <DataField("enol_territory_num"), DataMember(Name:="EnolTerritoryNum", EmitDefaultValue:=False)> _
        Protected m_EnolTerritoryNum As Int32

        ''' <summary>
        ''' TierOverride, CalculatedTier and TierTypeId are three independent members. No code in
        ''' this class chooses between the calculated and the stored tier, and none updates one when
        ''' another changes.
        ''' </summary>
        <DataField("tier_override"), DataMember(Name:="TierOverride", EmitDefaultValue:=False)> _
        Protected m_TierOverride As Boolean

        <DataField("enol_employedbygarage"), DataMember(Name:="EnolEmployedByGarage", EmitDefaultValue:=False)> _
        Protected m_EnolEmployedByGarage As Boolean

        ''' <summary>
        ''' Years and months licensed in state are kept as two unrelated Int32 members:
        ''' YearsLicInState here and MonthsLicensedInState below. This class never converts between
        ''' them. A caller changing one has to update the other itself if the two are meant to
        ''' agree.
        ''' </summary>
        <DataField("yearslicinstate"), DataMember(Name:="YearsLicInState", EmitDefaultValue:=False)> _
        Protected m_YearsLicInState As Int32

        ''' <summary>
        ''' Declared Int32 rather than Boolean, unlike GoodStudent and IsCollegeGraduate, so the
        ''' setter accepts any Int32. 0 is the omitted default, so a stored 0 and a missing element
        ''' read back the same.
        ''' </summary>
        <DataField("college_student"), DataMember(Name:="CollegeStudent", EmitDefaultValue:=False)> _
        Protected m_CollegeStudent As Int32

        ''' <summary>
        ''' An Int32 whose 0 is omitted. EnolDays is a separate member on its own column, and
        ''' neither is set from the other here.
        ''' </summary>
        <DataField("nnol_days"), DataMember(Name:="NnolDays", EmitDefaultValue:=False)> _
        Protected m_NnolDays As Int32

        ''' <summary>
        ''' One of the twenty strings the three callbacks normalize. Trace for ClassCode holding "
        ''' ": OnSerializingMethod sets it to Nothing, so it is left out of the payload, and
        ''' OnSerializedMethod restores String.Empty. On the reading side, OnDeserializedMethod also
        ''' yields String.Empty, so whitespace-only content does not survive a round trip.
        ''' </summary>
        <DataField("class_code"), DataMember(Name:="ClassCode", EmitDefaultValue:=False)> _
        Protected m_ClassCode As String = String.Empty

        ''' <summary>
        ''' Follows the ClassCode trace. A value with text in it, such as "Oak ", is left untouched
        ''' because IsNullOrWhiteSpace is False for it, so its trailing space is kept through
        ''' serialization.
        ''' </summary>
        <DataField("school_city"), DataMember(Name:="SchoolCity", EmitDefaultValue:=False)> _
        Protected m_SchoolCity As String = String.Empty

        ''' <summary>
        ''' Same handling as SchoolCity. After any serialization pass, an empty SchoolName and one
        ''' that was never set both hold String.Empty and cannot be told apart.
        ''' </summary>
        <DataField("school_name"), DataMember(Name:="SchoolName", EmitDefaultValue:=False)> _
        Protected m_SchoolName As String = String.Empty

        ''' <summary>
        ''' Has no EmitDefaultValue:=False and is not in the cleanup lists, so it is always written
        ''' whatever it holds. Its initial value applies only to a Driver built with New. One read
        ''' from a payload without SchoolZip holds Nothing, and no callback replaces that.
        ''' </summary>
        <DataField("school_zip"), DataMember(Name:="SchoolZip")> _
        Protected m_SchoolZip As String = "00000-0000"

        ''' <summary>
        ''' Stored as free text, not as an IdValue or a number, so nothing in this class ties it to
        ''' a vehicle object. Whitespace-only values are blanked by the callbacks like the other
        ''' listed strings.
        ''' </summary>
        <DataField("school_whichvehicle"), DataMember(Name:="SchoolWhichVehicle", EmitDefaultValue:=False)> _
        Protected m_SchoolWhichVehicle As String = String.Empty

        ''' <summary>
        ''' An Int32 distance. 0 is omitted and read back as 0, and this class enforces no unit or
        ''' range on it.
        ''' </summary>
        <DataField("school_distance"), DataMember(Name:="SchoolDistance", EmitDefaultValue:=False)> _
        Protected m_SchoolDistance As Int32

        ''' <summary>
        ''' SchoolState is an Int32, while FilingState and MajorityDrivingState are Strings. Code
        ''' moving a state value between these members must convert between the representations
        ''' itself.
        ''' </summary>
        <DataField("school_state"), DataMember(Name:="SchoolState", EmitDefaultValue:=False)> _
        Protected m_SchoolState As Int32

        ''' <summary>
        ''' One of several surcharge type ids stored as plain Int32. Because 0 is the unwritten
        ''' default, a chosen id of 0 cannot be sent as distinct from not set.
        ''' </summary>
        <DataField("majorsurchargetype_id"), DataMember(Name:="MajorSurchargeTypeId", EmitDefaultValue:=False)> _
        Protected m_MajorSurchargeTypeId As Int32

        ''' <summary>
        ''' The level one and level two conviction type ids are separate members. This setter passes
        ''' only m_MajorConvictionLevelOneTypeId, so the level two value is left as it was.
        ''' </summary>
        <DataField("majorconvictionlevelonetype_id"), DataMember(Name:="MajorConvictionLevelOneTypeId", EmitDefaultValue:=False)> _
        Protected m_MajorConvictionLevelOneTypeId As Int32

        ''' <summary>
        ''' Same Int32 pattern. A reader receiving no element for it gets 0.
        ''' </summary>
        <DataField("majorconvictionleveltwotype_id"), DataMember(Name:="MajorConvictionLevelTwoTypeId", EmitDefaultValue:=False)> _
        Protected m_MajorConvictionLevelTwoTypeId As Int32

        ''' <summary>
        ''' DriveAlive and DriveAliveDiscApplied are separate Boolean columns. This class does not
        ''' set one from the other.
        ''' </summary>
        <DataField("drive_alive"), DataMember(Name:="DriveAlive", EmitDefaultValue:=False)> _
        Protected m_DriveAlive As Boolean

        ''' <summary>
        ''' This Boolean is a separate member from the Employment child object and from
        ''' EmploymentNum. Its setter passes only m_EmploymentInfo, and the Employment setter only
        ''' m_Employment, so neither property writes the other's member.
        ''' </summary>
        <DataField("employment_info"), DataMember(Name:="EmploymentInfo", EmitDefaultValue:=False)> _
        Protected m_EmploymentInfo As Boolean

        ''' <summary>
        ''' A Boolean on pip_named_herein. Only True is written to the payload.
        ''' </summary>
        <DataField("pip_named_herein"), DataMember(Name:="PipNamedHerein", EmitDefaultValue:=False)> _
        Protected m_PipNamedHerein As Boolean

        <DataField("enol_specificvehicle"), DataMember(Name:="EnolSpecificVehicle", EmitDefaultValue:=False)> _
        Protected m_EnolSpecificVehicle As Boolean

        <DataField("seniorlowmileage"), DataMember(Name:="SeniorLowMileage", EmitDefaultValue:=False)> _
        Protected m_SeniorLowMileage As Boolean

        ''' <summary>
        ''' The wire name AccidentsViolations, with an s after Accident, belongs to this Boolean.
        ''' The collection member just after the callbacks uses AccidentViolations. The two names
        ''' differ by one letter and carry unrelated values, so check which one is meant before
        ''' editing either.
        ''' </summary>
        <DataField("accidents_violations"), DataMember(Name:="AccidentsViolations", EmitDefaultValue:=False)> _
        Protected m_AccidentsViolations As Boolean

        <DataField("clue"), DataMember(Name:="Clue", EmitDefaultValue:=False)> _
        Protected m_Clue As Boolean

        <DataField("is_clue_report_required"), DataMember(Name:="IsClueRequired", EmitDefaultValue:=False)> _
        Protected m_IsClueRequired As Boolean

        ''' <summary>
        ''' The wire name IsAddRequired is far shorter than the column
        ''' is_additional_driver_discovery_required. Search for both spellings when tracing this
        ''' value through storage and payloads.
        ''' </summary>
        <DataField("is_additional_driver_discovery_required"), DataMember(Name:="IsAddRequired", EmitDefaultValue:=False)> _
        Protected m_IsAddRequired As Boolean

        ''' <summary>
        ''' Same naming gap as IsAddRequired: the column is is_additional_driver_discovery_received
        ''' and the wire name is IsAddReceived. The required flag and the received flag are stored
        ''' independently.
        ''' </summary>
        <DataField("is_additional_driver_discovery_received"), DataMember(Name:="IsAddReceived", EmitDefaultValue:=False)> _
        Protected m_IsAddReceived As Boolean

        ''' <summary>
        ''' NonDriver is a Boolean. The accompanying NonDriverRemark text is a separate string
        ''' member, and nothing here clears it when this flag goes back to False.
        ''' </summary>
        <DataField("non_driver"), DataMember(Name:="NonDriver", EmitDefaultValue:=False)> _
        Protected m_NonDriver As Boolean

        ''' <summary>
        ''' One of many exclusion-related members: ExcludedDriver, ExcludedDesignatedDriver,
        ''' DriverExcludeTypeId, DriverReasonExcludeTypeId, DriverExcludeReasonId, ReasonExclude,
        ''' ReasonExcluded, ReasonExcludedDescription and ExcludedVehicleNum. Each has its own
        ''' member and setter, and no setter in this class updates another.
        ''' </summary>
        <DataField("excluded_driver"), DataMember(Name:="ExcludedDriver", EmitDefaultValue:=False)> _
        Protected m_ExcludedDriver As Boolean

        ''' <summary>
        ''' A Boolean on school_vehicleatschool. It is independent of SchoolWhichVehicle, which
        ''' holds text.
        ''' </summary>
        <DataField("school_vehicleatschool"), DataMember(Name:="SchoolVehicleAtSchool", EmitDefaultValue:=False)> _
        Protected m_SchoolVehicleAtSchool As Boolean

        <DataField("female_discount"), DataMember(Name:="FemaleDiscount", EmitDefaultValue:=False)> _
        Protected m_FemaleDiscount As Boolean

        ''' <summary>
        ''' Listed in all three callback date lists, so an empty SeniorDriverDate is empty again
        ''' after a write, and after a read that left it in its nothing state.
        ''' </summary>
        <DataField("senior_driver_date"), DataMember(Name:="SeniorDriverDate", EmitDefaultValue:=False)> _
        Protected m_SeniorDriverDate As InsDateTime

        ''' <summary>
        ''' UnderwritingPoints, Points and MVRPoints are three separate counters: two Int32 and one
        ''' Int16. No code in this class keeps them in step.
        ''' </summary>
        <DataField("underwriting_points"), DataMember(Name:="UnderwritingPoints", EmitDefaultValue:=False)> _
        Protected m_UnderwritingPoints As Int32

        ''' <summary>
        ''' An Int32 whose 0 is omitted on write. See TierOverride for the related tier members.
        ''' </summary>
        <DataField("calculated_tier"), DataMember(Name:="CalculatedTier", EmitDefaultValue:=False)> _
        Protected m_CalculatedTier As Int32

        ''' <summary>
        ''' AccidentSurchargeTypeId is separate from MajorSurchargeTypeId and MinorSurchargeTypeId.
        ''' Each has its own column and setter.
        ''' </summary>
        <DataField("accidentsurchargetype_id"), DataMember(Name:="AccidentSurchargeTypeId", EmitDefaultValue:=False)> _
        Protected m_AccidentSurchargeTypeId As Int32

        <DataField("enol_medpay_exclude"), DataMember(Name:="EnolMedpayExclude", EmitDefaultValue:=False)> _
        Protected m_EnolMedpayExclude As Boolean

        <DataField("enol_namedinsured"), DataMember(Name:="EnolNamedInsured", EmitDefaultValue:=False)> _
        Protected m_EnolNamedInsured As Boolean

        ''' <summary>
        ''' DefDriverDate sits on the date column def_driver_date. The Boolean DefDriver on
        ''' def_driver is a separate member, and clearing it does not clear this date.
        ''' </summary>
        <DataField("def_driver_date"), DataMember(Name:="DefDriverDate", EmitDefaultValue:=False)> _
        Protected m_DefDriverDate As InsDateTime

        ''' <summary>
        ''' Note the similar names. AccPreventionCourse is an InsDateTime on acc_prevention_course,
        ''' AccPrevCourseDate is another InsDateTime on acc_prev_course_date, and AccPrevCourse is a
        ''' Boolean. Both dates are in the callback lists and are stored independently of each other
        ''' and of the flag.
        ''' </summary>
        <DataField("acc_prevention_course"), DataMember(Name:="AccPreventionCourse", EmitDefaultValue:=False)> _
        Protected m_AccPreventionCourse As InsDateTime

        ''' <summary>
        ''' An IdValue with no initializer. The CompanyDriverNum getter creates it on first read.
        ''' Until then it is Nothing and left out of the payload.
        ''' </summary>
        <DataField("companydriver_num"), DataMember(Name:="CompanyDriverNum", EmitDefaultValue:=False)> _
        Protected m_CompanyDriverNum As IdValue

        ''' <summary>
        ''' Read and written through DisplayNum, which implements IPDetObjWithDisplayNum.DisplayNum.
        ''' The member, the column and the wire name all say DriverDisplayNum, so the interface's
        ''' name appears nowhere in storage or payloads.
        ''' </summary>
        <DataField("driver_display_num"), DataMember(Name:="DriverDisplayNum", EmitDefaultValue:=False)> _
        Protected m_DriverDisplayNum As Int32

        ''' <summary>
        ''' NamedNonOwned is a Boolean separate from the ExtendedNonOwned flag and from the
        ''' DriverExtendedNonOwned child object.
        ''' </summary>
        <DataField("named_non_owned"), DataMember(Name:="NamedNonOwned", EmitDefaultValue:=False)> _
        Protected m_NamedNonOwned As Boolean

        ''' <summary>
        ''' Starts at -1 on a Driver built with New. It has no EmitDefaultValue:=False, so it is
        ''' always written and an explicit -1 or 0 survives a round trip. A payload that omits the
        ''' member yields 0, not -1, because initializers do not run on deserialization. Code
        ''' comparing against -1 must allow for 0 from such payloads.
        ''' </summary>
        <DataField("sr22type_id"), DataMember(Name:="Sr22TypeId")> _
        Protected m_Sr22TypeId As Int32 = -1

        ''' <summary>
        ''' An Int32 count of months, paired with YearsLicInState. Nothing in this class keeps the
        ''' months below twelve. For example, a caller could store 2 years and 3 months, or 0 years
        ''' and 27 months, and neither is converted.
        ''' </summary>
        <DataField("months_licensed_instate"), DataMember(Name:="MonthsLicensedInState", EmitDefaultValue:=False)> _
        Protected m_MonthsLicensedInState As Int32

        <DataField("disposition"), DataMember(Name:="Disposition", EmitDefaultValue:=False)> _
        Protected m_Disposition As Boolean

        <DataField("enol_regularuse"), DataMember(Name:="EnolRegularUse", EmitDefaultValue:=False)> _
        Protected m_EnolRegularUse As Boolean

        ''' <summary>
        ''' A stored flag, not a computed one. GoodStudentDiscApplied changes only through its
        ''' setter or a payload, and nothing in this class derives it from GoodStudent.
        ''' </summary>
        <DataField("good_student_disc_applied"), DataMember(Name:="GoodStudentDiscApplied", EmitDefaultValue:=False)> _
        Protected m_GoodStudentDiscApplied As Boolean

        ''' <summary>
        ''' The motorcycle and watercraft experienced-operator flags and the plain
        ''' ExprOperatorDiscount are three separate Booleans on three columns.
        ''' </summary>
        <DataField("expr_operator_discount_motorcycle"), DataMember(Name:="ExprOperatorDiscountMotorcycle", EmitDefaultValue:=False)> _
        Protected m_ExprOperatorDiscountMotorcycle As Boolean

        <DataField("enol_garageliability"), DataMember(Name:="EnolGarageLiability", EmitDefaultValue:=False)> _
        Protected m_EnolGarageLiability As Boolean

        <DataField("enol_days"), DataMember(Name:="EnolDays", EmitDefaultValue:=False)> _
        Protected m_EnolDays As Int32

        ''' <summary>
        ''' EnolUse is a Boolean. EnolVehicleUseTypeId is a separate Int32 that starts at -1 and is
        ''' always written.
        ''' </summary>
        <DataField("enol_use"), DataMember(Name:="EnolUse", EmitDefaultValue:=False)> _
        Protected m_EnolUse As Boolean

        <DataField("excluded_designated_driver"), DataMember(Name:="ExcludedDesignatedDriver", EmitDefaultValue:=False)> _
        Protected m_ExcludedDesignatedDriver As Boolean

        ''' <summary>
        ''' EnolMiles and EnolAnnualMiles are two separate Int32 columns, enol_miles and
        ''' enol_annualmiles. Neither is computed from the other here.
        ''' </summary>
        <DataField("enol_miles"), DataMember(Name:="EnolMiles", EmitDefaultValue:=False)> _
        Protected m_EnolMiles As Int32

        ''' <summary>
        ''' TitleOwner and IsRegisteredOwner are independent Booleans on different columns.
        ''' </summary>
        <DataField("titleowner"), DataMember(Name:="TitleOwner", EmitDefaultValue:=False)> _
        Protected m_TitleOwner As Boolean

        ''' <summary>
        ''' The Boolean companion of AccPrevCourseDate. Clearing this flag leaves the date as it is.
        ''' </summary>
        <DataField("acc_prev_course"), DataMember(Name:="AccPrevCourse", EmitDefaultValue:=False)> _
        Protected m_AccPrevCourse As Boolean

        <DataField("acc_prev_course_date"), DataMember(Name:="AccPrevCourseDate", EmitDefaultValue:=False)> _
        Protected m_AccPrevCourseDate As InsDateTime

        ''' <summary>
        ''' Declared Integer, which in Visual Basic is the same type as Int32. The mixed spellings
        ''' across these members make no difference to storage or payloads.
        ''' </summary>
        <DataField("driverreasonexcludetype_id"), DataMember(Name:="DriverReasonExcludeTypeId", EmitDefaultValue:=False)> _
        Protected m_DriverReasonExcludeTypeId As Integer

        ''' <summary>
        ''' Same pattern as Sr22TypeId. It starts at -1, is always written, and comes back as 0 when
        ''' the payload lacks it.
        ''' </summary>
        <DataField("enol_vehicleusetype_id"), DataMember(Name:="EnolVehicleUseTypeId")> _
        Protected m_EnolVehicleUseTypeId As Int32 = -1

        ''' <summary>
        ''' LicenseTypeId and LicenseStatusId are separate ids. LicenseStatusOverride is a third,
        ''' Boolean member.
        ''' </summary>
        <DataField("licensetype_id"), DataMember(Name:="LicenseTypeId", EmitDefaultValue:=False)> _
        Protected m_LicenseTypeId As Int32

        ''' <summary>
        ''' WorkLossExclusion is an Int32, while RejectWorkLoss is a Boolean. Both exist side by
        ''' side, and nothing here keeps them in step.
        ''' </summary>
        <DataField("worklossexclusion"), DataMember(Name:="WorkLossExclusion", EmitDefaultValue:=False)> _
        Protected m_WorkLossExclusion As Int32

        ''' <summary>
        ''' The Boolean Military and the Int32 MilitaryTypeId are independent. Setting a type id
        ''' does not set this flag.
        ''' </summary>
        <DataField("military"), DataMember(Name:="Military", EmitDefaultValue:=False)> _
        Protected m_Military As Boolean

        <DataField("companion_discount"), DataMember(Name:="CompanionDiscount", EmitDefaultValue:=False)> _
        Protected m_CompanionDiscount As Boolean

        ''' <summary>
        ''' AccidentFree is a Boolean, AccidentFreeId an Int32 and AccidentFreeDate an InsDateTime,
        ''' and LossFree further down is an Int32. All four are stored separately.
        ''' </summary>
        <DataField("accident_free"), DataMember(Name:="AccidentFree", EmitDefaultValue:=False)> _
        Protected m_AccidentFree As Boolean

        <DataField("student_has_car"), DataMember(Name:="StudentHasCar", EmitDefaultValue:=False)> _
        Protected m_StudentHasCar As Boolean

        <DataField("only_driver_discount"), DataMember(Name:="OnlyDriverDiscount", EmitDefaultValue:=False)> _
        Protected m_OnlyDriverDiscount As Boolean

        <DataField("multiple_occurrence_surcharge"), DataMember(Name:="MultipleOccurrenceSurcharge", EmitDefaultValue:=False)> _
        Protected m_MultipleOccurrenceSurcharge As Boolean

        <DataField("unverifiable_driving_record"), DataMember(Name:="UnverifiableDrivingRecord", EmitDefaultValue:=False)> _
        Protected m_UnverifiableDrivingRecord As Boolean

        <DataField("driverexcludetype_id"), DataMember(Name:="DriverExcludeTypeId", EmitDefaultValue:=False)> _
        Protected m_DriverExcludeTypeId As Integer

        ''' <summary>
        ''' The date that goes with the MotorcycleTrainingDisc Boolean. Each has its own column and
        ''' setter.
        ''' </summary>
        <DataField("motorcycle_training_disc_date"), DataMember(Name:="MotorcycleTrainingDiscDate", EmitDefaultValue:=False)> _
        Protected m_MotorcycleTrainingDiscDate As InsDateTime

        ''' <summary>
        ''' MotorMembershipDate is a date column. MotorClub is the separate Boolean on motorclub.
        ''' </summary>
        <DataField("motor_membership_date"), DataMember(Name:="MotorMembershipDate", EmitDefaultValue:=False)> _
        Protected m_MotorMembershipDate As InsDateTime

        <DataField("distant_student"), DataMember(Name:="DistantStudent", EmitDefaultValue:=False)> _
        Protected m_DistantStudent As Boolean

        <DataField("drive_alive_disc_applied"), DataMember(Name:="DriveAliveDiscApplied", EmitDefaultValue:=False)> _
        Protected m_DriveAliveDiscApplied As Boolean

        <DataField("incometype_id"), DataMember(Name:="IncomeTypeId", EmitDefaultValue:=False)> _
        Protected m_IncomeTypeId As Integer

        ''' <summary>
        ''' The column is excluded_vehicle while the wire name is ExcludedVehicleNum. The IdValue is
        ''' not created on read; see ExcludedVehicleNum.
        ''' </summary>
        <DataField("excluded_vehicle"), DataMember(Name:="ExcludedVehicleNum", EmitDefaultValue:=False)> _
        Protected m_ExcludedVehicleNum As IdValue

        ''' <summary>
        ''' Three similarly named members: ReasonExclude (String, reason_exclude), ReasonExcluded
        ''' (Boolean, reason_excluded) and ReasonExcludedDescription (String,
        ''' reason_excluded_description). Only the two strings are in the callback cleanup lists.
        ''' </summary>
        <DataField("reason_exclude"), DataMember(Name:="ReasonExclude", EmitDefaultValue:=False)> _
        Protected m_ReasonExclude As String = String.Empty

        ''' <summary>
        ''' The column ends in _dscr, while the wire name spells out Description. When
        ''' whitespace-only, the value is blanked by the callbacks like the other listed strings.
        ''' </summary>
        <DataField("choicepoint_driverlicensestatus_dscr"), DataMember(Name:="ChoicepointDriverLicenseStatusDescription", EmitDefaultValue:=False)> _
        Protected m_ChoicepointDriverLicenseStatusDescription As String = String.Empty

        ''' <summary>
        ''' Kept as a raw string. Nothing in this class parses or validates it as XML, and a
        ''' whitespace-only value is dropped on write like the other listed strings.
        ''' </summary>
        <DataField("extendedproperties_xml"), DataMember(Name:="ExtendedPropertiesXML", EmitDefaultValue:=False)> _
        Protected m_ExtendedPropertiesXML As String = String.Empty

        ''' <summary>
        ''' A text column, relation_dscr, distinct from RelationshipTypeId, the Int32 exposed
        ''' through IPDetObjWithRelationshipTypeId. Setting the id does not refresh this
        ''' description.
        ''' </summary>
        <DataField("relation_dscr"), DataMember(Name:="RelationDescription", EmitDefaultValue:=False)> _
        Protected m_RelationDescription As String = String.Empty

        <DataField("reason_excluded_description"), DataMember(Name:="ReasonExcludedDescription", EmitDefaultValue:=False)> _
        Protected m_ReasonExcludedDescription As String = String.Empty

        <DataField("enol_relative"), DataMember(Name:="EnolRelative", EmitDefaultValue:=False)> _
        Protected m_EnolRelative As Boolean

        ''' <summary>
        ''' DriverTraining is a Boolean. See DriverTrain for the date member with a similar name.
        ''' </summary>
        <DataField("driver_training"), DataMember(Name:="DriverTraining", EmitDefaultValue:=False)> _
        Protected m_DriverTraining As Boolean

        ''' <summary>
        ''' The wire names here mix cases: Mvr, IsMvrRequired and MvrDate, but DisclosedMVR and
        ''' MVRPoints. XML element names are matched case-sensitively, so each Name must be kept
        ''' exactly as written.
        ''' </summary>
        <DataField("mvr"), DataMember(Name:="Mvr", EmitDefaultValue:=False)> _
        Protected m_Mvr As Boolean

        <DataField("is_mvr_report_required"), DataMember(Name:="IsMvrRequired", EmitDefaultValue:=False)> _
        Protected m_IsMvrRequired As Boolean

        <DataField("mvr_date"), DataMember(Name:="MvrDate", EmitDefaultValue:=False)> _
        Protected m_MvrDate As InsDateTime

        <DataField("disclosed_mvr"), DataMember(Name:="DisclosedMVR", EmitDefaultValue:=False)> _
        Protected m_DisclosedMVR As Boolean

        <DataField("tiertype_id"), DataMember(Name:="TierTypeId", EmitDefaultValue:=False)> _
        Protected m_TierTypeId As Int32

        <DataField("enol_govtbusiness"), DataMember(Name:="EnolGovtBusiness", EmitDefaultValue:=False)> _
        Protected m_EnolGovtBusiness As Boolean

        <DataField("enol_hiredauto"), DataMember(Name:="EnolHiredAuto", EmitDefaultValue:=False)> _
        Protected m_EnolHiredAuto As Boolean

        ''' <summary>
        ''' ExtendedNonOwned is a Boolean column. DriverExtendedNonOwned is a child object with no
        ''' column. This class does not create, remove or change either when the other changes.
        ''' </summary>
        <DataField("extended_non_owned"), DataMember(Name:="ExtendedNonOwned", EmitDefaultValue:=False)> _
        Protected m_ExtendedNonOwned As Boolean

        <DataField("senior_discount"), DataMember(Name:="SeniorDiscount", EmitDefaultValue:=False)> _
        Protected m_SeniorDiscount As Boolean

        ''' <summary>
        ''' Listed in the callback date lists. Clearing GoodStudent does not clear this date.
        ''' </summary>
        <DataField("good_student_date"), DataMember(Name:="GoodStudentDate", EmitDefaultValue:=False)> _
        Protected m_GoodStudentDate As InsDateTime

        <DataField("enol_insuredorspouse"), DataMember(Name:="EnolInsuredOrSpouse", EmitDefaultValue:=False)> _
        Protected m_EnolInsuredOrSpouse As Boolean

        <DataField("expr_operator_discount_watercraft"), DataMember(Name:="ExprOperatorDiscountWatercraft", EmitDefaultValue:=False)> _
        Protected m_ExprOperatorDiscountWatercraft As Boolean

        <DataField("watercraft_passing_grade"), DataMember(Name:="WatercraftPassingGrade", EmitDefaultValue:=False)> _
        Protected m_WatercraftPassingGrade As Boolean

        <DataField("licensestatus_id"), DataMember(Name:="LicenseStatusId", EmitDefaultValue:=False)> _
        Protected m_LicenseStatusId As Int32

        ''' <summary>
        ''' The column is is_license_status_overridden and the wire name is LicenseStatusOverride.
        ''' The flag is stored independently of LicenseStatusId.
        ''' </summary>
        <DataField("is_license_status_overridden"), DataMember(Name:="LicenseStatusOverride", EmitDefaultValue:=False)> _
        Protected m_LicenseStatusOverride As Boolean

        <DataField("nnol_territory_num"), DataMember(Name:="NnolTerritoryNum", EmitDefaultValue:=False)> _
        Protected m_NnolTerritoryNum As Int32

        ''' <summary>
        ''' A String, not a number, and unrelated to the CreditScore child object. Whitespace-only
        ''' values are cleared by the callbacks, while text such as "5" is kept as text.
        ''' </summary>
        <DataField("creditsurcharge"), DataMember(Name:="CreditSurcharge", EmitDefaultValue:=False)> _
        Protected m_CreditSurcharge As String = String.Empty

        <DataField("watercraft_safety_course_date"), DataMember(Name:="WatercraftSafetyCourseDate", EmitDefaultValue:=False)> _
        Protected m_WatercraftSafetyCourseDate As InsDateTime

        <DataField("federal_employee"), DataMember(Name:="FederalEmployee", EmitDefaultValue:=False)> _
        Protected m_FederalEmployee As Boolean

        <DataField("first_permit"), DataMember(Name:="FirstPermit", EmitDefaultValue:=False)> _
        Protected m_FirstPermit As Boolean

        <DataField("minorsurchargetype_id"), DataMember(Name:="MinorSurchargeTypeId", EmitDefaultValue:=False)> _
        Protected m_MinorSurchargeTypeId As Int32

        ''' <summary>
        ''' An Int32 on the drivertype column. 0 is omitted on write and read back as 0.
        ''' </summary>
        <DataField("drivertype"), DataMember(Name:="DriverType", EmitDefaultValue:=False)> _
        Protected m_DriverType As Int32

        <DataField("motorcycle_training_disc"), DataMember(Name:="MotorcycleTrainingDisc", EmitDefaultValue:=False)> _
        Protected m_MotorcycleTrainingDisc As Boolean

        <DataField("enol_drivername"), DataMember(Name:="EnolDriverName", EmitDefaultValue:=False)> _
        Protected m_EnolDriverName As String = String.Empty

        <DataField("eff_date"), DataMember(Name:="EffDate", EmitDefaultValue:=False)> _
        Protected m_EffDate As InsDateTime

        ''' <summary>
        ''' An Integer count. 0 is omitted on write, so a count of zero and an absent element look
        ''' the same to a reader.
        ''' </summary>
        <DataField("months_revoked"), DataMember(Name:="MonthsRevoked", EmitDefaultValue:=False)> _
        Protected m_MonthsRevoked As Integer

        ''' <summary>
        ''' Unlike EnolVehicleUseTypeId, this member has no -1 initializer and does have
        ''' EmitDefaultValue:=False. A new Driver therefore holds 0 here, and that 0 is not written.
        ''' </summary>
        <DataField("nnol_vehicleusetype_id"), DataMember(Name:="NnolVehicleUseTypeId", EmitDefaultValue:=False)> _
        Protected m_NnolVehicleUseTypeId As Integer

        <DataField("married_driver"), DataMember(Name:="MarriedDriver", EmitDefaultValue:=False)> _
        Protected m_MarriedDriver As Boolean

        ''' <summary>
        ''' A Boolean, distinct from the string ReasonExclude. See there for the three similarly
        ''' named members.
        ''' </summary>
        <DataField("reason_excluded"), DataMember(Name:="ReasonExcluded", EmitDefaultValue:=False)> _
        Protected m_ReasonExcluded As Boolean

        <DataField("reject_work_loss"), DataMember(Name:="RejectWorkLoss", EmitDefaultValue:=False)> _
        Protected m_RejectWorkLoss As Boolean

        ''' <summary>
        ''' The Boolean MedImp and the string MedImpDescription are separate members. Clearing the
        ''' flag leaves the description as it is.
        ''' </summary>
        <DataField("med_imp"), DataMember(Name:="MedImp", EmitDefaultValue:=False)> _
        Protected m_MedImp As Boolean

        <DataField("motorcycle_years_experience"), DataMember(Name:="MotorcycleYearsExperience", EmitDefaultValue:=False)> _
        Protected m_MotorcycleYearsExperience As Integer

        ''' <summary>
        ''' Has no DataField, unlike the members around it, so it names no Driver column and is
        ''' carried only as a data member.
        ''' </summary>
        <DataMember(Name:="EmploymentNum", EmitDefaultValue:=False)> _
        Protected m_EmploymentNum As Integer

        ''' <summary>
        ''' UndeclaredOperator and UndeclaredOperatorOverride have Overridable properties, so a
        ''' derived class can change how they are read or written. The fields stay Protected and
        ''' remain reachable from such a class.
        ''' </summary>
        <DataField("undeclared_operator"), DataMember(Name:="UndeclaredOperator", EmitDefaultValue:=False)> _
        Protected m_UndeclaredOperator As Boolean

        <DataField("undeclared_operator_override"), DataMember(Name:="UndeclaredOperatorOverride", EmitDefaultValue:=False)> _
        Protected m_UndeclaredOperatorOverride As Boolean

        <DataField("med_imp_description"), DataMember(Name:="MedImpDescription", EmitDefaultValue:=False)> _
        Protected m_MedImpDescription As String = String.Empty

        ''' <summary>
        ''' DriverOccId (driverocc_id) and OccupationTypeId (driveroccupationtype_id) are two
        ''' separate Int32 members, and neither is set from the other here.
        ''' </summary>
        <DataField("driverocc_id"), DataMember(Name:="DriverOccId", EmitDefaultValue:=False)> _
        Protected m_DriverOccId As Integer

        ''' <summary>
        ''' Also has no DataField, but it is part of the blank-string cleanup in all three
        ''' serialization callbacks.
        ''' </summary>
        <DataMember(Name:="MajorityDrivingState", EmitDefaultValue:=False)> _
        Protected m_MajorityDrivingState As String = String.Empty

        <DataField("driver_improve_disc"), DataMember(Name:="DriverImproveDisc", EmitDefaultValue:=False)> _
        Protected m_DriverImproveDisc As Boolean

        ''' <summary>
        ''' Exposed through IPDetObjWithRelationshipTypeId.RelationshipTypeId. An id of 0 is not
        ''' written.
        ''' </summary>
        <DataField("relationshiptype_id"), DataMember(Name:="RelationshipTypeId", EmitDefaultValue:=False)> _
        Protected m_RelationshipTypeId As Int32

        ''' <summary>
        ''' A Decimal fee whose unwritten default is 0D, so a fee of zero and an absent element read
        ''' back the same.
        ''' </summary>
        <DataField("sr22_filing_fee"), DataMember(Name:="Sr22FilingFee", EmitDefaultValue:=False)> _
        Protected m_Sr22FilingFee As Decimal

        ''' <summary>
        ''' ExternalId and ExternalUnitId are different members, on external_id and
        ''' external_unit_identifier. Both are blanked by the callbacks, but only ExternalId starts
        ''' as String.Empty on a new Driver.
        ''' </summary>
        <DataField("external_id"), DataMember(Name:="ExternalId", EmitDefaultValue:=False)> _
        Protected m_ExternalId As String = String.Empty

        <DataField("warp_id"), DataMember(Name:="WarpId", EmitDefaultValue:=False)> _
        Protected m_WarpId As String = String.Empty

        ''' <summary>
        ''' LossFree is an Int32, while AccidentFree is a Boolean. They are separate columns with no
        ''' link in this class.
        ''' </summary>
        <DataField("loss_free"), DataMember(Name:="LossFree", EmitDefaultValue:=False)> _
        Protected m_LossFree As Int32

        <DataField("non_driver_remark"), DataMember(Name:="NonDriverRemark", EmitDefaultValue:=False)> _
        Protected m_NonDriverRemark As String = String.Empty

        <DataField("unverifiable_surcharge"), DataMember(Name:="UnverifiableSurcharge", EmitDefaultValue:=False)> _
        Protected m_UnverifiableSurcharge As Boolean

        <DataField("expr_operator_discount"), DataMember(Name:="ExprOperatorDiscount", EmitDefaultValue:=False)> _
        Protected m_ExprOperatorDiscount As Boolean

        <DataField("disclosed_clue"), DataMember(Name:="DisclosedCLUE", EmitDefaultValue:=False)> _
        Protected m_DisclosedCLUE As Boolean

        ''' <summary>
        ''' Points has an Overridable property. MVRPoints is narrower, an Int16, so check the range
        ''' before copying this value there.
        ''' </summary>
        <DataField("points"), DataMember(Name:="Points", EmitDefaultValue:=False)> _
        Protected m_Points As Int32

        <DataField("driverexcludereason_id"), DataMember(Name:="DriverExcludeReasonId", EmitDefaultValue:=False)> _
        Protected m_DriverExcludeReasonId As Int32

        ''' <summary>
        ''' NnolMiles and EnolMiles are separate Int32 members. 0 is omitted for each.
        ''' </summary>
        <DataField("nnol_miles"), DataMember(Name:="NnolMiles", EmitDefaultValue:=False)> _
        Protected m_NnolMiles As Int32

        <DataField("motorclub"), DataMember(Name:="MotorClub", EmitDefaultValue:=False)> _
        Protected m_MotorClub As Boolean

        ''' <summary>
        ''' The Boolean here and the FilingInfo object travel under different wire names, FilingInfo
        ''' and FilingInformation. Each property passes only its own member to SetFieldValue.
        ''' </summary>
        <DataField("filing_info"), DataMember(Name:="FilingInfo", EmitDefaultValue:=False)> _
        Protected m_FilingInfo As Boolean

        ''' <summary>
        ''' Initialized here for objects built with New. Deserialization skips this initializer,
        ''' which is why UnitNum still checks for Nothing.
        ''' </summary>
        <DataField("driver_num"), DataMember(Name:="DriverNum", EmitDefaultValue:=False)> _
        Protected m_DriverNum As IdValue = New IdValue

        ''' <summary>
        ''' No initializer, so this string is Nothing on a new Driver until it is set or one of the
        ''' serialization callbacks replaces it with String.Empty.
        ''' </summary>
        <DataField("external_unit_identifier"), DataMember(Name:="ExternalUnitId", EmitDefaultValue:=False)> _
        Protected m_ExternalUnitId As String

        ''' <summary>
        ''' Num, on column num, is an Int32 separate from DriverNum, an IdValue on driver_num, and
        ''' from DriverDisplayNum. Changing one does not change the others.
        ''' </summary>
        <DataField("num"), DataMember(Name:="Num", EmitDefaultValue:=False)> _
        Protected m_Num As Int32

        ''' <summary>
        ''' Sr22FilingInfo, Sr22TypeId and Sr22FilingFee spell Sr22 in their wire names, while
        ''' AgencyIssuedSR22 uses SR22. Element names are case-sensitive, so keep each as written.
        ''' </summary>
        <DataField("sr22_filing_info"), DataMember(Name:="Sr22FilingInfo", EmitDefaultValue:=False)> _
        Protected m_Sr22FilingInfo As Boolean

        <DataField("agency_issued_sr22"), DataMember(Name:="AgencyIssuedSR22", EmitDefaultValue:=False)> _
        Protected m_AgencyIssuedSR22 As Boolean

        ''' <summary>
        ''' FilingState is text. See SchoolState for the numeric state member. Whitespace-only
        ''' values are cleared by the callbacks.
        ''' </summary>
        <DataField("filing_state"), DataMember(Name:="FilingState", EmitDefaultValue:=False)> _
        Protected m_FilingState As String = String.Empty

        <DataField("bureau_case_number"), DataMember(Name:="BureauCaseNumber", EmitDefaultValue:=False)> _
        Protected m_BureauCaseNumber As String = String.Empty

        ''' <summary>
        ''' The column fr_exp_date and the wire name FilingExpirationDate differ. Search for both
        ''' when tracing this value.
        ''' </summary>
        <DataField("fr_exp_date"), DataMember(Name:="FilingExpirationDate", EmitDefaultValue:=False)> _
        Protected m_FilingExpirationDate As InsDateTime

        ''' <summary>
        ''' AccidentDate is a single InsDateTime on the driver, separate from the AccidentViolations
        ''' collection.
        ''' </summary>
        <DataField("accident_date"), DataMember(Name:="AccidentDate", EmitDefaultValue:=False)> _
        Protected m_AccidentDate As InsDateTime

        ''' <summary>
        ''' AlcoholDrugsDate and AlcoholDrugsDisc are stored independently. Clearing the flag keeps
        ''' the date.
        ''' </summary>
        <DataField("alcohol_drugs_date"), DataMember(Name:="AlcoholDrugsDate", EmitDefaultValue:=False)> _
        Protected m_AlcoholDrugsDate As InsDateTime

        <DataField("alcohol_drugs_disc"), DataMember(Name:="AlcoholDrugsDisc", EmitDefaultValue:=False)> _
        Protected m_AlcoholDrugsDisc As Boolean

        <DataField("away_with_car"), DataMember(Name:="AwayWithCar", EmitDefaultValue:=False)> _
        Protected m_AwayWithCar As Boolean

        ''' <summary>
        ''' The column is away_wo_car and the wire name is AwayWithOutCar. AwayWithCar and
        ''' AwayWithOutCar are two independent Booleans, and nothing in this class stops both from
        ''' being True.
        ''' </summary>
        <DataField("away_wo_car"), DataMember(Name:="AwayWithOutCar", EmitDefaultValue:=False)> _
        Protected m_AwayWithOutCar As Boolean

        <DataField("def_driver"), DataMember(Name:="DefDriver", EmitDefaultValue:=False)> _
        Protected m_DefDriver As Boolean

        <DataField("gooddriver"), DataMember(Name:="GoodDriver", EmitDefaultValue:=False)> _
        Protected m_GoodDriver As Boolean

        <DataField("youthful_operator"), DataMember(Name:="YouthfulOperator", EmitDefaultValue:=False)> _
        Protected m_YouthfulOperator As Boolean

        ''' <summary>
        ''' A Decimal whose 0D is omitted. It is stored as given, and this class does not compute it
        ''' from YouthfulOperator.
        ''' </summary>
        <DataField("youthful_operator_premium"), DataMember(Name:="YouthfulOperatorPremium", EmitDefaultValue:=False)> _
        Protected m_YouthfulOperatorPremium As Decimal

        ''' <summary>
        ''' Has no DataField and so names no Driver column.
        ''' </summary>
        <DataMember(Name:="LiabilityTypeId", EmitDefaultValue:=False)> _
        Protected m_LiabilityTypeId As Int32

        <DataField("enol_annualmiles"), DataMember(Name:="EnolAnnualMiles", EmitDefaultValue:=False)> _
        Protected m_EnolAnnualMiles As Int32

        ''' <summary>
        ''' RecoupmentFee is a Boolean flag on recoupmentfee, not an amount.
        ''' </summary>
        <DataField("recoupmentfee"), DataMember(Name:="RecoupmentFee", EmitDefaultValue:=False)> _
        Protected m_RecoupmentFee As Boolean

        <DataField("youthfulpledge"), DataMember(Name:="YouthfulPledge", EmitDefaultValue:=False)> _
        Protected m_YouthfulPledge As Boolean

        <DataField("is_college_graduate"), DataMember(Name:="IsCollegeGraduate", EmitDefaultValue:=False)> _
        Protected m_IsCollegeGraduate As Boolean

        <DataField("militarytype_id"), DataMember(Name:="MilitaryTypeId", EmitDefaultValue:=False)> _
        Protected m_MilitaryTypeId As Int32

        <DataField("coordinationofbenefitstype_id"), DataMember(Name:="CoordinationOfBenefitsTypeId", EmitDefaultValue:=False)> _
        Protected m_CoordinationOfBenefitsTypeId As Int32

        <DataField("numberinhouseholdtype_id"), DataMember(Name:="NumberInHouseholdTypeId", EmitDefaultValue:=False)> _
        Protected m_NumberInHouseholdTypeId As Int32

        <DataField("deductibletype_id"), DataMember(Name:="DeductibleTypeId", EmitDefaultValue:=False)> _
        Protected m_DeductibleTypeId As Int32

        ''' <summary>
        ''' A Boolean companion of the ClassCode string. Nothing here prevents ClassCode from
        ''' changing while this flag is True.
        ''' </summary>
        <DataField("classcode_override"), DataMember(Name:="ClassCodeOverride", EmitDefaultValue:=False)> _
        Protected m_ClassCodeOverride As Boolean

        ''' <summary>
        ''' Has no DataField. Its type is in the KnownType list on the class. The
        ''' DataContractSerializer needs that list to accept such types where the declared member
        ''' type does not name them, so removing an entry breaks payloads that carry one.
        ''' </summary>
        <DataMember(Name:="DriverExtendedNonOwned", EmitDefaultValue:=False)> _
        Protected m_DriverExtendedNonOwned As DriverExtendedNonOwned

        ''' <summary>
        ''' YearsLicensedInUS is an Int32, while MonthsLicensedInUS is a Byte. The totals live in
        ''' MonthsLicensedTotal and YearsLicensedTotal, and none of these is computed from the
        ''' others here.
        ''' </summary>
        <DataField("years_licensed_in_us"), DataMember(Name:="YearsLicensedInUS", EmitDefaultValue:=False)> _
        Protected m_YearsLicensedInUS As Int32

        <DataField("months_licensed_international"), DataMember(Name:="MonthsLicensedInternational", EmitDefaultValue:=False)> _
        Protected m_MonthsLicensedInternational As Int32

        ''' <summary>
        ''' The international years and months are two separate Int32 members. 0 is omitted for
        ''' each.
        ''' </summary>
        <DataField("years_licensed_international"), DataMember(Name:="YearsLicensedInternational", EmitDefaultValue:=False)> _
        Protected m_YearsLicensedInternational As Int32

        <DataField("driver_training_override"), DataMember(Name:="DriverTrainingOverride", EmitDefaultValue:=False)> _
        Protected m_DriverTrainingOverride As Boolean

        <DataField("driveroccupationtype_id"), DataMember(Name:="OccupationTypeId", EmitDefaultValue:=False)> _
        Protected m_OccupationTypeId As Int32

        <DataField("is_named_individual"), DataMember(Name:="IsNamedIndividual", EmitDefaultValue:=False)> _
        Protected m_IsNamedIndividual As Boolean

        <DataField("saq_imported"), DataMember(Name:="SaqImported", EmitDefaultValue:=False)> _
        Protected m_SaqImported As Boolean

        ''' <summary>
        ''' The column is added_policyimage_num and the wire name is AddedImageNum. It is exposed
        ''' through IPDetObjWithAddedDeletedImageNum, and 0 is omitted.
        ''' </summary>
        <DataField("added_policyimage_num"), DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)> _
        Protected m_AddedImageNum As Int32

        ''' <summary>
        ''' Same pattern as AddedImageNum, on deleted_policyimage_num, exposed as
        ''' IPDetObjWithAddedDeletedImageNum.DeletedImageNum.
        ''' </summary>
        <DataField("deleted_policyimage_num"), DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)> _
        Protected m_DeletedImageNum As Int32

        <DataField("has_foreign_license"), DataMember(Name:="HasForeignLicense", EmitDefaultValue:=False)> _
        Protected m_HasForeignLicense As Boolean

        <DataField("has_inactive_license"), DataMember(Name:="HasInactiveLicense", EmitDefaultValue:=False)> _
        Protected m_HasInactiveLicense As Boolean

        <DataField("disable_agent_deletion"), DataMember(Name:="DisableAgentDeletion", EmitDefaultValue:=False)> _
        Protected m_DisableAgentDeletion As Boolean

        <DataField("saqimporteddriver_num"), DataMember(Name:="SaqImportedDriverNum", EmitDefaultValue:=False)> _
        Protected m_SaqImportedDriverNum As Int32

        <DataField("rcposimporteddriver_id"), DataMember(Name:="RCPOSImportedDriverId", EmitDefaultValue:=False)> _
        Protected m_RCPOSImportedDriverId As Int32

        <DataField("choicepointtransmission_num"), DataMember(Name:="ChoicePointTransmissionNum", EmitDefaultValue:=False)> _
        Protected m_ChoicePointTransmissionNum As Int32

        ''' <summary>
        ''' Int16 holds -32768 to 32767, while Points is Int32. Moving a larger value in, for
        ''' example with CShort, throws OverflowException unless integer overflow checks are off.
        ''' </summary>
        <DataField("mvr_points"), DataMember(Name:="MVRPoints", EmitDefaultValue:=False)> _
        Protected m_MVRPoints As Int16

        <DataField("is_exceptional_driver"), DataMember(Name:="IsExceptionalDriver", EmitDefaultValue:=False)> _
        Protected m_IsExceptionalDriver As Boolean

        ''' <summary>
        ''' Byte holds 0 to 255. Narrowing a larger Integer into it, for example CByte(300), throws
        ''' OverflowException unless integer overflow checks are off for the project. The other
        ''' month counts here are Integer, so copying one into this member needs a range check.
        ''' </summary>
        <DataField("months_licensed_in_us"), DataMember(Name:="MonthsLicensedInUS", EmitDefaultValue:=False)> _
        Protected m_MonthsLicensedInUS As Byte

        ''' <summary>
        ''' PriorLicensedStateId is an Int32, while PriorLicensedNumber is a String that the
        ''' callbacks leave alone.
        ''' </summary>
        <DataField("prior_licensed_state_id"), DataMember(Name:="PriorLicensedStateId", EmitDefaultValue:=False)> _
        Protected m_PriorLicensedStateId As Int32

        ''' <summary>
        ''' No initializer and not part of the cleanup callbacks. A new or deserialized Driver may
        ''' hold Nothing here, and an empty string is written to the payload rather than left out.
        ''' </summary>
        <DataField("prior_licensed_number"), DataMember(Name:="PriorLicensedNumber", EmitDefaultValue:=False)> _
        Protected m_PriorLicensedNumber As String

        <DataField("is_registered_owner"), DataMember(Name:="IsRegisteredOwner", EmitDefaultValue:=False)> _
        Protected m_IsRegisteredOwner As Boolean

        ''' <summary>
        ''' MonthsLicensedTotal and YearsLicensedTotal are set through SetFieldValue2 with a final
        ''' True. See the MonthsLicensedTotal property.
        ''' </summary>
        <DataField("months_licensed_total"), DataMember(Name:="MonthsLicensedTotal", EmitDefaultValue:=False)> _
        Protected m_MonthsLicensedTotal As Integer

        <DataField("years_licensed_total"), DataMember(Name:="YearsLicensedTotal", EmitDefaultValue:=False)> _
        Protected m_YearsLicensedTotal As Integer

        <DataField("years_months_lic_updated_date"), DataMember(Name:="YearsMonthsLicUpdatedDate", EmitDefaultValue:=False)> _
        Protected m_YearsMonthsLicUpdatedDate As InsDateTime

        ''' <summary>
        ''' IsImportedDriver is a Boolean separate from the various imported-driver id members.
        ''' Setting an id does not set this flag.
        ''' </summary>
        <DataField("is_imported_driver"), DataMember(Name:="IsImportedDriver", EmitDefaultValue:=False)> _
        Protected m_IsImportedDriver As Boolean

        <DataField("transuniontransmissionrvpimporteddriver_id"), DataMember(Name:="TransUnionTransmissionRVPImportedDriverId", EmitDefaultValue:=False)> _
        Protected m_TransUnionTransmissionRVPImportedDriverId As Int32

        <DataField("autodiscoverytransmissionimporteddriver_id"), DataMember(Name:="AutoDiscoveryTransmissionImportedDriverId", EmitDefaultValue:=False)> _
        Protected m_AutoDiscoveryTransmissionImportedDriverId As Int32

        ''' <summary>
        ''' Guid.Empty is the default and is not written. A reader that omits the member gets
        ''' Guid.Empty back.
        ''' </summary>
        <DataField("Package_Sync_Identifier"), DataMember(Name:="PackageSyncIdentifier", EmitDefaultValue:=False)> _
        Protected m_PackageSyncIdentifier As Guid

        <DataField("coverage_inforce_indicator"), DataMember(Name:="CoverageInForceIndicator", EmitDefaultValue:=False)> _
        Protected m_CoverageInForceIndicator As Boolean

        ''' <summary>
        ''' A plain Date, not InsDateTime, so it is outside the date cleanup in the serialization
        ''' callbacks. Nothing for a Date is Date.MinValue, which counts as the default and is not
        ''' written.
        ''' </summary>
        <DataField("coverage_inforce_indicator_date"), DataMember(Name:="CoverageInForceIndicatorDate", EmitDefaultValue:=False)> _
        Protected m_CoverageInForceIndicatorDate As Date

        <DataField("has_possible_lapse"), DataMember(Name:="HasPossibleLapse", EmitDefaultValue:=False)> _
        Protected m_HasPossibleLapse As Boolean

        ''' <summary>
        ''' FilingInfo here is the class type. The Boolean property FilingInfo() and its member
        ''' m_FilingInfo, wire name FilingInfo, are a separate value. This object travels under the
        ''' name FilingInformation.
        ''' </summary>
        <DataMember(Name:="FilingInformation", EmitDefaultValue:=False)> _
        Protected m_FilingInformation As FilingInfo

        ''' <summary>
        ''' Has no DataField. The CreditScore property carries a LinkTable attribute naming
        ''' DriverCreditScoreLink. The getter creates an object when this is Nothing, so after any
        ''' read the member holds an object and is written on the next serialization.
        ''' </summary>
        <DataMember(Name:="CreditScore", EmitDefaultValue:=False)> _
        Protected m_CreditScore As ThirdParty.CreditScore

        ''' <summary>
        ''' The TieringInformation getter does not create an object. The member stays Nothing, and
        ''' is left out of the payload, until it is set or read from a payload.
        ''' </summary>
        <DataMember(Name:="TieringInformation", EmitDefaultValue:=False)> _
        Protected m_TieringInformation As TieringInformation

        ''' <summary>
        ''' Backs Employment, which implements IEmployment.Employment. It is not created on read, so
        ''' it can be Nothing.
        ''' </summary>
        <DataMember(Name:="Employment", EmitDefaultValue:=False)> _
        Protected m_Employment As Employment

        ''' <summary>
        ''' Created on first read of ThirdPartyData, like CreditScore. From then on it is written on
        ''' every serialization.
        ''' </summary>
        <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)> _
        Protected m_ThirdPartyData As ThirdParty.ThirdPartyData

#End Region

        ''' <summary>
        ''' Runs just before the DataContractSerializer writes this object. Blank strings are set to
        ''' Nothing here so that EmitDefaultValue:=False leaves them out of the payload. An empty
        ''' string is not a default value for that rule, so it would otherwise be written. The
        ''' object is changed in place, and these fields really hold Nothing until
        ''' OnSerializedMethod restores them. Code reading the same instance on another thread while
        ''' it is being written sees Nothing, not String.Empty. SchoolZip and PriorLicensedNumber
        ''' are not in this list. SchoolZip is always written. PriorLicensedNumber is left out only
        ''' when it is Nothing, and an empty value is still written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace, not IsNullOrEmpty, so a value made only of spaces counts as
            ' blank too. It is dropped from the payload, and OnSerializedMethod then puts
            ' String.Empty back. Serializing therefore also wipes whitespace-only content from the
            ' live object: "   " becomes "".
            If String.IsNullOrWhiteSpace(Me.m_LinkNumber) Then Me.m_LinkNumber = Nothing

            If String.IsNullOrWhiteSpace(Me.m_ClassCode) Then Me.m_ClassCode = Nothing

            If String.IsNullOrWhiteSpace(Me.m_SchoolCity) Then Me.m_SchoolCity = Nothing

            If String.IsNullOrWhiteSpace(Me.m_SchoolName) Then Me.m_SchoolName = Nothing

            If String.IsNullOrWhiteSpace(Me.m_SchoolWhichVehicle) Then Me.m_SchoolWhichVehicle = Nothing

            If String.IsNullOrWhiteSpace(Me.m_ReasonExclude) Then Me.m_ReasonExclude = Nothing

            If String.IsNullOrWhiteSpace(Me.m_ChoicepointDriverLicenseStatusDescription) Then Me.m_ChoicepointDriverLicenseStatusDescription = Nothing

            If String.IsNullOrWhiteSpace(Me.m_ExtendedPropertiesXML) Then Me.m_ExtendedPropertiesXML = Nothing

            If String.IsNullOrWhiteSpace(Me.m_RelationDescription) Then Me.m_RelationDescription = Nothing

            If String.IsNullOrWhiteSpace(Me.m_ReasonExcludedDescription) Then Me.m_ReasonExcludedDescription = Nothing

            If String.IsNullOrWhiteSpace(Me.m_CreditSurcharge) Then Me.m_CreditSurcharge = Nothing

            If String.IsNullOrWhiteSpace(Me.m_EnolDriverName) Then Me.m_EnolDriverName = Nothing

            If String.IsNullOrWhiteSpace(Me.m_MedImpDescription) Then Me.m_MedImpDescription = Nothing

            If String.IsNullOrWhiteSpace(Me.m_MajorityDrivingState) Then Me.m_MajorityDrivingState = Nothing

            If String.IsNullOrWhiteSpace(Me.m_ExternalId) Then Me.m_ExternalId = Nothing

            If String.IsNullOrWhiteSpace(Me.m_WarpId) Then Me.m_WarpId = Nothing

            If String.IsNullOrWhiteSpace(Me.m_NonDriverRemark) Then Me.m_NonDriverRemark = Nothing

            ' m_ExternalUnitId has no initializer, so unlike most strings here it may already be
            ' Nothing. The check handles that the same way.
            If String.IsNullOrWhiteSpace(Me.m_ExternalUnitId) Then Me.m_ExternalUnitId = Nothing

            If String.IsNullOrWhiteSpace(Me.m_FilingState) Then Me.m_FilingState = Nothing

            If String.IsNullOrWhiteSpace(Me.m_BureauCaseNumber) Then Me.m_BureauCaseNumber = Nothing

            ' The InsDateTime members get the matching treatment through their own IsEmpty and
            ' SetToNothing, so an empty date is in its nothing state while the object is written.
            ' Every date listed here must also appear, as IsNothing and SetToEmpty, in both
            ' restore callbacks below. Otherwise it keeps that state after the call.
            If Me.m_AccidentFreeDate.IsEmpty() Then Me.m_AccidentFreeDate.SetToNothing()

            If Me.m_DriverTrain.IsEmpty() Then Me.m_DriverTrain.SetToNothing()

            If Me.m_SeniorDriverDate.IsEmpty() Then Me.m_SeniorDriverDate.SetToNothing()

            If Me.m_DefDriverDate.IsEmpty() Then Me.m_DefDriverDate.SetToNothing()

            If Me.m_AccPreventionCourse.IsEmpty() Then Me.m_AccPreventionCourse.SetToNothing()

            If Me.m_AccPrevCourseDate.IsEmpty() Then Me.m_AccPrevCourseDate.SetToNothing()

            If Me.m_MotorcycleTrainingDiscDate.IsEmpty() Then Me.m_MotorcycleTrainingDiscDate.SetToNothing()

            If Me.m_MotorMembershipDate.IsEmpty() Then Me.m_MotorMembershipDate.SetToNothing()

            If Me.m_MvrDate.IsEmpty() Then Me.m_MvrDate.SetToNothing()

            If Me.m_GoodStudentDate.IsEmpty() Then Me.m_GoodStudentDate.SetToNothing()

            If Me.m_WatercraftSafetyCourseDate.IsEmpty() Then Me.m_WatercraftSafetyCourseDate.SetToNothing()

            If Me.m_EffDate.IsEmpty() Then Me.m_EffDate.SetToNothing()

            If Me.m_FilingExpirationDate.IsEmpty() Then Me.m_FilingExpirationDate.SetToNothing()

            If Me.m_AccidentDate.IsEmpty() Then Me.m_AccidentDate.SetToNothing()

            If Me.m_AlcoholDrugsDate.IsEmpty() Then Me.m_AlcoholDrugsDate.SetToNothing()

            If Me.m_YearsMonthsLicUpdatedDate.IsEmpty() Then Me.m_YearsMonthsLicUpdatedDate.SetToNothing()

        End Sub

        ''' <summary>
        ''' Runs after the write and undoes OnSerializingMethod, so the in-memory object is back on
        ''' the String.Empty convention the properties rely on. This string list must match the one
        ''' in OnSerializingMethod. A string cleared there but missing here stays Nothing after
        ''' every serialization.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Only Nothing is replaced. Values that were not blank were never touched by
            ' OnSerializingMethod and are left as they are.
            If Me.m_LinkNumber Is Nothing Then Me.m_LinkNumber = String.Empty

            ' If the write throws partway, the DataContractSerializer does not reach this
            ' callback. The members blanked by OnSerializingMethod then stay Nothing on the live
            ' object, so code that catches a serialization error and keeps using the Driver must
            ' allow for that.
            If Me.m_ClassCode Is Nothing Then Me.m_ClassCode = String.Empty

            If Me.m_SchoolCity Is Nothing Then Me.m_SchoolCity = String.Empty

            If Me.m_SchoolName Is Nothing Then Me.m_SchoolName = String.Empty

            If Me.m_SchoolWhichVehicle Is Nothing Then Me.m_SchoolWhichVehicle = String.Empty

            If Me.m_ReasonExclude Is Nothing Then Me.m_ReasonExclude = String.Empty

            If Me.m_ChoicepointDriverLicenseStatusDescription Is Nothing Then Me.m_ChoicepointDriverLicenseStatusDescription = String.Empty

            If Me.m_ExtendedPropertiesXML Is Nothing Then Me.m_ExtendedPropertiesXML = String.Empty

            If Me.m_RelationDescription Is Nothing Then Me.m_RelationDescription = String.Empty

            If Me.m_ReasonExcludedDescription Is Nothing Then Me.m_ReasonExcludedDescription = String.Empty

            If Me.m_CreditSurcharge Is Nothing Then Me.m_CreditSurcharge = String.Empty

            If Me.m_EnolDriverName Is Nothing Then Me.m_EnolDriverName = String.Empty

            If Me.m_MedImpDescription Is Nothing Then Me.m_MedImpDescription = String.Empty

            If Me.m_MajorityDrivingState Is Nothing Then Me.m_MajorityDrivingState = String.Empty

            If Me.m_ExternalId Is Nothing Then Me.m_ExternalId = String.Empty

            If Me.m_WarpId Is Nothing Then Me.m_WarpId = String.Empty

            If Me.m_NonDriverRemark Is Nothing Then Me.m_NonDriverRemark = String.Empty

            ' Because any Nothing is replaced here, a new Driver whose m_ExternalUnitId was never
            ' set comes out of serialization holding String.Empty instead of Nothing.
            If Me.m_ExternalUnitId Is Nothing Then Me.m_ExternalUnitId = String.Empty

            If Me.m_FilingState Is Nothing Then Me.m_FilingState = String.Empty

            If Me.m_BureauCaseNumber Is Nothing Then Me.m_BureauCaseNumber = String.Empty

            ' Mirrors the SetToNothing calls in OnSerializingMethod, so a date that was empty
            ' before the write is empty again afterwards.
            If Me.m_AccidentFreeDate.IsNothing() Then Me.m_AccidentFreeDate.SetToEmpty()

            If Me.m_DriverTrain.IsNothing() Then Me.m_DriverTrain.SetToEmpty()

            If Me.m_SeniorDriverDate.IsNothing() Then Me.m_SeniorDriverDate.SetToEmpty()

            If Me.m_DefDriverDate.IsNothing() Then Me.m_DefDriverDate.SetToEmpty()

            If Me.m_AccPreventionCourse.IsNothing() Then Me.m_AccPreventionCourse.SetToEmpty()

            If Me.m_AccPrevCourseDate.IsNothing() Then Me.m_AccPrevCourseDate.SetToEmpty()

            If Me.m_MotorcycleTrainingDiscDate.IsNothing() Then Me.m_MotorcycleTrainingDiscDate.SetToEmpty()

            If Me.m_MotorMembershipDate.IsNothing() Then Me.m_MotorMembershipDate.SetToEmpty()

            If Me.m_MvrDate.IsNothing() Then Me.m_MvrDate.SetToEmpty()

            If Me.m_GoodStudentDate.IsNothing() Then Me.m_GoodStudentDate.SetToEmpty()

            If Me.m_WatercraftSafetyCourseDate.IsNothing() Then Me.m_WatercraftSafetyCourseDate.SetToEmpty()

            If Me.m_EffDate.IsNothing() Then Me.m_EffDate.SetToEmpty()

            If Me.m_FilingExpirationDate.IsNothing() Then Me.m_FilingExpirationDate.SetToEmpty()

            If Me.m_AccidentDate.IsNothing() Then Me.m_AccidentDate.SetToEmpty()

            If Me.m_AlcoholDrugsDate.IsNothing() Then Me.m_AlcoholDrugsDate.SetToEmpty()

            If Me.m_YearsMonthsLicUpdatedDate.IsNothing() Then Me.m_YearsMonthsLicUpdatedDate.SetToEmpty()

        End Sub

        ''' <summary>
        ''' The DataContractSerializer builds this object without running its constructor or field
        ''' initializers. So any string left out of the payload arrives as Nothing, and the =
        ''' String.Empty defaults on the members above never apply. This callback puts those strings
        ''' back to String.Empty and the listed dates back to empty. It does not touch SchoolZip,
        ''' PriorLicensedNumber, the IdValue members or the child objects; those keep whatever the
        ''' payload held, or Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Same members and order as OnSerializedMethod. Keep all three callbacks in step
            ' whenever a string or InsDateTime member is added, removed or renamed.
            If Me.m_LinkNumber Is Nothing Then Me.m_LinkNumber = String.Empty

            ' A payload from another writer may carry an explicit empty ClassCode element. That
            ' reads as String.Empty and this check leaves it alone, while a missing element reads
            ' as Nothing and is replaced.
            If Me.m_ClassCode Is Nothing Then Me.m_ClassCode = String.Empty

            If Me.m_SchoolCity Is Nothing Then Me.m_SchoolCity = String.Empty

            If Me.m_SchoolName Is Nothing Then Me.m_SchoolName = String.Empty

            If Me.m_SchoolWhichVehicle Is Nothing Then Me.m_SchoolWhichVehicle = String.Empty

            If Me.m_ReasonExclude Is Nothing Then Me.m_ReasonExclude = String.Empty

            If Me.m_ChoicepointDriverLicenseStatusDescription Is Nothing Then Me.m_ChoicepointDriverLicenseStatusDescription = String.Empty

            If Me.m_ExtendedPropertiesXML Is Nothing Then Me.m_ExtendedPropertiesXML = String.Empty

            If Me.m_RelationDescription Is Nothing Then Me.m_RelationDescription = String.Empty

            If Me.m_ReasonExcludedDescription Is Nothing Then Me.m_ReasonExcludedDescription = String.Empty

            If Me.m_CreditSurcharge Is Nothing Then Me.m_CreditSurcharge = String.Empty

            If Me.m_EnolDriverName Is Nothing Then Me.m_EnolDriverName = String.Empty

            If Me.m_MedImpDescription Is Nothing Then Me.m_MedImpDescription = String.Empty

            If Me.m_MajorityDrivingState Is Nothing Then Me.m_MajorityDrivingState = String.Empty

            If Me.m_ExternalId Is Nothing Then Me.m_ExternalId = String.Empty

            If Me.m_WarpId Is Nothing Then Me.m_WarpId = String.Empty

            If Me.m_NonDriverRemark Is Nothing Then Me.m_NonDriverRemark = String.Empty

            If Me.m_ExternalUnitId Is Nothing Then Me.m_ExternalUnitId = String.Empty

            If Me.m_FilingState Is Nothing Then Me.m_FilingState = String.Empty

            If Me.m_BureauCaseNumber Is Nothing Then Me.m_BureauCaseNumber = String.Empty

            ' After reading, any date for which IsNothing holds is reset to empty. That gives a
            ' deserialized Driver the same date state a Driver has after OnSerializedMethod, so
            ' later IsEmpty checks behave the same for both.
            If Me.m_AccidentFreeDate.IsNothing() Then Me.m_AccidentFreeDate.SetToEmpty()

            If Me.m_DriverTrain.IsNothing() Then Me.m_DriverTrain.SetToEmpty()

            If Me.m_SeniorDriverDate.IsNothing() Then Me.m_SeniorDriverDate.SetToEmpty()

            If Me.m_DefDriverDate.IsNothing() Then Me.m_DefDriverDate.SetToEmpty()

            If Me.m_AccPreventionCourse.IsNothing() Then Me.m_AccPreventionCourse.SetToEmpty()

            If Me.m_AccPrevCourseDate.IsNothing() Then Me.m_AccPrevCourseDate.SetToEmpty()

            If Me.m_MotorcycleTrainingDiscDate.IsNothing() Then Me.m_MotorcycleTrainingDiscDate.SetToEmpty()

            If Me.m_MotorMembershipDate.IsNothing() Then Me.m_MotorMembershipDate.SetToEmpty()

            If Me.m_MvrDate.IsNothing() Then Me.m_MvrDate.SetToEmpty()

            If Me.m_GoodStudentDate.IsNothing() Then Me.m_GoodStudentDate.SetToEmpty()

            If Me.m_WatercraftSafetyCourseDate.IsNothing() Then Me.m_WatercraftSafetyCourseDate.SetToEmpty()

            If Me.m_EffDate.IsNothing() Then Me.m_EffDate.SetToEmpty()

            If Me.m_FilingExpirationDate.IsNothing() Then Me.m_FilingExpirationDate.SetToEmpty()

            If Me.m_AccidentDate.IsNothing() Then Me.m_AccidentDate.SetToEmpty()

            If Me.m_AlcoholDrugsDate.IsNothing() Then Me.m_AlcoholDrugsDate.SetToEmpty()

            If Me.m_YearsMonthsLicUpdatedDate.IsNothing() Then Me.m_YearsMonthsLicUpdatedDate.SetToEmpty()

        End Sub

#Region " Properties "

        ''' <summary>
        ''' Holds no DataMember and is marked NonSerialized, so neither the data contract nor binary
        ''' serialization under Serializable carries it. After deserialization it is Nothing and
        ''' Children rebuilds it on first access.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of Driver)
        ''' <summary>
        ''' Without an Order setting, the DataContractSerializer writes this class's members in
        ''' alphabetical order of their Names, after the base class's members. Moving declarations
        ''' around therefore does not change the payload.
        ''' </summary>
        <DataMember(Name:="AccidentViolations", EmitDefaultValue:=False)>
        Protected m_AccidentViolations As InsCollection(Of AccidentViolation)
        ''' <summary>
        ''' CoverageRatingVersion is in the KnownType list on the class. The property below creates
        ''' an empty collection on first read.
        ''' </summary>
        <DataMember(Name:="CoverageRatingVersions", EmitDefaultValue:=False)>
        Protected m_CoverageRatingVersions As InsCollection(Of CoverageRatingVersion)
        ''' <summary>
        ''' Nothing is omitted, but an empty collection is still written as an empty element. The
        ''' Coverages getter replaces Nothing with an empty collection, so a Driver whose Coverages
        ''' was read once writes an empty Coverages element.
        ''' </summary>
        <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
        Protected m_Coverages As InsCollection(Of Coverage)
        ''' <summary>
        ''' Unlike Coverages, the FilingHistories property has no LinkTable attribute.
        ''' </summary>
        <DataMember(Name:="FilingHistories", EmitDefaultValue:=False)>
        Protected m_FilingHistories As InsCollection(Of FilingHistory)
        ''' <summary>
        ''' The LossHistories property has a LinkTable attribute whose key columns are ordered
        ''' differently from the other link tables. See that property.
        ''' </summary>
        <DataMember(Name:="LossHistories", EmitDefaultValue:=False)>
        Protected m_LossHistories As InsCollection(Of LossHistory)
        ''' <summary>
        ''' Exposed through IPDetObjWithModifiers.Modifiers and linked by DriverModifierLink.
        ''' </summary>
        <DataMember(Name:="Modifiers", EmitDefaultValue:=False)>
        Protected m_Modifiers As InsCollection(Of Modifier)
        ''' <summary>
        ''' Linked by DriverPolicyUnderwritingLink. Created empty on first read of
        ''' PolicyUnderwritings.
        ''' </summary>
        <DataMember(Name:="PolicyUnderwritings", EmitDefaultValue:=False)>
        Protected m_PolicyUnderwritings As InsCollection(Of PolicyUnderwriting)

        ''' <summary>
        ''' Must equal the DataMember Name on m_DriverNum, not the .NET property name. The property
        ''' is UnitNum, but the name returned is "DriverNum", the same string UnitNum passes to
        ''' SetFieldValue.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            ' Hard-coded rather than derived from the property. Because this function is not
            ' Overridable, a derived class that overrides UnitNum still gets "DriverNum" from it.
            Return "DriverNum"
        End Function

        ''' <summary>
        ''' Must equal the DataField column of m_DriverNum. That column is also the last key column
        ''' in the class DataTable attribute and a key column in every link table below.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "driver_num"
        End Function

        ''' <summary>
        ''' Ignores parentDatas. Calling it leaves the driver unchanged.
        ''' </summary>
        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' Goes through the Coverages property, so a Driver with no collection yet passes an empty
        ''' one to GenerateCoverageCodeIds rather than Nothing.
        ''' </summary>
        Public Function GetCoverageCodeIds() As Integer() Implements IPDetObjWithCoverages.GetCoverageCodeIds
            ' Because it reads the Coverages property, calling this on a Driver with no collection
            ' stores a new empty one in m_Coverages. A later write then includes an empty
            ' Coverages element.
            Return InsObjectBase.GenerateCoverageCodeIds(Me.Coverages)
        End Function

        ''' <summary>
        ''' The interface calls this Applied, but it stores m_CoverageDefaultPlanApplied. The change
        ''' name passed to SetFieldValue is the DataMember Name CoverageDefaultPlanApplied, as
        ''' elsewhere in this class, not the property name.
        ''' </summary>
        Public Property Applied() As Boolean Implements ICoverageDefaultPlanRiskWithCoverages.Applied
            Get
                Return Me.m_CoverageDefaultPlanApplied
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_CoverageDefaultPlanApplied, value, "CoverageDefaultPlanApplied")
            End Set
        End Property

        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackageUnitNum.PackagePartNum
            Get
                Return Me.m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                ' In Visual Basic, Of Int32 and Of Integer name the same type, so setters written
                ' either way call the same SetFieldValue instantiation.
                Me.SetFieldValue(Of Int32)(Me.m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

        ''' <summary>
        ''' Created on first read, so the getter does not return Nothing. The creation assigns the
        ''' member directly and does not go through SetFieldValue.
        ''' </summary>
        Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If Me.m_PackageUnitNum Is Nothing Then Me.m_PackageUnitNum = New IdValue
                Return Me.m_PackageUnitNum
            End Get
            Set(ByVal value As IdValue)
                ' The setter passes Nothing on unchanged. The next read of PackageUnitNum creates
                ' a new IdValue, so a caller reading back after clearing gets a fresh IdValue
                ' rather than Nothing.
                Me.SetFieldValue(Of IdValue)(Me.m_PackageUnitNum, value, "PackageUnitNum")
            End Set
        End Property

        Public Property LinkNumber() As String Implements IObjWithLinkNumber.LinkNumber
            Get
                Return Me.m_LinkNumber
            End Get
            Set(ByVal Value As String)
                ' A Nothing passed here is not turned into String.Empty by this class until one of
                ' the serialization callbacks runs. Code reading LinkNumber straight after such a
                ' set must allow for Nothing.
                Me.SetFieldValue(Of String)(Me.m_LinkNumber, Value, "LinkNumber")
            End Set
        End Property

        Public Property AccidentFreeDate() As InsDateTime
            Get
                Return Me.m_AccidentFreeDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_AccidentFreeDate, Value, "AccidentFreeDate")
            End Set
        End Property

        Public Property AccidentFreeId() As Int32
            Get
                Return Me.m_AccidentFreeId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_AccidentFreeId, Value, "AccidentFreeId")
            End Set
        End Property

        Public Property StudentMilesId() As Int32
            Get
                Return Me.m_StudentMilesId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_StudentMilesId, Value, "StudentMilesId")
            End Set
        End Property

        Public Property DriverTrain() As InsDateTime
            Get
                Return Me.m_DriverTrain
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_DriverTrain, Value, "DriverTrain")
            End Set
        End Property

        Public Property GoodStudent() As Boolean
            Get
                Return Me.m_GoodStudent
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_GoodStudent, Value, "GoodStudent")
            End Set
        End Property

        Public Property EnolPrimaryLiability() As Boolean
            Get
                Return Me.m_EnolPrimaryLiability
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_EnolPrimaryLiability, Value, "EnolPrimaryLiability")
            End Set
        End Property

        Public Property Preferred() As Boolean
            Get
                Return Me.m_Preferred
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Preferred, Value, "Preferred")
            End Set
        End Property

        Public Property EnolTerritoryNum() As Int32
            Get
                Return Me.m_EnolTerritoryNum
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_EnolTerritoryNum, Value, "EnolTerritoryNum")
            End Set
        End Property

        Public Property TierOverride() As Boolean
            Get
                Return Me.m_TierOverride
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_TierOverride, Value, "TierOverride")
            End Set
        End Property

        Public Property EnolEmployedByGarage() As Boolean
            Get
                Return Me.m_EnolEmployedByGarage
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_EnolEmployedByGarage, Value, "EnolEmployedByGarage")
            End Set
        End Property

        Public Property YearsLicInState() As Int32
            Get
                Return Me.m_YearsLicInState
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_YearsLicInState, Value, "YearsLicInState")
            End Set
        End Property

        Public Property CollegeStudent() As Int32
            Get
                Return Me.m_CollegeStudent
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_CollegeStudent, Value, "CollegeStudent")
            End Set
        End Property

        Public Property NnolDays() As Int32
            Get
                Return Me.m_NnolDays
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_NnolDays, Value, "NnolDays")
            End Set
        End Property

        Public Property ClassCode() As String
            Get
                Return Me.m_ClassCode
            End Get
            Set(ByVal Value As String)
                ' Setting ClassCode does not touch ClassCodeOverride. The setter passes only
                ' m_ClassCode.
                Me.SetFieldValue(Of String)(Me.m_ClassCode, Value, "ClassCode")
            End Set
        End Property

        Public Property SchoolCity() As String
            Get
                Return Me.m_SchoolCity
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_SchoolCity, Value, "SchoolCity")
            End Set
        End Property

        Public Property SchoolName() As String
            Get
                Return Me.m_SchoolName
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_SchoolName, Value, "SchoolName")
            End Set
        End Property

        ''' <summary>
        ''' Can return Nothing for a Driver read from a payload without SchoolZip, since no callback
        ''' replaces Nothing with the initial value.
        ''' </summary>
        Public Property SchoolZip() As String
            Get
                Return Me.m_SchoolZip
            End Get
            Set(ByVal Value As String)
                ' SchoolZip is always written. Setting String.Empty therefore sends an empty
                ' element, which a reader gets back as String.Empty, not as the initial value.
                Me.SetFieldValue(Of String)(Me.m_SchoolZip, Value, "SchoolZip")
            End Set
        End Property

        Public Property SchoolWhichVehicle() As String
            Get
                Return Me.m_SchoolWhichVehicle
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_SchoolWhichVehicle, Value, "SchoolWhichVehicle")
            End Set
        End Property

        Public Property SchoolDistance() As Int32
            Get
                Return Me.m_SchoolDistance
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_SchoolDistance, Value, "SchoolDistance")
            End Set
        End Property

        Public Property SchoolState() As Int32
            Get
                Return Me.m_SchoolState
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_SchoolState, Value, "SchoolState")
            End Set
        End Property

        Public Property MajorSurchargeTypeId() As Int32
            Get
                Return Me.m_MajorSurchargeTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_MajorSurchargeTypeId, Value, "MajorSurchargeTypeId")
            End Set
        End Property

        Public Property MajorConvictionLevelOneTypeId() As Int32
            Get
                Return Me.m_MajorConvictionLevelOneTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_MajorConvictionLevelOneTypeId, Value, "MajorConvictionLevelOneTypeId")
            End Set
        End Property

        Public Property MajorConvictionLevelTwoTypeId() As Int32
            Get
                Return Me.m_MajorConvictionLevelTwoTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_MajorConvictionLevelTwoTypeId, Value, "MajorConvictionLevelTwoTypeId")
            End Set
        End Property

        Public Property DriveAlive() As Boolean
            Get
                Return Me.m_DriveAlive
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_DriveAlive, Value, "DriveAlive")
            End Set
        End Property

        Public Property EmploymentInfo() As Boolean
            Get
                Return Me.m_EmploymentInfo
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_EmploymentInfo, Value, "EmploymentInfo")
            End Set
        End Property

        Public Property PipNamedHerein() As Boolean
            Get
                Return Me.m_PipNamedHerein
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_PipNamedHerein, Value, "PipNamedHerein")
            End Set
        End Property

        Public Property EnolSpecificVehicle() As Boolean
            Get
                Return Me.m_EnolSpecificVehicle
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_EnolSpecificVehicle, Value, "EnolSpecificVehicle")
            End Set
        End Property

        Public Property SeniorLowMileage() As Boolean
            Get
                Return Me.m_SeniorLowMileage
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_SeniorLowMileage, Value, "SeniorLowMileage")
            End Set
        End Property

        Public Property AccidentsViolations() As Boolean
            Get
                Return Me.m_AccidentsViolations
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_AccidentsViolations, Value, "AccidentsViolations")
            End Set
        End Property

        Public Property Clue() As Boolean
            Get
                Return Me.m_Clue
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Clue, Value, "Clue")
            End Set
        End Property

        Public Property IsClueRequired() As Boolean
            Get
                Return Me.m_IsClueRequired
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsClueRequired, Value, "IsClueRequired")
            End Set
        End Property

        Public Property IsAddRequired() As Boolean
            Get
                Return Me.m_IsAddRequired
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsAddRequired, Value, "IsAddRequired")
            End Set
        End Property

        Public Property IsAddReceived() As Boolean
            Get
                Return Me.m_IsAddReceived
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsAddReceived, Value, "IsAddReceived")
            End Set
        End Property

        Public Property NonDriver() As Boolean
            Get
                Return Me.m_NonDriver
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_NonDriver, Value, "NonDriver")
            End Set
        End Property

        Public Property ExcludedDriver() As Boolean
            Get
                Return Me.m_ExcludedDriver
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ExcludedDriver, Value, "ExcludedDriver")
            End Set
        End Property

        Public Property SchoolVehicleAtSchool() As Boolean
            Get
                Return Me.m_SchoolVehicleAtSchool
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_SchoolVehicleAtSchool, Value, "SchoolVehicleAtSchool")
            End Set
        End Property

        Public Property FemaleDiscount() As Boolean
            Get
                Return Me.m_FemaleDiscount
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_FemaleDiscount, Value, "FemaleDiscount")
            End Set
        End Property

        Public Property SeniorDriverDate() As InsDateTime
            Get
                Return Me.m_SeniorDriverDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_SeniorDriverDate, Value, "SeniorDriverDate")
            End Set
        End Property

        Public Property UnderwritingPoints() As Int32
            Get
                Return Me.m_UnderwritingPoints
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_UnderwritingPoints, Value, "UnderwritingPoints")
            End Set
        End Property

        Public Property CalculatedTier() As Int32
            Get
                Return Me.m_CalculatedTier
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_CalculatedTier, Value, "CalculatedTier")
            End Set
        End Property

        Public Property AccidentSurchargeTypeId() As Int32
            Get
                Return Me.m_AccidentSurchargeTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_AccidentSurchargeTypeId, Value, "AccidentSurchargeTypeId")
            End Set
        End Property

        Public Property EnolMedpayExclude() As Boolean
            Get
                Return Me.m_EnolMedpayExclude
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_EnolMedpayExclude, Value, "EnolMedpayExclude")
            End Set
        End Property

        Public Property EnolNamedInsured() As Boolean
            Get
                Return Me.m_EnolNamedInsured
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_EnolNamedInsured, Value, "EnolNamedInsured")
            End Set
        End Property

        Public Property DefDriverDate() As InsDateTime
            Get
                Return Me.m_DefDriverDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_DefDriverDate, Value, "DefDriverDate")
            End Set
        End Property

        Public Property AccPreventionCourse() As InsDateTime
            Get
                Return Me.m_AccPreventionCourse
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_AccPreventionCourse, Value, "AccPreventionCourse")
            End Set
        End Property

        ''' <summary>
        ''' Same lazy creation as PackageUnitNum. Because the property is Overridable, a derived
        ''' class can replace that behaviour.
        ''' </summary>
        Public Overridable Property CompanyDriverNum() As IdValue
            Get
                If Me.m_CompanyDriverNum Is Nothing Then Me.m_CompanyDriverNum = New IdValue
                Return Me.m_CompanyDriverNum
            End Get
            Set(ByVal Value As IdValue)
                ' As with PackageUnitNum, assigning Nothing here is followed on the next read by a
                ' fresh IdValue from the getter, unless a derived class overrides that getter.
                Me.SetFieldValue(Of IdValue)(Me.m_CompanyDriverNum, Value, "CompanyDriverNum")
            End Set
        End Property

        ''' <summary>
        ''' The interface name is DisplayNum. The member is m_DriverDisplayNum, and the change name
        ''' passed is its DataMember Name DriverDisplayNum.
        ''' </summary>
        Public Overridable Property DisplayNum() As Int32 Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return Me.m_DriverDisplayNum
            End Get
            Set(ByVal Value As Int32)
                ' The change name passed is DriverDisplayNum, not DisplayNum. Code listening for
                ' changes by name must use the member's wire name.
                Me.SetFieldValue(Of Integer)(Me.m_DriverDisplayNum, Value, "DriverDisplayNum")
            End Set
        End Property

        Public Property NamedNonOwned() As Boolean
            Get
                Return Me.m_NamedNonOwned
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_NamedNonOwned, Value, "NamedNonOwned")
            End Set
        End Property

        Public Property Sr22TypeId() As Int32
            Get
                Return Me.m_Sr22TypeId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_Sr22TypeId, Value, "Sr22TypeId")
            End Set
        End Property

        Public Property MonthsLicensedInState() As Int32
            Get
                Return Me.m_MonthsLicensedInState
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_MonthsLicensedInState, Value, "MonthsLicensedInState")
            End Set
        End Property

        Public Property Disposition() As Boolean
            Get
                Return Me.m_Disposition
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Disposition, Value, "Disposition")
            End Set
        End Property

        Public Property EnolRegularUse() As Boolean
            Get
                Return Me.m_EnolRegularUse
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_EnolRegularUse, Value, "EnolRegularUse")
            End Set
        End Property

        Public Property GoodStudentDiscApplied() As Boolean
            Get
                Return Me.m_GoodStudentDiscApplied
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_GoodStudentDiscApplied, Value, "GoodStudentDiscApplied")
            End Set
        End Property

        Public Property ExprOperatorDiscountMotorcycle() As Boolean
            Get
                Return Me.m_ExprOperatorDiscountMotorcycle
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ExprOperatorDiscountMotorcycle, Value, "ExprOperatorDiscountMotorcycle")
            End Set
        End Property

        Public Property EnolGarageLiability() As Boolean
            Get
                Return Me.m_EnolGarageLiability
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_EnolGarageLiability, Value, "EnolGarageLiability")
            End Set
        End Property

        Public Property EnolDays() As Int32
            Get
                Return Me.m_EnolDays
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_EnolDays, Value, "EnolDays")
            End Set
        End Property

        Public Property EnolUse() As Boolean
            Get
                Return Me.m_EnolUse
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_EnolUse, Value, "EnolUse")
            End Set
        End Property

        Public Property ExcludedDesignatedDriver() As Boolean
            Get
                Return Me.m_ExcludedDesignatedDriver
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ExcludedDesignatedDriver, Value, "ExcludedDesignatedDriver")
            End Set
        End Property

        Public Property EnolMiles() As Int32
            Get
                Return Me.m_EnolMiles
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_EnolMiles, Value, "EnolMiles")
            End Set
        End Property

        Public Property TitleOwner() As Boolean
            Get
                Return Me.m_TitleOwner
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_TitleOwner, Value, "TitleOwner")
            End Set
        End Property

        Public Property AccPrevCourse() As Boolean
            Get
                Return Me.m_AccPrevCourse
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_AccPrevCourse, Value, "AccPrevCourse")
            End Set
        End Property

        Public Property AccPrevCourseDate() As InsDateTime
            Get
                Return Me.m_AccPrevCourseDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_AccPrevCourseDate, Value, "AccPrevCourseDate")
            End Set
        End Property

        Public Property DriverReasonExcludeTypeId() As Integer
            Get
                Return Me.m_DriverReasonExcludeTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_DriverReasonExcludeTypeId, Value, "DriverReasonExcludeTypeId")
            End Set
        End Property

        Public Property EnolVehicleUseTypeId() As Int32
            Get
                Return Me.m_EnolVehicleUseTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_EnolVehicleUseTypeId, Value, "EnolVehicleUseTypeId")
            End Set
        End Property

        Public Property LicenseTypeId() As Int32
            Get
                Return Me.m_LicenseTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_LicenseTypeId, Value, "LicenseTypeId")
            End Set
        End Property

        Public Property WorkLossExclusion() As Int32
            Get
                Return Me.m_WorkLossExclusion
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_WorkLossExclusion, Value, "WorkLossExclusion")
            End Set
        End Property

        Public Property Military() As Boolean
            Get
                Return Me.m_Military
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Military, Value, "Military")
            End Set
        End Property

        Public Property CompanionDiscount() As Boolean
            Get
                Return Me.m_CompanionDiscount
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_CompanionDiscount, Value, "CompanionDiscount")
            End Set
        End Property

        Public Property AccidentFree() As Boolean
            Get
                Return Me.m_AccidentFree
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_AccidentFree, Value, "AccidentFree")
            End Set
        End Property

        Public Property StudentHasCar() As Boolean
            Get
                Return Me.m_StudentHasCar
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_StudentHasCar, Value, "StudentHasCar")
            End Set
        End Property

        Public Property OnlyDriverDiscount() As Boolean
            Get
                Return Me.m_OnlyDriverDiscount
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_OnlyDriverDiscount, Value, "OnlyDriverDiscount")
            End Set
        End Property

        Public Property MultipleOccurrenceSurcharge() As Boolean
            Get
                Return Me.m_MultipleOccurrenceSurcharge
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_MultipleOccurrenceSurcharge, Value, "MultipleOccurrenceSurcharge")
            End Set
        End Property

        Public Property UnverifiableDrivingRecord() As Boolean
            Get
                Return Me.m_UnverifiableDrivingRecord
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_UnverifiableDrivingRecord, Value, "UnverifiableDrivingRecord")
            End Set
        End Property

        Public Property DriverExcludeTypeId() As Integer
            Get
                Return Me.m_DriverExcludeTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_DriverExcludeTypeId, Value, "DriverExcludeTypeId")
            End Set
        End Property

        Public Property MotorcycleTrainingDiscDate() As InsDateTime
            Get
                Return Me.m_MotorcycleTrainingDiscDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_MotorcycleTrainingDiscDate, Value, "MotorcycleTrainingDiscDate")
            End Set
        End Property

        Public Property MotorMembershipDate() As InsDateTime
            Get
                Return Me.m_MotorMembershipDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_MotorMembershipDate, Value, "MotorMembershipDate")
            End Set
        End Property

        Public Property DistantStudent() As Boolean
            Get
                Return Me.m_DistantStudent
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_DistantStudent, Value, "DistantStudent")
            End Set
        End Property

        Public Property DriveAliveDiscApplied() As Boolean
            Get
                Return Me.m_DriveAliveDiscApplied
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_DriveAliveDiscApplied, Value, "DriveAliveDiscApplied")
            End Set
        End Property

        Public Property IncomeTypeId() As Integer
            Get
                Return Me.m_IncomeTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_IncomeTypeId, Value, "IncomeTypeId")
            End Set
        End Property

        ''' <summary>
        ''' Unlike PackageUnitNum and CompanyDriverNum, this getter does not create an IdValue. It
        ''' returns Nothing until one is set or read from a payload.
        ''' </summary>
        Public Property ExcludedVehicleNum() As IdValue
            Get
                Return Me.m_ExcludedVehicleNum
            End Get
            Set(ByVal Value As IdValue)
                ' Accepts Nothing, which returns the member to the unset state it has on a new
                ' Driver. Unlike CompanyDriverNum, the getter then keeps returning Nothing.
                Me.SetFieldValue(Of IdValue)(Me.m_ExcludedVehicleNum, Value, "ExcludedVehicleNum")
            End Set
        End Property

        Public Property ReasonExclude() As String
            Get
                Return Me.m_ReasonExclude
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_ReasonExclude, Value, "ReasonExclude")
            End Set
        End Property

        Public Property ChoicepointDriverLicenseStatusDescription() As String
            Get
                Return Me.m_ChoicepointDriverLicenseStatusDescription
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_ChoicepointDriverLicenseStatusDescription, Value, "ChoicepointDriverLicenseStatusDescription")
            End Set
        End Property

        Public Property ExtendedPropertiesXML() As String
            Get
                Return Me.m_ExtendedPropertiesXML
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_ExtendedPropertiesXML, Value, "ExtendedPropertiesXML")
            End Set
        End Property

        Public Property RelationDescription() As String
            Get
                Return Me.m_RelationDescription
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_RelationDescription, Value, "RelationDescription")
            End Set
        End Property

        Public Property ReasonExcludedDescription() As String
            Get
                Return Me.m_ReasonExcludedDescription
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_ReasonExcludedDescription, Value, "ReasonExcludedDescription")
            End Set
        End Property

        Public Property EnolRelative() As Boolean
            Get
                Return Me.m_EnolRelative
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_EnolRelative, Value, "EnolRelative")
            End Set
        End Property

        Public Property DriverTraining() As Boolean
            Get
                Return Me.m_DriverTraining
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_DriverTraining, Value, "DriverTraining")
            End Set
        End Property

        Public Property [Mvr]() As Boolean
            Get
                ' The square brackets only escape the identifier. Callers write Mvr without them,
                ' and the change name passed is still "Mvr".
                Return Me.m_Mvr
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Mvr, Value, "Mvr")
            End Set
        End Property

        Public Property IsMvrRequired() As Boolean
            Get
                Return Me.m_IsMvrRequired
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsMvrRequired, Value, "IsMvrRequired")
            End Set
        End Property

        Public Property MvrDate() As InsDateTime
            Get
                Return Me.m_MvrDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_MvrDate, Value, "MvrDate")
            End Set
        End Property

        Public Property DisclosedMVR() As Boolean
            Get
                Return Me.m_DisclosedMVR
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_DisclosedMVR, Value, "DisclosedMVR")
            End Set
        End Property

        Public Property TierTypeId() As Int32
            Get
                Return Me.m_TierTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_TierTypeId, Value, "TierTypeId")
            End Set
        End Property

        Public Property EnolGovtBusiness() As Boolean
            Get
                Return Me.m_EnolGovtBusiness
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_EnolGovtBusiness, Value, "EnolGovtBusiness")
            End Set
        End Property

        Public Property EnolHiredAuto() As Boolean
            Get
                Return Me.m_EnolHiredAuto
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_EnolHiredAuto, Value, "EnolHiredAuto")
            End Set
        End Property

        Public Property ExtendedNonOwned() As Boolean
            Get
                Return Me.m_ExtendedNonOwned
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ExtendedNonOwned, Value, "ExtendedNonOwned")
            End Set
        End Property

        Public Property SeniorDiscount() As Boolean
            Get
                Return Me.m_SeniorDiscount
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_SeniorDiscount, Value, "SeniorDiscount")
            End Set
        End Property

        Public Property GoodStudentDate() As InsDateTime
            Get
                Return Me.m_GoodStudentDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_GoodStudentDate, Value, "GoodStudentDate")
            End Set
        End Property

        Public Property EnolInsuredOrSpouse() As Boolean
            Get
                Return Me.m_EnolInsuredOrSpouse
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_EnolInsuredOrSpouse, Value, "EnolInsuredOrSpouse")
            End Set
        End Property

        Public Property ExprOperatorDiscountWatercraft() As Boolean
            Get
                Return Me.m_ExprOperatorDiscountWatercraft
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ExprOperatorDiscountWatercraft, Value, "ExprOperatorDiscountWatercraft")
            End Set
        End Property

        Public Property WatercraftPassingGrade() As Boolean
            Get
                Return Me.m_WatercraftPassingGrade
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_WatercraftPassingGrade, Value, "WatercraftPassingGrade")
            End Set
        End Property

        Public Property LicenseStatusId() As Int32
            Get
                Return Me.m_LicenseStatusId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_LicenseStatusId, Value, "LicenseStatusId")
            End Set
        End Property

        Public Property LicenseStatusOverride() As Boolean
            Get
                Return Me.m_LicenseStatusOverride
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_LicenseStatusOverride, Value, "LicenseStatusOverride")
            End Set
        End Property

        Public Property NnolTerritoryNum() As Int32
            Get
                Return Me.m_NnolTerritoryNum
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_NnolTerritoryNum, Value, "NnolTerritoryNum")
            End Set
        End Property

        Public Property CreditSurcharge() As String
            Get
                Return Me.m_CreditSurcharge
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_CreditSurcharge, Value, "CreditSurcharge")
            End Set
        End Property

        Public Property WatercraftSafetyCourseDate() As InsDateTime
            Get
                Return Me.m_WatercraftSafetyCourseDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_WatercraftSafetyCourseDate, Value, "WatercraftSafetyCourseDate")
            End Set
        End Property

        Public Property FederalEmployee() As Boolean
            Get
                Return Me.m_FederalEmployee
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_FederalEmployee, Value, "FederalEmployee")
            End Set
        End Property

        Public Property FirstPermit() As Boolean
            Get
                Return Me.m_FirstPermit
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_FirstPermit, Value, "FirstPermit")
            End Set
        End Property

        Public Property MinorSurchargeTypeId() As Int32
            Get
                Return Me.m_MinorSurchargeTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_MinorSurchargeTypeId, Value, "MinorSurchargeTypeId")
            End Set
        End Property

        Public Property DriverType() As Int32
            Get
                Return Me.m_DriverType
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_DriverType, Value, "DriverType")
            End Set
        End Property

        Public Property MotorcycleTrainingDisc() As Boolean
            Get
                Return Me.m_MotorcycleTrainingDisc
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_MotorcycleTrainingDisc, Value, "MotorcycleTrainingDisc")
            End Set
        End Property

        Public Property EnolDriverName() As String
            Get
                Return Me.m_EnolDriverName
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_EnolDriverName, Value, "EnolDriverName")
            End Set
        End Property

        Public Property EffDate() As InsDateTime
            Get
                Return Me.m_EffDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_EffDate, Value, "EffDate")
            End Set
        End Property

        Public Property MonthsRevoked() As Integer
            Get
                Return Me.m_MonthsRevoked
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_MonthsRevoked, Value, "MonthsRevoked")
            End Set
        End Property

        Public Property NnolVehicleUseTypeId() As Integer
            Get
                Return Me.m_NnolVehicleUseTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_NnolVehicleUseTypeId, Value, "NnolVehicleUseTypeId")
            End Set
        End Property

        Public Property MarriedDriver() As Boolean
            Get
                Return Me.m_MarriedDriver
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_MarriedDriver, Value, "MarriedDriver")
            End Set
        End Property

        Public Property ReasonExcluded() As Boolean
            Get
                Return Me.m_ReasonExcluded
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ReasonExcluded, Value, "ReasonExcluded")
            End Set
        End Property

        Public Property RejectWorkLoss() As Boolean
            Get
                Return Me.m_RejectWorkLoss
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_RejectWorkLoss, Value, "RejectWorkLoss")
            End Set
        End Property

        Public Property MedImp() As Boolean
            Get
                Return Me.m_MedImp
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_MedImp, Value, "MedImp")
            End Set
        End Property

        Public Property MotorcycleYearsExperience() As Integer
            Get
                Return Me.m_MotorcycleYearsExperience
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_MotorcycleYearsExperience, Value, "MotorcycleYearsExperience")
            End Set
        End Property

        Public Property EmploymentNum() As Integer
            Get
                Return Me.m_EmploymentNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Int32)(Me.m_EmploymentNum, value, "EmploymentNum")
            End Set
        End Property

        Public Overridable Property UndeclaredOperator() As Boolean
            Get
                Return Me.m_UndeclaredOperator
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_UndeclaredOperator, Value, "UndeclaredOperator")
            End Set
        End Property

        Public Overridable Property UndeclaredOperatorOverride() As Boolean
            Get
                Return Me.m_UndeclaredOperatorOverride
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_UndeclaredOperatorOverride, Value, "UndeclaredOperatorOverride")
            End Set
        End Property

        Public Property MedImpDescription() As String
            Get
                Return Me.m_MedImpDescription
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_MedImpDescription, Value, "MedImpDescription")
            End Set
        End Property

        Public Property DriverOccId() As Integer
            Get
                Return Me.m_DriverOccId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_DriverOccId, Value, "DriverOccId")
            End Set
        End Property

        Public Property MajorityDrivingState() As String
            Get
                Return Me.m_MajorityDrivingState
            End Get
            Set(ByVal Value As String)
                ' MajorityDrivingState has no column. A whitespace-only value set here is blanked
                ' by the callbacks like the other listed strings.
                Me.SetFieldValue(Of String)(Me.m_MajorityDrivingState, Value, "MajorityDrivingState")
            End Set
        End Property

        Public Property DriverImproveDisc() As Boolean
            Get
                Return Me.m_DriverImproveDisc
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_DriverImproveDisc, Value, "DriverImproveDisc")
            End Set
        End Property

        Public Property RelationshipTypeId() As Int32 Implements IPDetObjWithRelationshipTypeId.RelationshipTypeId
            Get
                Return Me.m_RelationshipTypeId
            End Get
            Set(ByVal Value As Int32)
                ' Implements IPDetObjWithRelationshipTypeId.RelationshipTypeId. The change name is
                ' the wire name RelationshipTypeId.
                Me.SetFieldValue(Of Int32)(Me.m_RelationshipTypeId, Value, "RelationshipTypeId")
            End Set
        End Property

        Public Property Sr22FilingFee() As Decimal
            Get
                Return Me.m_Sr22FilingFee
            End Get
            Set(ByVal Value As Decimal)
                ' A fee set to 0D is stored, but on the next write it is left out of the payload
                ' as the Decimal default.
                Me.SetFieldValue(Of Decimal)(Me.m_Sr22FilingFee, Value, "Sr22FilingFee")
            End Set
        End Property

        Public Property ExternalId() As String
            Get
                Return Me.m_ExternalId
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_ExternalId, Value, "ExternalId")
            End Set
        End Property

        Public Property WarpId() As String
            Get
                Return Me.m_WarpId
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_WarpId, Value, "WarpId")
            End Set
        End Property

        Public Property LossFree() As Int32
            Get
                Return Me.m_LossFree
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_LossFree, Value, "LossFree")
            End Set
        End Property

        Public Property NonDriverRemark() As String
            Get
                Return Me.m_NonDriverRemark
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_NonDriverRemark, Value, "NonDriverRemark")
            End Set
        End Property

        Public Property UnverifiableSurcharge() As Boolean
            Get
                Return Me.m_UnverifiableSurcharge
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_UnverifiableSurcharge, Value, "UnverifiableSurcharge")
            End Set
        End Property

        Public Property ExprOperatorDiscount() As Boolean
            Get
                Return Me.m_ExprOperatorDiscount
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ExprOperatorDiscount, Value, "ExprOperatorDiscount")
            End Set
        End Property

        Public Property DisclosedCLUE() As Boolean
            Get
                Return Me.m_DisclosedCLUE
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_DisclosedCLUE, Value, "DisclosedCLUE")
            End Set
        End Property

        Public Overridable Property Points() As Int32
            Get
                Return Me.m_Points
            End Get
            Set(ByVal Value As Int32)
                ' Overridable, so a derived class may change what Points returns. Code in this
                ' class reads m_Points only here.
                Me.SetFieldValue(Of Integer)(Me.m_Points, Value, "Points")
            End Set
        End Property

        Public Property DriverExcludeReasonId() As Int32
            Get
                Return Me.m_DriverExcludeReasonId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_DriverExcludeReasonId, Value, "DriverExcludeReasonId")
            End Set
        End Property

        Public Property NnolMiles() As Int32
            Get
                Return Me.m_NnolMiles
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_NnolMiles, Value, "NnolMiles")
            End Set
        End Property

        Public Property MotorClub() As Boolean
            Get
                Return Me.m_MotorClub
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_MotorClub, Value, "MotorClub")
            End Set
        End Property

        ''' <summary>
        ''' This Boolean is independent of the FilingInformation object. Setting one does not change
        ''' the other.
        ''' </summary>
        Public Property FilingInfo() As Boolean
            Get
                Return Me.m_FilingInfo
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_FilingInfo, Value, "FilingInfo")
            End Set
        End Property

        ''' <summary>
        ''' UnitNum is the driver number: member m_DriverNum, column driver_num, wire name
        ''' DriverNum. The guard covers a Driver read from a payload without DriverNum, where the
        ''' field initializer did not run.
        ''' </summary>
        Public Overridable Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If Me.m_DriverNum Is Nothing Then Me.m_DriverNum = New IdValue
                Return Me.m_DriverNum
            End Get
            Set(ByVal Value As IdValue)
                ' The setter passes Nothing on unchanged. The getter then creates a fresh IdValue
                ' on the next read, so UnitNum read after clearing is an empty IdValue rather than
                ' Nothing.
                Me.SetFieldValue(Of IdValue)(Me.m_DriverNum, Value, "DriverNum")
            End Set
        End Property

        ''' <summary>
        ''' Returns Nothing on a new Driver until it is set or the object has passed through
        ''' serialization or deserialization.
        ''' </summary>
        Public Property ExternalUnitId() As String
            Get
                Return Me.m_ExternalUnitId
            End Get
            Set(ByVal Value As String)
                ' Setting Nothing matches the state of a new Driver. After the next serialization
                ' or deserialization, the callbacks turn it into String.Empty.
                Me.SetFieldValue(Of String)(Me.m_ExternalUnitId, Value, "ExternalUnitId")
            End Set
        End Property

        Public Property Num() As Int32
            Get
                Return Me.m_Num
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_Num, Value, "Num")
            End Set
        End Property

        Public Property Sr22FilingInfo() As Boolean
            Get
                Return Me.m_Sr22FilingInfo
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Sr22FilingInfo, Value, "Sr22FilingInfo")
            End Set
        End Property

        Public Property AgencyIssuedSR22() As Boolean
            Get
                Return Me.m_AgencyIssuedSR22
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_AgencyIssuedSR22, Value, "AgencyIssuedSR22")
            End Set
        End Property

        Public Property FilingState() As String
            Get
                Return Me.m_FilingState
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_FilingState, Value, "FilingState")
            End Set
        End Property

        Public Property BureauCaseNumber() As String
            Get
                Return Me.m_BureauCaseNumber
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_BureauCaseNumber, Value, "BureauCaseNumber")
            End Set
        End Property

        Public Property FilingExpirationDate() As InsDateTime
            Get
                Return Me.m_FilingExpirationDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_FilingExpirationDate, Value, "FilingExpirationDate")
            End Set
        End Property

        Public Property AccidentDate() As InsDateTime
            Get
                Return Me.m_AccidentDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_AccidentDate, Value, "AccidentDate")
            End Set
        End Property

        Public Property AlcoholDrugsDate() As InsDateTime
            Get
                Return Me.m_AlcoholDrugsDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_AlcoholDrugsDate, Value, "AlcoholDrugsDate")
            End Set
        End Property

        Public Property AlcoholDrugsDisc() As Boolean
            Get
                Return Me.m_AlcoholDrugsDisc
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_AlcoholDrugsDisc, Value, "AlcoholDrugsDisc")
            End Set
        End Property

        Public Property AwayWithCar() As Boolean
            Get
                Return Me.m_AwayWithCar
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_AwayWithCar, Value, "AwayWithCar")
            End Set
        End Property

        Public Property AwayWithOutCar() As Boolean
            Get
                Return Me.m_AwayWithOutCar
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_AwayWithOutCar, Value, "AwayWithOutCar")
            End Set
        End Property

        Public Property DefDriver() As Boolean
            Get
                Return Me.m_DefDriver
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_DefDriver, Value, "DefDriver")
            End Set
        End Property

        Public Property GoodDriver() As Boolean
            Get
                Return Me.m_GoodDriver
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_GoodDriver, Value, "GoodDriver")
            End Set
        End Property

        Public Property YouthfulOperator() As Boolean
            Get
                Return Me.m_YouthfulOperator
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_YouthfulOperator, Value, "YouthfulOperator")
            End Set
        End Property

        Public Property YouthfulOperatorPremium() As Decimal
            Get
                Return Me.m_YouthfulOperatorPremium
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_YouthfulOperatorPremium, Value, "YouthfulOperatorPremium")
            End Set
        End Property

        Public Property LiabilityTypeId() As Int32
            Get
                Return Me.m_LiabilityTypeId
            End Get
            Set(ByVal Value As Int32)
                ' LiabilityTypeId has no column, so a value set here is carried only as a data
                ' member. An id of 0 is not written.
                Me.SetFieldValue(Of Int32)(Me.m_LiabilityTypeId, Value, "LiabilityTypeId")
            End Set
        End Property

        Public Property EnolAnnualMiles() As Int32
            Get
                Return Me.m_EnolAnnualMiles
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_EnolAnnualMiles, Value, "EnolAnnualMiles")
            End Set
        End Property

        Public Property RecoupmentFee() As Boolean
            Get
                Return Me.m_RecoupmentFee
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_RecoupmentFee, Value, "RecoupmentFee")
            End Set
        End Property

        Public Property YouthfulPledge() As Boolean
            Get
                Return Me.m_YouthfulPledge
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_YouthfulPledge, Value, "YouthfulPledge")
            End Set
        End Property

        Public Property IsCollegeGraduate() As Boolean
            Get
                Return Me.m_IsCollegeGraduate
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsCollegeGraduate, Value, "IsCollegeGraduate")
            End Set
        End Property

        Public Property MilitaryTypeId() As Int32
            Get
                Return Me.m_MilitaryTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_MilitaryTypeId, Value, "MilitaryTypeId")
            End Set
        End Property

        Public Property CoordinationOfBenefitsTypeId() As Int32
            Get
                Return Me.m_CoordinationOfBenefitsTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_CoordinationOfBenefitsTypeId, Value, "CoordinationOfBenefitsTypeId")
            End Set
        End Property

        Public Property NumberInHouseholdTypeId() As Int32
            Get
                Return Me.m_NumberInHouseholdTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_NumberInHouseholdTypeId, Value, "NumberInHouseholdTypeId")
            End Set
        End Property

        Public Property DeductibleTypeId() As Int32
            Get
                Return Me.m_DeductibleTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_DeductibleTypeId, Value, "DeductibleTypeId")
            End Set
        End Property

        Public Property ClassCodeOverride() As Boolean
            Get
                Return Me.m_ClassCodeOverride
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ClassCodeOverride, Value, "ClassCodeOverride")
            End Set
        End Property

        Public Property DriverExtendedNonOwned() As DriverExtendedNonOwned
            Get
                Return Me.m_DriverExtendedNonOwned
            End Get
            Set(ByVal Value As DriverExtendedNonOwned)
                ' Passes propertySetsIsChanged:=True, like the collection and other child-object
                ' setters. The CreditScore setter is the one child setter that omits that
                ' argument.
                Me.SetFieldValue(Of DriverExtendedNonOwned)(Me.m_DriverExtendedNonOwned, Value, "DriverExtendedNonOwned", propertySetsIsChanged:=True)
            End Set
        End Property

        Public Property YearsLicensedInUS() As Int32
            Get
                Return Me.m_YearsLicensedInUS
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_YearsLicensedInUS, Value, "YearsLicensedInUS")
            End Set
        End Property

        Public Property MonthsLicensedInternational() As Int32
            Get
                Return Me.m_MonthsLicensedInternational
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_MonthsLicensedInternational, Value, "MonthsLicensedInternational")
            End Set
        End Property

        Public Property YearsLicensedInternational() As Int32
            Get
                Return Me.m_YearsLicensedInternational
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_YearsLicensedInternational, Value, "YearsLicensedInternational")
            End Set
        End Property

        Public Property DriverTrainingOverride() As Boolean
            Get
                Return Me.m_DriverTrainingOverride
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_DriverTrainingOverride, Value, "DriverTrainingOverride")
            End Set
        End Property

        Public Property OccupationTypeId() As Int32
            Get
                Return Me.m_OccupationTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_OccupationTypeId, Value, "OccupationTypeId")
            End Set
        End Property

        Public Property IsNamedIndividual() As Boolean
            Get
                Return Me.m_IsNamedIndividual
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsNamedIndividual, Value, "IsNamedIndividual")
            End Set
        End Property

        Public Property SaqImported() As Boolean
            Get
                Return Me.m_SaqImported
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_SaqImported, Value, "SaqImported")
            End Set
        End Property

        Public Property AddedImageNum() As Int32 Implements IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return Me.m_AddedImageNum
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_AddedImageNum, Value, "AddedImageNum")
            End Set
        End Property

        Public Property DeletedImageNum() As Int32 Implements IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return Me.m_DeletedImageNum
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_DeletedImageNum, Value, "DeletedImageNum")
            End Set
        End Property

        Public Property HasForeignLicense() As Boolean
            Get
                Return Me.m_HasForeignLicense
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_HasForeignLicense, Value, "HasForeignLicense")
            End Set
        End Property

        Public Property HasInactiveLicense() As Boolean
            Get
                Return Me.m_HasInactiveLicense
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_HasInactiveLicense, Value, "HasInactiveLicense")
            End Set
        End Property

        Public Property DisableAgentDeletion() As Boolean
            Get
                Return Me.m_DisableAgentDeletion
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_DisableAgentDeletion, Value, "DisableAgentDeletion")
            End Set
        End Property

        Public Property SaqImportedDriverNum() As Int32
            Get
                Return Me.m_SaqImportedDriverNum
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_SaqImportedDriverNum, Value, "SaqImportedDriverNum")
            End Set
        End Property

        Public Property RCPOSImportedDriverId() As Int32
            Get
                Return Me.m_RCPOSImportedDriverId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_RCPOSImportedDriverId, Value, "RCPOSImportedDriverId")
            End Set
        End Property

        Public Property ChoicePointTransmissionNum() As Int32
            Get
                Return Me.m_ChoicePointTransmissionNum
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_ChoicePointTransmissionNum, Value, "ChoicePointTransmissionNum")
            End Set
        End Property

        ''' <summary>
        ''' Takes an Int16. Callers copying from Points or another Int32 must keep the value within
        ''' the Int16 range.
        ''' </summary>
        Public Overridable Property MVRPoints() As Int16
            Get
                Return Me.m_MVRPoints
            End Get
            Set(ByVal Value As Int16)
                Me.SetFieldValue(Of Int16)(Me.m_MVRPoints, Value, "MVRPoints")
            End Set
        End Property

        Public Property IsExceptionalDriver() As Boolean
            Get
                Return Me.m_IsExceptionalDriver
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsExceptionalDriver, Value, "IsExceptionalDriver")
            End Set
        End Property

        ''' <summary>
        ''' Takes a Byte, so callers holding an Integer must convert it within 0 to 255.
        ''' </summary>
        Public Property MonthsLicensedInUS() As Byte
            Get
                Return Me.m_MonthsLicensedInUS
            End Get
            Set(ByVal Value As Byte)
                Me.SetFieldValue(Of Byte)(Me.m_MonthsLicensedInUS, Value, "MonthsLicensedInUS")
            End Set
        End Property

        Public Property PriorLicensedStateId() As Int32
            Get
                Return Me.m_PriorLicensedStateId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_PriorLicensedStateId, Value, "PriorLicensedStateId")
            End Set
        End Property

        ''' <summary>
        ''' Can return Nothing on a new or deserialized Driver. No callback normalizes this member.
        ''' </summary>
        Public Property PriorLicensedNumber() As String
            Get
                Return Me.m_PriorLicensedNumber
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_PriorLicensedNumber, Value, "PriorLicensedNumber")
            End Set
        End Property

        Public Property IsRegisteredOwner() As Boolean
            Get
                Return Me.m_IsRegisteredOwner
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsRegisteredOwner, Value, "IsRegisteredOwner")
            End Set
        End Property

        ''' <summary>
        ''' This property and YearsLicensedTotal, CoverageInForceIndicator,
        ''' CoverageInForceIndicatorDate and HasPossibleLapse use SetFieldValue2 with a final True
        ''' instead of SetFieldValue. Keep that form when editing or copying them.
        ''' </summary>
        Public Property MonthsLicensedTotal() As Integer
            Get
                Return Me.m_MonthsLicensedTotal
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_MonthsLicensedTotal, Value, "MonthsLicensedTotal", True)
            End Set
        End Property

        Public Property YearsLicensedTotal() As Integer
            Get
                Return Me.m_YearsLicensedTotal
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_YearsLicensedTotal, Value, "YearsLicensedTotal", True)
            End Set
        End Property

        Public Property YearsMonthsLicUpdatedDate() As InsDateTime
            Get
                Return Me.m_YearsMonthsLicUpdatedDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_YearsMonthsLicUpdatedDate, Value, "YearsMonthsLicUpdatedDate")
            End Set
        End Property

        Public Property IsImportedDriver() As Boolean
            Get
                Return Me.m_IsImportedDriver
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsImportedDriver, Value, "IsImportedDriver")
            End Set
        End Property

        Public Property TransUnionTransmissionRVPImportedDriverId() As Int32
            Get
                Return Me.m_TransUnionTransmissionRVPImportedDriverId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_TransUnionTransmissionRVPImportedDriverId, Value, "TransUnionTransmissionRVPImportedDriverId")
            End Set
        End Property

        Public Property AutoDiscoveryTransmissionImportedDriverId() As Int32
            Get
                Return Me.m_AutoDiscoveryTransmissionImportedDriverId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_AutoDiscoveryTransmissionImportedDriverId, Value, "AutoDiscoveryTransmissionImportedDriverId")
            End Set
        End Property

        Public Property PackageSyncIdentifier() As Guid
            Get
                Return Me.m_PackageSyncIdentifier
            End Get
            Set(ByVal Value As Guid)
                ' Assigning Guid.Empty stores the default, which the next write leaves out of the
                ' payload.
                Me.SetFieldValue(Of Guid)(Me.m_PackageSyncIdentifier, Value, "PackageSyncIdentifier")
            End Set
        End Property

        Public Property CoverageInForceIndicator() As Boolean
            Get
                Return Me.m_CoverageInForceIndicator
            End Get
            Set(ByVal Value As Boolean)
                ' Uses the same SetFieldValue2 form with a final True as MonthsLicensedTotal, so
                ' keep that form if this setter is edited.
                Me.SetFieldValue2(Of Boolean)(Me.m_CoverageInForceIndicator, Value, "CoverageInForceIndicator", True)
            End Set
        End Property

        Public Property CoverageInForceIndicatorDate() As Date
            Get
                Return Me.m_CoverageInForceIndicatorDate
            End Get
            Set(ByVal Value As Date)
                Me.SetFieldValue2(Of Date)(Me.m_CoverageInForceIndicatorDate, Value, "CoverageInForceIndicatorDate", True)
            End Set
        End Property

        Public Property HasPossibleLapse() As Boolean
            Get
                Return Me.m_HasPossibleLapse
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue2(Of Boolean)(Me.m_HasPossibleLapse, Value, "HasPossibleLapse", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter reads m_Address directly rather than MyBase.Address. Writes go through the
        ''' base setter, so any checks or change tracking there apply to sets only.
        ''' </summary>
        Public Overrides Property Address As Address
            Get
                Return Me.m_Address
            End Get
            Set(value As Address)
                MyBase.Address = value
            End Set
        End Property

        ''' <summary>
        ''' The first array holds the link's key columns ending in coverage_num, and the second the
        ''' extra columns kept on each link row. Only this link carries coveragecode_id.
        ''' </summary>
        <LinkTable("DriverCoverageLink",
            New String() {"policy_id", "policyimage_num", "driver_num", "coverage_num"},
            New String() {"coveragecode_id", "detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"}),
         CoverageExposure(CoverageExposureID.coveredDriver)>
        Public Property Coverages() As InsCollection(Of Coverage) Implements ICoverageDefaultPlanRiskWithCoverages.Coverages
            Get
                ' If Nothing is assigned, the next read creates a fresh empty collection, so this
                ' getter never returns Nothing. The creation does not go through SetFieldValue.
                If Me.m_Coverages Is Nothing Then Me.m_Coverages = New InsCollection(Of Coverage)
                Return Me.m_Coverages
            End Get
            Set(ByVal Value As InsCollection(Of Coverage))
                ' After Nothing is assigned, the next read creates an empty collection. Clearing
                ' Coverages and reading it back therefore gives an empty collection rather than
                ' Nothing.
                Me.SetFieldValue(Of InsCollection(Of Coverage))(Me.m_Coverages, Value, "Coverages", propertySetsIsChanged:=True)
            End Set
        End Property

        ''' <summary>
        ''' The key columns end in modifier_num. Unlike DriverCoverageLink, the extra columns here
        ''' do not include coveragecode_id.
        ''' </summary>
        <LinkTable("DriverModifierLink",
            New String() {"policy_id", "policyimage_num", "driver_num", "modifier_num"},
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Modifiers() As InsCollection(Of Modifier) Implements IPDetObjWithModifiers.Modifiers
            Get
                ' Same lazy creation as Coverages. A read on a Driver with no modifiers stores an
                ' empty collection, which is then written on the next serialization.
                If Me.m_Modifiers Is Nothing Then Me.m_Modifiers = New InsCollection(Of Modifier)
                Return Me.m_Modifiers
            End Get
            Set(ByVal Value As InsCollection(Of Modifier))
                Me.SetFieldValue(Of InsCollection(Of Modifier))(Me.m_Modifiers, Value, "Modifiers", propertySetsIsChanged:=True)
            End Set
        End Property

        Public Property FilingInformation() As FilingInfo
            Get
                ' No lazy creation here, unlike the collections. FilingInformation,
                ' TieringInformation, Employment and DriverExtendedNonOwned return Nothing until
                ' they are set or read.
                Return Me.m_FilingInformation
            End Get
            Set(ByVal Value As FilingInfo)
                ' Passes propertySetsIsChanged:=True. The Boolean FilingInfo property is a
                ' separate member and is not touched by this setter.
                Me.SetFieldValue(Of FilingInfo)(Me.m_FilingInformation, Value, "FilingInformation", propertySetsIsChanged:=True)
            End Set
        End Property

        Public Property FilingHistories() As InsCollection(Of FilingHistory)
            Get
                ' FilingHistories has no LinkTable attribute. The empty collection created here is
                ' stored in the member and written on the next serialization.
                If Me.m_FilingHistories Is Nothing Then Me.m_FilingHistories = New InsCollection(Of FilingHistory)
                Return Me.m_FilingHistories
            End Get
            Set(ByVal Value As InsCollection(Of FilingHistory))
                Me.SetFieldValue(Of InsCollection(Of FilingHistory))(Me.m_FilingHistories, Value, "FilingHistories", propertySetsIsChanged:=True)
            End Set
        End Property

        Public Property AccidentViolations() As InsCollection(Of AccidentViolation)
            Get
                ' Created empty on first read. The Boolean AccidentsViolations, with an s after
                ' Accident, is a separate member with a different wire name.
                If Me.m_AccidentViolations Is Nothing Then Me.m_AccidentViolations = New InsCollection(Of AccidentViolation)
                Return Me.m_AccidentViolations
            End Get
            Set(ByVal Value As InsCollection(Of AccidentViolation))
                Me.SetFieldValue(Of InsCollection(Of AccidentViolation))(Me.m_AccidentViolations, Value, "AccidentViolations", propertySetsIsChanged:=True)
            End Set
        End Property

        Public Property CoverageRatingVersions() As InsCollection(Of CoverageRatingVersion)
            Get
                ' Same lazy creation as the other collections. This property has no LinkTable
                ' attribute.
                If Me.m_CoverageRatingVersions Is Nothing Then Me.m_CoverageRatingVersions = New InsCollection(Of CoverageRatingVersion)
                Return Me.m_CoverageRatingVersions
            End Get
            Set(ByVal Value As InsCollection(Of CoverageRatingVersion))
                Me.SetFieldValue(Of InsCollection(Of CoverageRatingVersion))(Me.m_CoverageRatingVersions, Value, "CoverageRatingVersions", propertySetsIsChanged:=True)
            End Set
        End Property

        ''' <summary>
        ''' The key columns end in creditscore_num. The extra columns match the other non-coverage
        ''' links.
        ''' </summary>
        <LinkTable("DriverCreditScoreLink",
            New String() {"policy_id", "policyimage_num", "driver_num", "creditscore_num"},
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property CreditScore() As ThirdParty.CreditScore
            Get
                ' A new CreditScore is created on first read and its change flag cleared at once.
                ' Reading the property therefore does not make the driver look edited. The
                ' creation bypasses SetFieldValue.
                If Me.m_CreditScore Is Nothing Then
                    Me.m_CreditScore = New ThirdParty.CreditScore
                    Me.m_CreditScore.ResetIsChanged()
                End If
                Return Me.m_CreditScore
            End Get
            Set(ByVal Value As ThirdParty.CreditScore)
                ' Unlike the other child setters, this one passes no propertySetsIsChanged
                ' argument, so it takes SetFieldValue's default for that parameter.
                Me.SetFieldValue(Of ThirdParty.CreditScore)(Me.m_CreditScore, Value, "CreditScore")
            End Set
        End Property

        ''' <summary>
        ''' The key columns end in policyunderwriting_num, and the extra columns match the Modifiers
        ''' link.
        ''' </summary>
        <LinkTable("DriverPolicyUnderwritingLink",
            New String() {"policy_id", "policyimage_num", "driver_num", "policyunderwriting_num"},
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property PolicyUnderwritings() As InsCollection(Of PolicyUnderwriting)
            Get
                If Me.m_PolicyUnderwritings Is Nothing Then Me.m_PolicyUnderwritings = New InsCollection(Of PolicyUnderwriting)
                Return Me.m_PolicyUnderwritings
            End Get
            Set(ByVal Value As InsCollection(Of PolicyUnderwriting))
                Me.SetFieldValue(Of InsCollection(Of PolicyUnderwriting))(Me.m_PolicyUnderwritings, Value, "PolicyUnderwritings", propertySetsIsChanged:=True)
            End Set
        End Property

        ''' <summary>
        ''' The link key column is tieringinfo_num, while the property and wire name are
        ''' TieringInformation. Search for both when tracing this child.
        ''' </summary>
        <LinkTable("DriverTieringInfoLink",
            New String() {"policy_id", "policyimage_num", "driver_num", "tieringinfo_num"},
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property TieringInformation() As TieringInformation
            Get
                Return Me.m_TieringInformation
            End Get
            Set(ByVal Value As TieringInformation)
                Me.SetFieldValue(Of TieringInformation)(Me.m_TieringInformation, Value, "TieringInformation", propertySetsIsChanged:=True)
            End Set
        End Property

        ''' <summary>
        ''' The key columns end in employment_num. EmploymentNum on this class is a separate Integer
        ''' member with no column.
        ''' </summary>
        <LinkTable("DriverEmploymentLink",
            New String() {"policy_id", "policyimage_num", "driver_num", "employment_num"},
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Employment() As Employment Implements IEmployment.Employment
            Get
                Return Me.m_Employment
            End Get
            Set(ByVal Value As Employment)
                Me.SetFieldValue(Of Employment)(Me.m_Employment, Value, "Employment", propertySetsIsChanged:=True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other six link tables, this key array puts losshistory_num before driver_num,
        ''' and its extra columns put last_modified_date before packagepart_num. Code relying on
        ''' column position must not assume the common order for this link.
        ''' </summary>
        <LinkTable("DriverLossHistoryLink",
            New String() {"policy_id", "policyimage_num", "losshistory_num", "driver_num"},
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
        Public Property LossHistories() As InsCollection(Of LossHistory)
            Get
                If Me.m_LossHistories Is Nothing Then Me.m_LossHistories = New InsCollection(Of LossHistory)
                Return Me.m_LossHistories
            End Get
            Set(ByVal Value As InsCollection(Of LossHistory))
                Me.SetFieldValue(Of InsCollection(Of LossHistory))(Me.m_LossHistories, Value, "LossHistories", propertySetsIsChanged:=True)
            End Set
        End Property

        Public Property ThirdPartyData() As ThirdParty.ThirdPartyData
            Get
                ' Same lazy creation and ResetIsChanged as CreditScore. Reading ThirdPartyData on
                ' a driver without it yields a fresh object with no pending change.
                If Me.m_ThirdPartyData Is Nothing Then
                    Me.m_ThirdPartyData = New ThirdParty.ThirdPartyData
                    Me.m_ThirdPartyData.ResetIsChanged()
                End If
                Return Me.m_ThirdPartyData
            End Get
            Set(ByVal Value As ThirdParty.ThirdPartyData)
                ' Passes propertySetsIsChanged:=True. An object assigned here replaces the one the
                ' getter may have created earlier.
                Me.SetFieldValue(Of ThirdParty.ThirdPartyData)(Me.m_ThirdPartyData, Value, "ThirdPartyData", propertySetsIsChanged:=True)
            End Set
        End Property

        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built once per instance and then cached. Each child is registered under its
                ' property name with a getter and a setter, and code working through Children
                ' reads and replaces children that way. Those getters run the property getters.
                ' They therefore create empty collections, CreditScore and ThirdPartyData when
                ' missing. DriverExtendedNonOwned, FilingInformation, TieringInformation and
                ' Employment can still come back as Nothing.
                If Me.m_Children Is Nothing Then
                    ' Starts from MyBase.Children, so the children the base class registers come
                    ' before the Driver-specific ones added below.
                    Me.m_Children = New Children(Of Driver)(MyBase.Children)
                    ' Registered first among the Driver children. Its getter does not create an
                    ' object, so Children can hand back Nothing for it.
                    Me.m_Children.Add(Of DriverExtendedNonOwned)("DriverExtendedNonOwned", Function(x) x.DriverExtendedNonOwned, Sub(x, y) x.DriverExtendedNonOwned = y)

                    ' The name strings match the property names. A child property added to this
                    ' class needs its own entry here as well.
                    Me.m_Children.Add(Of InsCollection(Of Coverage))("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
                    Me.m_Children.Add(Of InsCollection(Of Modifier))("Modifiers", Function(x) x.Modifiers, Sub(x, y) x.Modifiers = y)
                    ' Registered with getters and setters that go through FilingInformation, which
                    ' does not create an object. Code walking Children must allow for Nothing
                    ' here.
                    Me.m_Children.Add(Of FilingInfo)("FilingInformation", Function(x) x.FilingInformation, Sub(x, y) x.FilingInformation = y)
                    Me.m_Children.Add(Of InsCollection(Of AccidentViolation))("AccidentViolations", Function(x) x.AccidentViolations, Sub(x, y) x.AccidentViolations = y)
                    Me.m_Children.Add(Of InsCollection(Of CoverageRatingVersion))("CoverageRatingVersions", Function(x) x.CoverageRatingVersions, Sub(x, y) x.CoverageRatingVersions = y)
                    ' The type is spelled with its full namespace here, while the property uses
                    ' ThirdParty.CreditScore. Both spellings must name the same type for the
                    ' getter and setter lambdas to match the property.
                    Me.m_Children.Add(Of Diamond.Common.Objects.ThirdParty.CreditScore)("CreditScore", Function(x) x.CreditScore, Sub(x, y) x.CreditScore = y)
                    Me.m_Children.Add(Of InsCollection(Of PolicyUnderwriting))("PolicyUnderwritings", Function(x) x.PolicyUnderwritings, Sub(x, y) x.PolicyUnderwritings = y)
                    Me.m_Children.Add(Of TieringInformation)("TieringInformation", Function(x) x.TieringInformation, Sub(x, y) x.TieringInformation = y)
                    Me.m_Children.Add(Of Employment)("Employment", Function(x) x.Employment, Sub(x, y) x.Employment = y)
                    Me.m_Children.Add(Of InsCollection(Of LossHistory))("LossHistories", Function(x) x.LossHistories, Sub(x, y) x.LossHistories = y)
                    Me.m_Children.Add(Of InsCollection(Of FilingHistory))("FilingHistories", Function(x) x.FilingHistories, Sub(x, y) x.FilingHistories = y)
                    Me.m_Children.Add(Of ThirdParty.ThirdPartyData)("ThirdPartyData", Function(x) x.ThirdPartyData, Sub(x, y) x.ThirdPartyData = y)
                End If
                ' The same Children instance is returned on every later call for this Driver until
                ' the object is deserialized, which leaves m_Children as Nothing.
                Return Me.m_Children
            End Get
        End Property
#End Region

    End Class

End Namespace
