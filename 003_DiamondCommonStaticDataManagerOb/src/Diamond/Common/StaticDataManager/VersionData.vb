Imports Diamond.Common.StaticDataManager.Objects
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.VersionData


Namespace Global.Diamond.Common.StaticDataManager

    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType("GetKnownTypes")>
    Partial Public Class VersionData
        Inherits DataObjectBase

#Region " Field Declarations & Properties "

        ''' <summary>
        ''' Holds the reference lists for one version. The class-level KnownType attribute names a
        ''' shared method, GetKnownTypes, which the serializer calls when it builds this contract.
        ''' Any item that is a subtype of a declared list type must be returned from that method, or
        ''' serializing it fails. This field has no DataMember attribute, so the data contract
        ''' serializer never writes it to the cache or sends it to another tier. After
        ''' deserialization it is Nothing, because that serializer creates the object without
        ''' running constructors or field initializers. Code on the receiving side that needs it has
        ''' to set it again.
        ''' </summary>
        Private m_SystemData As SystemData

        ''' <summary>
        ''' This field is not serialized either, so it is Nothing on any deserialized copy.
        ''' VersionId below is the part of the version that travels with the lists.
        ''' </summary>
        Private m_Version As Objects.SystemData.Version

        ''' <summary>
        ''' The class has a DataContract attribute, so only members marked DataMember are
        ''' serialized. Private and Protected fields qualify, so there is no need for public
        ''' properties. Name fixes the element name on the wire independently of the field name. A
        ''' field may be renamed freely. Changing a Name, or the contract Namespace on the class,
        ''' stops existing cached payloads and peers from mapping onto the field. No Order is given,
        ''' so members are written in ordinal order of Name, not in declaration order. Moving a
        ''' declaration therefore changes nothing on the wire.
        ''' </summary>
        <DataMember(Name:="VersionId")>
        Private m_VersionId As Integer
        ''' <summary>
        ''' None of the lists is initialized here, so a new instance has every list set to Nothing
        ''' until it is filled. IsRequired defaults to false. A payload that lacks an element leaves
        ''' that list Nothing instead of failing, so readers must handle Nothing as well as an empty
        ''' list. EmitDefaultValue defaults to true, so a list left as Nothing is still written out
        ''' as a nil element. A peer that does not know an element skips it, so adding a member does
        ''' not break an older reader.
        ''' </summary>
        <DataMember(Name:="AccidentFrees")>
        Private m_AccidentFrees As InsCollection(Of AccidentFree)
        <DataMember(Name:="AccidentSurchargeTypes")>
        Private m_AccidentSurchargeTypes As InsCollection(Of AccidentSurchargeType)
        <DataMember(Name:="AccidentsViolationsCategories")>
        Private m_AccidentsViolationsCategories As InsCollection(Of AccidentsViolationsCategory)
        <DataMember(Name:="AccidentsViolationsTypes")>
        Private m_AccidentsViolationsTypes As InsCollection(Of AccidentsViolationsType)
        <DataMember(Name:="AccreditedBuilderTypes")>
        Private m_AccreditedBuilderTypes As InsCollection(Of AccreditedBuilderType)
        <DataMember(Name:="AdditionalInsuredTypes")>
        Private m_AdditionalInsuredTypes As InsCollection(Of AdditionalInsuredType)
        <DataMember(Name:="AdditionalInterestTypes")>
        Private m_AdditionalInterestTypes As InsCollection(Of AdditionalInterestType)
        <DataMember(Name:="AdverseUnderwritingCodes")>
        Private m_AdverseUnderwritingCodes As InsCollection(Of AdverseUnderwritingCode)
        <DataMember(Name:="AggregateLiabilityIncrementTypes")>
        Private m_AggregateLiabilityIncrementTypes As InsCollection(Of AggregateLiabilityIncrementType)
        <DataMember(Name:="AircraftUseTypes")>
        Private m_AircraftUseTypes As InsCollection(Of AircraftUseType)
        <DataMember(Name:="AirportBusinessTypes")>
        Private m_AirportBusinessTypes As InsCollection(Of AirportBusinessType)
        <DataMember(Name:="AirportCategoryTypes")>
        Private m_AirportCategoryTypes As InsCollection(Of AirportCategoryType)
        <DataMember(Name:="AlarmGradeTypes")>
        Private m_AlarmGradeTypes As InsCollection(Of AlarmGradeType)
        <DataMember(Name:="AnnualIncomeTypes")>
        Private m_AnnualIncomeTypes As InsCollection(Of AnnualIncomeType)
        <DataMember(Name:="AnnualReceiptsTypes")>
        Private m_AnnualReceiptsTypes As InsCollection(Of AnnualReceiptsType)
        <DataMember(Name:="AntiLockTypes")>
        Private m_AntiLockTypes As InsCollection(Of AntiLockType)
        <DataMember(Name:="AntiTheftTypes")>
        Private m_AntiTheftTypes As InsCollection(Of AntiTheftType)
        <DataMember(Name:="APlusClaimTypes")>
        Private m_APlusClaimTypes As InsCollection(Of APlusClaimType)
        <DataMember(Name:="AppExcessRatesReasons")>
        Private m_AppExcessRatesReasons As InsCollection(Of AppExcessRatesReason)
        <DataMember(Name:="ApprovedFenceTypes")>
        Private m_ApprovedFenceTypes As InsCollection(Of ApprovedFenceType)
        <DataMember(Name:="ArchitecturalStyleTypes")>
        Private m_ArchitecturalStyleTypes As InsCollection(Of ArchitecturalStyleType)
        <DataMember(Name:="ASLTypes")>
        Private m_ASLTypes As InsCollection(Of ASLType)
        <DataMember(Name:="AuditFrequencyTypes")>
        Private m_AuditFrequencyTypes As InsCollection(Of AuditFrequencyType)
        <DataMember(Name:="AuditTypes")>
        Private m_AuditTypes As InsCollection(Of AuditType)
        <DataMember(Name:="AutoCoverageTypes")>
        Private m_AutoCoverageTypes As InsCollection(Of AutoCoverageType)
        <DataMember(Name:="AutomaticIncreases")>
        Private m_AutomaticIncreases As InsCollection(Of AutomaticIncrease)
        <DataMember(Name:="AutomaticIncreasePercentTypes")>
        Private m_AutomaticIncreasePercentTypes As InsCollection(Of AutomaticIncreasePercentType)
        <DataMember(Name:="AutoSymbolTypes")>
        Private m_AutoSymbolTypes As InsCollection(Of AutoSymbolType)
        <DataMember(Name:="BasicGroupIIRateTypes")>
        Private m_BasicGroupIIRateTypes As InsCollection(Of BasicGroupIIRateType)
        <DataMember(Name:="BasicGroupIISymbolTypes")>
        Private m_BasicGroupIISymbolTypes As InsCollection(Of BasicGroupIISymbolType)
        <DataMember(Name:="BasicGroupIITerritoryTypes")>
        Private m_BasicGroupIITerritoryTypes As InsCollection(Of BasicGroupIITerritoryType)
        <DataMember(Name:="BasisTypes")>
        Private m_BasisTypes As InsCollection(Of BasisType)
        <DataMember(Name:="BCEGCodes")>
        Private m_BCEGCodes As InsCollection(Of BCEGCode)
        <DataMember(Name:="BCEGTypes")>
        Private m_BCEGTypes As InsCollection(Of BCEGType)
        <DataMember(Name:="BillMethods")>
        Private m_BillMethods As InsCollection(Of BillMethod)
        <DataMember(Name:="BillTos")>
        Private m_BillTos As InsCollection(Of BillTo)
        <DataMember(Name:="BlanketRatingOptionTypes")>
        Private m_BlanketRatingOptionTypes As InsCollection(Of BlanketRatingOptionType)
        ''' <summary>
        ''' Protected, unlike most of the lists, so derived classes can read or replace it directly.
        ''' Reducing it to Private would break any derived class that uses it. The same applies to
        ''' m_BodyTypes below.
        ''' </summary>
        <DataMember(Name:="BodyStyles")>
        Protected m_BodyStyles As InsCollection(Of BodyStyle)
        <DataMember(Name:="BodyTypes")>
        Protected m_BodyTypes As InsCollection(Of BodyType)
        <DataMember(Name:="BreedTypes")>
        Private m_BreedTypes As InsCollection(Of BreedType)
        <DataMember(Name:="BuildingHeightTypes")>
        Private m_BuildingHeightTypes As InsCollection(Of BuildingHeightType)
        <DataMember(Name:="BureauTypes")>
        Private m_BureauTypes As InsCollection(Of BureauType)
        <DataMember(Name:="BurglaryAlarmSystemTypes")>
        Private m_BurglaryAlarmSystemTypes As InsCollection(Of BurglaryAlarmSystemType)
        <DataMember(Name:="BurglaryRobberyProtectiveSafeguardTypes")>
        Private m_BurglaryRobberyProtectiveSafeguardTypes As InsCollection(Of BurglaryRobberyProtectiveSafeguardType)
        <DataMember(Name:="BusinessIncomeTypes")>
        Private m_BusinessIncomeTypes As InsCollection(Of BusinessIncomeType)
        <DataMember(Name:="BusinessPropertyLimits")>
        Private m_BusinessPropertyLimits As InsCollection(Of BusinessPropertyLimit)
        <DataMember(Name:="BusinessPropertyTypes")>
        Private m_BusinessPropertyTypes As InsCollection(Of BusinessPropertyType)
        <DataMember(Name:="BusinessPursuitTypes")>
        Private m_BusinessPursuitTypes As InsCollection(Of BusinessPursuitType)
        <DataMember(Name:="BusinessTypes")>
        Private m_BusinessTypes As InsCollection(Of BusinessType)
        <DataMember(Name:="BusinessUseCodeTypes")>
        Private m_BusinessUseCodeTypes As InsCollection(Of BusinessUseCodeType)
        <DataMember(Name:="CatastropheExposureTypes")>
        Private m_CatastropheExposureTypes As InsCollection(Of CatastropheExposureType)
        <DataMember(Name:="CauseOfLossTypes")>
        Private m_CauseOfLossTypes As InsCollection(Of CauseOfLossType)
        <DataMember(Name:="CCTypes")>
        Private m_CCTypes As InsCollection(Of CCType)
        <DataMember(Name:="CertificationTypes")>
        Private m_CertificationTypes As InsCollection(Of CertificationType)
        <DataMember(Name:="ChecklistTypes")>
        Private m_ChecklistTypes As InsCollection(Of ChecklistType)
        ''' <summary>
        ''' The wire name is the singular CityLimitsType although the field holds a list. It must
        ''' stay exactly as it is for existing payloads to keep mapping onto this field.
        ''' </summary>
        <DataMember(Name:="CityLimitsType")>
        Private m_CityLimitsType As InsCollection(Of CityLimitsType)
        <DataMember(Name:="CivilAuthorityIncreasedCoveragePeriodTypes")>
        Private m_CivilAuthorityIncreasedCoveragePeriodTypes As InsCollection(Of CivilAuthorityIncreasedCoveragePeriodType)
        <DataMember(Name:="ClaimAppraisalInstructions")>
        Private m_ClaimAppraisalInstructions As InsCollection(Of ClaimAppraisalInstruction)
        <DataMember(Name:="ClaimAppraisalStatuses")>
        Private m_ClaimAppraisalStatuses As InsCollection(Of ClaimAppraisalStatus)
        <DataMember(Name:="ClaimAppraisalTypes")>
        Private m_ClaimAppraisalTypes As InsCollection(Of ClaimAppraisalType)
        <DataMember(Name:="ClaimBodyTypes")>
        Private m_ClaimBodyTypes As InsCollection(Of ClaimBodyType)
        <DataMember(Name:="ClaimCloseIssueTypes")>
        Private m_ClaimCloseIssueTypes As InsCollection(Of ClaimCloseIssueType)
        <DataMember(Name:="ClaimClueDisps")>
        Private m_ClaimClueDisps As InsCollection(Of ClaimClueDisp)
        ''' <summary>
        ''' The element name ClaimConditionCategories does not follow the item type
        ''' ClaimConditionCategoryType. Only Name matters on the wire, so look this list up by that
        ''' name. ClaimConditions below works the same way with ClaimConditionType.
        ''' </summary>
        <DataMember(Name:="ClaimConditionCategories")>
        Private m_ClaimConditionCategories As InsCollection(Of ClaimConditionCategoryType)
        <DataMember(Name:="ClaimConditions")>
        Private m_ClaimConditions As InsCollection(Of ClaimConditionType)
        <DataMember(Name:="ClaimDenialReasons")>
        Private m_ClaimDenialReasons As InsCollection(Of ClaimDenialReason)
        <DataMember(Name:="ClaimFaults")>
        Private m_ClaimFaults As InsCollection(Of ClaimFault)
        <DataMember(Name:="ClaimForms")>
        Private m_ClaimForms As InsCollection(Of ClaimForms)
        <DataMember(Name:="ClaimLitigationBudgetPhases")>
        Private m_ClaimLitigationBudgetPhases As InsCollection(Of ClaimLitigationBudgetPhase)
        <DataMember(Name:="ClaimLitigationBudgetTasks")>
        Private m_ClaimLitigationBudgetTasks As InsCollection(Of ClaimLitigationBudgetTask)
        <DataMember(Name:="ClaimLitigationSuitTypes")>
        Private m_ClaimLitigationSuitTypes As InsCollection(Of ClaimLitigationSuitType)
        <DataMember(Name:="ClaimLossDescriptionTypes")>
        Private m_ClaimLossDescriptionTypes As InsCollection(Of ClaimLossDescriptionType)
        <DataMember(Name:="ClaimLossIndicatorTypes")>
        Private m_ClaimLossIndicatorTypes As InsCollection(Of ClaimLossIndicatorType)
        <DataMember(Name:="ClaimLossTypes")>
        Private m_ClaimLossTypes As InsCollection(Of ClaimLossType)
        <DataMember(Name:="ClaimMotionSummaryJudgmentTypes")>
        Private m_ClaimMotionSummaryJudgmentTypes As InsCollection(Of ClaimMotionSummaryJudgmentType)
        <DataMember(Name:="ClaimNegotiationContactTypes")>
        Private m_ClaimNegotiationContactTypes As InsCollection(Of ClaimNegotiationContactType)
        <DataMember(Name:="ClaimNegotiationLitigationTypes")>
        Private m_ClaimNegotiationLitigationTypes As InsCollection(Of ClaimNegotiationLitigationType)
        <DataMember(Name:="ClaimNotifyUwTypes")>
        Private m_ClaimNotifyUwTypes As InsCollection(Of ClaimNotifyUwType)
        <DataMember(Name:="ClaimPIPNegotiationTypes")>
        Private m_ClaimPIPNegotiationTypes As InsCollection(Of ClaimPIPNegotiationType)
        <DataMember(Name:="ClaimReasonTypes")>
        Private m_ClaimReasonTypes As InsCollection(Of ClaimReasonType)
        <DataMember(Name:="ClaimReportedBys")>
        Private m_ClaimReportedBys As InsCollection(Of ClaimReportedBy)
        <DataMember(Name:="ClaimReportedByMethods")>
        Private m_ClaimReportedByMethods As InsCollection(Of ClaimReportedByMethod)
        <DataMember(Name:="ClaimSalvageTypes")>
        Private m_ClaimSalvageTypes As InsCollection(Of ClaimSalvageType)
        <DataMember(Name:="ClaimSeverities")>
        Private m_ClaimSeverities As InsCollection(Of ClaimSeverity)
        <DataMember(Name:="ClaimShellPolicyCoverageOptions")>
        Private m_ClaimShellPolicyCoverageOptions As InsCollection(Of ClaimShellPolicyCoverageOption)
        <DataMember(Name:="ClaimTrackingTypes")>
        Private m_ClaimTrackingTypes As InsCollection(Of ClaimTrackingType)
        <DataMember(Name:="ClaimTransactionCategories")>
        Private m_ClaimTransactionCategories As InsCollection(Of ClaimTransactionCategory)
        <DataMember(Name:="ClaimTransactionCategoryVersionTypes")>
        Private m_ClaimTransactionCategoryVersionTypes As InsCollection(Of ClaimTransactionCategoryVersionType)
        <DataMember(Name:="ClaimTransactionTrackingCodes")>
        Private m_ClaimTransactionTrackingCodes As InsCollection(Of ClaimTransactionTrackingCode)
        <DataMember(Name:="ClaimWitnessIncidentRelationships")>
        Private m_ClaimWitnessIncidentRelationships As InsCollection(Of ClaimWitnessIncidentRelationship)
        <DataMember(Name:="ClaimantTypes")>
        Private m_ClaimantTypes As InsCollection(Of ClaimantType)
        <DataMember(Name:="ClassificationTypes")>
        Private m_ClassificationTypes As InsCollection(Of ClassificationType)
        <DataMember(Name:="ClassTypes")>
        Private m_ClassTypes As InsCollection(Of ClassType)
        <DataMember(Name:="CoinsuranceTypes")>
        Private m_CoinsuranceTypes As InsCollection(Of CoinsuranceType)
        <DataMember(Name:="CollisionTypes")>
        Private m_CollisionTypes As InsCollection(Of CollisionType)
        <DataMember(Name:="CombinationLockTypes")>
        Private m_CombinationLockTypes As InsCollection(Of CombinationLockType)
        <DataMember(Name:="CommercialOccupancyTypes")>
        Private m_CommercialOccupancyTypes As InsCollection(Of CommercialOccupancyType)
        <DataMember(Name:="CommercialTypes")>
        Private m_CommercialTypes As InsCollection(Of CommercialType)
        <DataMember(Name:="CommunicationSupplyTypes")>
        Private m_CommunicationSupplyTypes As InsCollection(Of CommunicationSupplyType)
        <DataMember(Name:="CompanyTypes")>
        Private m_CompanyTypes As InsCollection(Of CompanyType)
        <DataMember(Name:="CompletionTypes")>
        Private m_CompletionTypes As InsCollection(Of CompletionType)
        <DataMember(Name:="ComputationMethodTypes")>
        Private m_ComputationMethodTypes As InsCollection(Of ComputationMethodType)
        <DataMember(Name:="ConditionTypes")>
        Private m_ConditionTypes As InsCollection(Of ConditionType)
        <DataMember(Name:="CondoRentalFrequencyTypes")>
        Private m_CondoRentalFrequencyTypes As InsCollection(Of CondoRentalFrequencyType)
        <DataMember(Name:="CondoRentalManagedTypes")>
        Private m_CondoRentalManagedTypes As InsCollection(Of CondoRentalManagedType)
        <DataMember(Name:="CondoRentedTypes")>
        Private m_CondoRentedTypes As InsCollection(Of CondoRentedType)
        <DataMember(Name:="ConsentToRateTypes")>
        Private m_ConsentToRateTypes As InsCollection(Of ConsentToRateType)
        <DataMember(Name:="ConstructionStyleTypes")>
        Private m_ConstructionStyleTypes As InsCollection(Of ConstructionStyleType)
        <DataMember(Name:="ConstructionTypes")>
        Private m_ConstructionTypes As InsCollection(Of ConstructionType)
        <DataMember(Name:="ContactReasonTypes")>
        Private m_ContactReasonTypes As InsCollection(Of ContactReasonType)
        <DataMember(Name:="ConveyanceTypes")>
        Private m_ConveyanceTypes As InsCollection(Of ConveyanceType)
        <DataMember(Name:="CoordinationOfBenefitsTypes")>
        Private m_CoordinationOfBenefitsTypes As InsCollection(Of CoordinationOfBenefitsType)
        <DataMember(Name:="CourseTypes")>
        Private m_CourseTypes As InsCollection(Of CourseType)
        <DataMember(Name:="CoverageBasisTypes")>
        Private m_CoverageBasisTypes As InsCollection(Of CoverageBasisType)
        ''' <summary>
        ''' The wire name is the singular CoverageCodeVersionUserType although the field holds a
        ''' list. It must stay as it is for existing payloads to keep mapping here.
        ''' </summary>
        <DataMember(Name:="CoverageCodeVersionUserType")>
        Private m_CoverageCodeVersionUserType As InsCollection(Of CoverageCodeVersionUserType)
        <DataMember(Name:="CoverageCodes")>
        Private m_CoverageCodes As InsCollection(Of CoverageCode)
        <DataMember(Name:="CoverageCodeCoverageTypeLinks")>
        Private m_CoverageCodeCoverageTypeLinks As InsCollection(Of CoverageCodeCoverageTypeLink)
        <DataMember(Name:="CoverageCodeVersionIncludedLimits")>
        Private m_CoverageCodeVersionIncludedLimits As InsCollection(Of CoverageCodeVersionIncludedLimit)
        <DataMember(Name:="CoverageFormTypes")>
        Private m_CoverageFormTypes As InsCollection(Of CoverageFormType)
        <DataMember(Name:="CoverageLimits")>
        Private m_CoverageLimits As InsCollection(Of CoverageLimit)
        <DataMember(Name:="CoverageTypes")>
        Private m_CoverageTypes As InsCollection(Of CoverageType)
        <DataMember(Name:="CreditFactorTypes")>
        Private m_CreditFactorTypes As InsCollection(Of CreditFactorType)
        <DataMember(Name:="CreditScoreLookups")>
        Private m_CreditScoreLookups As InsCollection(Of CreditScoreLookup)
        <DataMember(Name:="CreditScoreRequireds")>
        Private m_CreditScoreRequireds As InsCollection(Of CreditScoreRequired)
        <DataMember(Name:="CTRBreakoutTypes")>
        Private m_CTRBreakoutTypes As InsCollection(Of CTRBreakoutType)
        <DataMember(Name:="CurrentResidenceTypes")>
        Private m_CurrentResidenceTypes As InsCollection(Of CurrentResidenceType)
        <DataMember(Name:="Deductibles")>
        Private m_Deductibles As InsCollection(Of Deductible)
        <DataMember(Name:="DeductibleCategoryTypes")>
        Private m_DeductibleCategoryTypes As InsCollection(Of DeductibleCategoryType)
        <DataMember(Name:="DeductiblePerTypes")>
        Private m_DeductiblePerTypes As InsCollection(Of DeductiblePerType)
        <DataMember(Name:="DeductibleTypes")>
        Private m_DeductibleTypes As InsCollection(Of DeductibleType)
        <DataMember(Name:="DependentCoverages")>
        Private m_DependentCoverages As InsCollection(Of DependentCoverage)
        <DataMember(Name:="DependentCoverageConditions")>
        Private m_DependentCoverageConditions As InsCollection(Of DependentCoverageCondition)
        <DataMember(Name:="DependentCoverageTargets")>
        Private m_DependentCoverageTargets As InsCollection(Of DependentCoverageTarget)
        <DataMember(Name:="DescriptionOfOperationsTypes")>
        Private m_DescriptionOfOperationsTypes As InsCollection(Of DescriptionOfOperationsType)
        <DataMember(Name:="DiagramCodeTypes")>
        Private m_DiagramCodeTypes As InsCollection(Of DiagramCodeType)
        <DataMember(Name:="DiscountSurchargeOverrideFactorTypes")>
        Private m_DiscountSurchargeOverrideFactorTypes As InsCollection(Of DiscountSurchargeOverrideFactorType)
        <DataMember(Name:="DistanceBandTypes")>
        Private m_DistanceBandTypes As InsCollection(Of DistanceBandType)
        <DataMember(Name:="DistanceToWaters")>
        Private m_DistanceToWaters As InsCollection(Of DistanceToWater)
        <DataMember(Name:="DistanceTypes")>
        Private m_DistanceTypes As InsCollection(Of DistanceType)
        <DataMember(Name:="DivingBoardTypes")>
        Private m_DivingBoardTypes As InsCollection(Of DivingBoardType)
        ''' <summary>
        ''' The wire name ends in Types, but the items are DoesYardRateApply. Changing the item type
        ''' changes what is serialized; changing the Name changes where it is found.
        ''' </summary>
        <DataMember(Name:="DoesYardRateApplyTypes")>
        Private m_DoesYardRateApplyTypes As InsCollection(Of DoesYardRateApply)
        <DataMember(Name:="DoorTypes")>
        Private m_DoorTypes As InsCollection(Of DoorType)
        <DataMember(Name:="DriverTypes")>
        Private m_DriverTypes As InsCollection(Of DriverType)
        <DataMember(Name:="DrivecamContractTypes")>
        Private m_DrivecamContractTypes As InsCollection(Of DrivecamContractType)
        <DataMember(Name:="DriveTypes")>
        Private m_DriveTypes As InsCollection(Of DriveType)
        <DataMember(Name:="DriverExcludeReasons")>
        Private m_DriverExcludeReasons As InsCollection(Of DriverExcludeReason)
        <DataMember(Name:="DriverExcludeTypes")>
        Private m_DriverExcludeTypes As InsCollection(Of DriverExcludeType)
        <DataMember(Name:="DriverOccupationTypes")>
        Private m_DriverOccupationTypes As InsCollection(Of DriverOccupationType)
        <DataMember(Name:="DriverTrainingProgramTypes")>
        Private m_DriverTrainingProgramTypes As InsCollection(Of DriverTrainingProgramType)
        ''' <summary>
        ''' The field is plural, m_DuplicateRecordsTypes, while the wire name is the singular
        ''' DuplicateRecordsType. Renaming the field is harmless, but changing the Name breaks
        ''' existing payloads.
        ''' </summary>
        <DataMember(Name:="DuplicateRecordsType")>
        Private m_DuplicateRecordsTypes As InsCollection(Of DuplicateRecordsType)
        <DataMember(Name:="DwellingLocationTypes")>
        Private m_DwellingLocationTypes As InsCollection(Of DwellingLocationType)
        <DataMember(Name:="DwellingTypes")>
        Private m_DwellingTypes As InsCollection(Of DwellingType)
        <DataMember(Name:="DwellingUseTypes")>
        Private m_DwellingUseTypes As InsCollection(Of DwellingUseType)
        <DataMember(Name:="EarthquakeBuildingClassificationTypes")>
        Private m_EarthquakeBuildingClassificationTypes As InsCollection(Of EarthquakeBuildingClassificationType)
        <DataMember(Name:="EarthquakeDeductibles")>
        Private m_EarthquakeDeductibles As InsCollection(Of EarthquakeDeductible)
        <DataMember(Name:="EarthquakeZones")>
        Private m_EarthquakeZones As InsCollection(Of EarthquakeZone)
        <DataMember(Name:="ECTypes")>
        Private m_ECTypes As InsCollection(Of ECType)
        <DataMember(Name:="EducationTypes")>
        Private m_EducationTypes As InsCollection(Of EducationType)
        ''' <summary>
        ''' The field is plural, but the wire name is the singular ElectronicStabilityType. The Name
        ''' is what existing payloads match on.
        ''' </summary>
        <DataMember(Name:="ElectronicStabilityType")>
        Private m_ElectronicStabilityTypes As InsCollection(Of ElectronicStabilityType)
        <DataMember(Name:="ElevationGradeTypes")>
        Private m_ElevationGradeTypes As InsCollection(Of ElevationGradeType)
        <DataMember(Name:="EmployeeTheftScheduleTypes")>
        Private m_EmployeeTheftScheduleTypes As InsCollection(Of EmployeeTheftScheduleType)
        <DataMember(Name:="EmployerBusinessTypes")>
        Private m_EmployerBusinessTypes As InsCollection(Of EmployerBusinessType)
        <DataMember(Name:="EmploymentDurationTypes")>
        Private m_EmploymentDurationTypes As InsCollection(Of EmploymentDurationType)
        <DataMember(Name:="EngineTypes")>
        Private m_EngineTypes As InsCollection(Of EngineType)
        <DataMember(Name:="EntityTypes")>
        Private m_EntityTypes As InsCollection(Of EntityType)
        <DataMember(Name:="ExceptedCauseOfLossTypes")>
        Private m_ExceptedCauseOfLossTypes As InsCollection(Of ExceptedCauseOfLossType)
        <DataMember(Name:="ExclusionTypes")>
        Private m_ExclusionTypes As InsCollection(Of ExclusionType)
        <DataMember(Name:="ExhibitEMailTypes")>
        Private m_ExhibitEMailTypes As InsCollection(Of ExhibitEMailType)
        <DataMember(Name:="ExhibitPhoneTypes")>
        Private m_ExhibitPhoneTypes As InsCollection(Of ExhibitPhoneType)
        <DataMember(Name:="ExperienceCredits")>
        Private m_ExperienceCredits As InsCollection(Of ExperienceCredit)
        <DataMember(Name:="ExperienceRatingPeriodStatusTypes")>
        Private m_ExperienceRatingPeriodStatusTypes As InsCollection(Of ExperienceRatingPeriodStatusType)
        <DataMember(Name:="ExperienceRatingPeriodTypes")>
        Private m_ExperienceRatingPeriodTypes As InsCollection(Of ExperienceRatingPeriodType)
        <DataMember(Name:="ExperienceRatingTypes")>
        Private m_ExperienceRatingTypes As InsCollection(Of ExperienceRatingType)
        <DataMember(Name:="ExtendedNumberofDaysTypes")>
        Private m_ExtendedNumberofDaysTypes As InsCollection(Of ExtendedNumberOfDaysType)
        <DataMember(Name:="ExtendedPeriodOfIndemnityOptionTypes")>
        Private m_ExtendedPeriodOfIndemnityOptionTypes As InsCollection(Of ExtendedPeriodOfIndemnityOptionType)
        <DataMember(Name:="ExtendedPeriodTypes")>
        Private m_ExtendedPeriodTypes As InsCollection(Of ExtendedPeriodType)
        <DataMember(Name:="ExtendFarmIncomeOptionTypes")>
        Private m_ExtendFarmIncomeOptionTypes As InsCollection(Of ExtendFarmIncomeOptionType)
        ''' <summary>
        ''' The field is plural, but the wire name is the singular ExtendNonOwnershipRatingType. The
        ''' Name is what existing payloads match on.
        ''' </summary>
        <DataMember(Name:="ExtendNonOwnershipRatingType")>
        Private m_ExtendNonOwnershipRatingTypes As InsCollection(Of ExtendNonOwnershipRatingType)
        <DataMember(Name:="ExtentOfProtectionTypes")>
        Private m_ExtentOfProtectionTypes As InsCollection(Of ExtentOfProtectionType)
        <DataMember(Name:="FaithfulPerformanceOfDutyTypes")>
        Private m_FaithfulPerformanceOfDutyTypes As InsCollection(Of FaithfulPerformanceOfDutyType)
        <DataMember(Name:="FamilyUnits")>
        Private m_FamilyUnits As InsCollection(Of FamilyUnits)
        <DataMember(Name:="FarmTypes")>
        Private m_FarmTypes As InsCollection(Of FarmType)
        <DataMember(Name:="FarmConstructionTypes")>
        Private m_FarmConstructionTypes As InsCollection(Of FarmConstructionType)
        <DataMember(Name:="FarmDescriptionTypes")>
        Private m_FarmDescriptionTypes As InsCollection(Of FarmDescriptionType)
        <DataMember(Name:="FarmedByTypes")>
        Private m_FarmedByTypes As InsCollection(Of FarmedByType)
        <DataMember(Name:="FarmProtectionClassTypes")>
        Private m_FarmProtectionClassTypes As InsCollection(Of FarmProtectionClassType)
        <DataMember(Name:="FarmSizeTypes")>
        Private m_FarmSizeTypes As InsCollection(Of FarmSizeType)
        <DataMember(Name:="FarmStructureTypes")>
        Private m_FarmStructureTypes As InsCollection(Of FarmStructureType)
        <DataMember(Name:="FarmUseCodeTypes")>
        Private m_FarmUseCodeTypes As InsCollection(Of FarmUseCodeType)
        <DataMember(Name:="FellowEmployeeCoverageTypes")>
        Private m_FellowEmployeeCoverageTypes As InsCollection(Of FellowEmployeeCoverageType)
        <DataMember(Name:="FilingActionTypes")>
        Private m_FilingActionTypes As InsCollection(Of FilingActionType)
        <DataMember(Name:="FilingRequiredTypes")>
        Private m_FilingRequiredTypes As InsCollection(Of FilingRequiredType)
        <DataMember(Name:="FilingStatusTypes")>
        Private m_FilingStatusTypes As InsCollection(Of FilingStatusType)
        <DataMember(Name:="FireAlarmTypes")>
        Private m_FireAlarmTypes As InsCollection(Of FireAlarmType)
        <DataMember(Name:="FireBurglarAlarmTypes")>
        Private m_FireBurglarAlarmTypes As InsCollection(Of FireBurglarAlarmType)
        <DataMember(Name:="FireDepartmentDistanceTypes")>
        Private m_FireDepartmentDistanceTypes As InsCollection(Of FireDepartmentDistanceType)
        <DataMember(Name:="FireDistrictNames")>
        Private m_FireDistrictNames As InsCollection(Of FireDistrictName)
        <DataMember(Name:="FireHydrantDistances")>
        Private m_FireHydrantDistances As InsCollection(Of FireHydrantDistance)
        <DataMember(Name:="FireplaceTypes")>
        Private m_FireplaceTypes As InsCollection(Of FireplaceType)
        <DataMember(Name:="FloodZoneTypes")>
        Private m_FloodZoneTypes As InsCollection(Of FloodZoneType)
        <DataMember(Name:="Forms")>
        Private m_Forms As InsCollection(Of Form)
        <DataMember(Name:="FormTypes")>
        Private m_FormTypes As InsCollection(Of FormType)
        <DataMember(Name:="FoundationTypes")>
        Private m_FoundationTypes As InsCollection(Of FoundationType)
        <DataMember(Name:="FuelTypes")>
        Private m_FuelTypes As InsCollection(Of FuelType)
        <DataMember(Name:="GeneralFloaterTypes")>
        Private m_GeneralFloaterTypes As InsCollection(Of GeneralFloaterType)
        <DataMember(Name:="GeoCodeOverrides")>
        Private m_GeoCodeOverrides As InsCollection(Of GeoCodeOverride)
        <DataMember(Name:="GeoCodeRequireds")>
        Private m_GeoCodeRequireds As InsCollection(Of GeoCodeRequired)
        <DataMember(Name:="GeoCodeTypes")>
        Private m_GeoCodeTypes As InsCollection(Of GeoCodeType)
        <DataMember(Name:="GroupTypes")>
        Private m_GroupTypes As InsCollection(Of GroupType)
        <DataMember(Name:="HAGTypes")>
        Private m_HAGTypes As InsCollection(Of HAGType)
        <DataMember(Name:="HeatingTypes")>
        Private m_HeatingTypes As InsCollection(Of HeatingType)
        <DataMember(Name:="HomeBasedBusinessBusinessLocationTypes")>
        Private m_HomeBasedBusinessBusinessLocationTypes As InsCollection(Of HomeBasedBusinessBusinessLocationType)
        <DataMember(Name:="HomeBasedBusinessClassCodes")>
        Private m_HomeBasedBusinessClassCodes As InsCollection(Of HomeBasedBusinessClassCode)
        <DataMember(Name:="HomeBasedBusinessClassificationTypes")>
        Private m_HomeBasedBusinessClassificationTypes As InsCollection(Of HomeBasedBusinessClassificationType)
        <DataMember(Name:="HomeBasedBusinessCoverageTypes")>
        Private m_HomeBasedBusinessCoverageTypes As InsCollection(Of HomeBasedBusinessCoverageType)
        <DataMember(Name:="HomeBasedBusinessFormOfBusinessTypes")>
        Private m_HomeBasedBusinessFormOfBusinessTypes As InsCollection(Of HomeBasedBusinessFormOfBusinessType)
        <DataMember(Name:="Horsepowers")>
        Private m_Horsepowers As InsCollection(Of Horsepower)
        <DataMember(Name:="HpCcTypes")>
        Private m_HpCcTypes As InsCollection(Of HpCcType)
        <DataMember(Name:="HullDeductibleClassI")>
        Private m_HullDeductibleClassI As InsCollection(Of HullDeductibleClassI)
        <DataMember(Name:="HullDeductibleClassII")>
        Private m_HullDeductibleClassII As InsCollection(Of HullDeductibleClassII)
        <DataMember(Name:="HullTypeClassI")>
        Private m_HullTypeClassI As InsCollection(Of HullTypeClassI)
        <DataMember(Name:="HullTypeClassII")>
        Private m_HullTypeClassII As InsCollection(Of HullTypeClassII)
        <DataMember(Name:="HurricaneConstructionTypes")>
        Private m_HurricaneConstructionTypes As InsCollection(Of HurricaneConstructionType)
        <DataMember(Name:="HurricaneDeckTypes")>
        Private m_HurricaneDeckTypes As InsCollection(Of HurricaneDeckType)
        <DataMember(Name:="HurricaneInspectionTypes")>
        Private m_HurricaneInspectionTypes As InsCollection(Of HurricaneInspectionType)
        <DataMember(Name:="HurricaneInternalPressures")>
        Private m_HurricaneInternalPressures As InsCollection(Of HurricaneInternalPressure)
        <DataMember(Name:="HurricaneMinimumLoadTypes")>
        Private m_HurricaneMinimumLoadTypes As InsCollection(Of HurricaneMinimumLoadType)
        <DataMember(Name:="HurricanePressureTypes")>
        Private m_HurricanePressureTypes As InsCollection(Of HurricanePressureType)
        <DataMember(Name:="HurricaneProtectionTypes")>
        Private m_HurricaneProtectionTypes As InsCollection(Of HurricaneProtectionType)
        <DataMember(Name:="HurricaneResistantTypes")>
        Private m_HurricaneResistantTypes As InsCollection(Of HurricaneResistantType)
        <DataMember(Name:="HurricaneRoofTypes")>
        Private m_HurricaneRoofTypes As InsCollection(Of HurricaneRoofType)
        <DataMember(Name:="HurricaneTerritoryExposures")>
        Private m_HurricaneTerritoryExposures As InsCollection(Of HurricaneTerritoryExposure)
        <DataMember(Name:="HurricaneWallConnectionTypes")>
        Private m_HurricaneWallConnectionTypes As InsCollection(Of HurricaneWallConnectionType)
        <DataMember(Name:="HurricaneWaterTypes")>
        Private m_HurricaneWaterTypes As InsCollection(Of HurricaneWaterType)
        <DataMember(Name:="HurricaneWindSpeeds")>
        Private m_HurricaneWindSpeeds As InsCollection(Of HurricaneWindSpeed)
        <DataMember(Name:="HurricaneWindSpeedTypes")>
        Private m_HurricaneWindSpeedTypes As InsCollection(Of HurricaneWindSpeedType)
        <DataMember(Name:="IncidentalCoverageTypes")>
        Private m_IncidentalCoverageTypes As InsCollection(Of IncidentalCoverageType)
        <DataMember(Name:="InclusionExclusionCoverageAppliesToTypes")>
        Private m_InclusionExclusionCoverageAppliesToTypes As InsCollection(Of InclusionExclusionCoverageAppliesToType)
        <DataMember(Name:="InclusionExclusionCoverageTypes")>
        Private m_InclusionExclusionCoverageTypes As InsCollection(Of InclusionExclusionCoverageType)
        <DataMember(Name:="InclusionExclusionLiabilityCoverageTypes")>
        Private m_InclusionExclusionLiabilityCoverageTypes As InsCollection(Of InclusionExclusionLiabilityCoverageType)
        <DataMember(Name:="InclusionExclusionProgramTypes")>
        Private m_InclusionExclusionProgramTypes As InsCollection(Of InclusionExclusionProgramType)
        <DataMember(Name:="InclusionExclusionScheduledItemParagraphReferenceTypes")>
        Private m_InclusionExclusionScheduledItemParagraphReferenceTypes As InsCollection(Of InclusionExclusionScheduledItemParagraphReferenceType)
        <DataMember(Name:="InclusionExclusionScheduledItemPositionTitleTypes")>
        Private m_InclusionExclusionScheduledItemPositionTitleTypes As InsCollection(Of InclusionExclusionScheduledItemPositionTitleType)
        <DataMember(Name:="InclusionExclusionScheduledItemPropertyTypes")>
        Private m_InclusionExclusionScheduledItemPropertyTypes As InsCollection(Of InclusionExclusionScheduledItemPropertyType)
        <DataMember(Name:="InclusionExclusionScheduledItemPropertyExclusionTypes")>
        Private m_InclusionExclusionScheduledItemPropertyExclusionTypes As InsCollection(Of InclusionExclusionScheduledItemPropertyExclusionType)
        <DataMember(Name:="InclusionExclusionScheduledItemTypes")>
        Private m_InclusionExclusionScheduledItemTypes As InsCollection(Of InclusionExclusionScheduledItemType)
        <DataMember(Name:="InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypes")>
        Private m_InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypes As InsCollection(Of InclusionExclusionScheduledItemWaiverOfSubrogationAmountType)
        <DataMember(Name:="InclusionExclusionTypes")>
        Private m_InclusionExclusionTypes As InsCollection(Of InclusionExclusionType)
        ''' <summary>
        ''' The wire name is IncreasedCostOfLoss, while the field is m_IncreasedCostOfLosses. Only
        ''' the Name has to stay fixed.
        ''' </summary>
        <DataMember(Name:="IncreasedCostOfLoss")>
        Private m_IncreasedCostOfLosses As InsCollection(Of IncreasedCostOfLoss)
        <DataMember(Name:="IncreasedLimits")>
        Private m_IncreasedLimits As InsCollection(Of IncreasedLimit)
        <DataMember(Name:="IncreaseVacantPremiumTypes")>
        Private m_IncreaseVacantPremiumTypes As InsCollection(Of IncreaseVacantPremiumType)
        <DataMember(Name:="IndemnityOptionTypes")>
        Private m_IndemnityOptionTypes As InsCollection(Of IndemnityOptionType)
        <DataMember(Name:="InlandMarineTypes")>
        Private m_InlandMarineTypes As InsCollection(Of InlandMarineType)
        <DataMember(Name:="InflationGuardTypes")>
        Private m_InflationGuardTypes As InsCollection(Of InflationGuardType)
        <DataMember(Name:="InspectionFeeTypes")>
        Private m_InspectionFeeTypes As InsCollection(Of InspectionFeeType)
        <DataMember(Name:="InsuranceLapsedTypes")>
        Private m_InsuranceLapsedTypes As InsCollection(Of InsuranceLapsedType)
        ''' <summary>
        ''' The field is plural, but the wire name is the singular
        ''' InsuranceRiskServicesInspectionType. The Name is what existing payloads match on.
        ''' </summary>
        <DataMember(Name:="InsuranceRiskServicesInspectionType")>
        Private m_InsuranceRiskServicesInspectionTypes As InsCollection(Of InsuranceRiskServicesInspectionType)
        <DataMember(Name:="InsuranceScoreTypes")>
        Private m_InsuranceScoreTypes As InsCollection(Of InsuranceScoreType)
        <DataMember(Name:="InsuranceScoreCreditTypes")>
        Private m_InsuranceScoreCreditTypes As InsCollection(Of InsuranceScoreCreditType)
        <DataMember(Name:="InsuredIsTypes")>
        Private m_InsuredIsTypes As InsCollection(Of InsuredIsType)
        <DataMember(Name:="InterfaceXslMaps")>
        Private m_InterfaceXslMaps As InsCollection(Of InterfaceXslMaps)
        <DataMember(Name:="IssueExceptions")>
        Private m_IssueExceptions As InsCollection(Of IssueException)
        <DataMember(Name:="IssueStatuses")>
        Private m_IssueStatuses As InsCollection(Of IssueStatus)
        <DataMember(Name:="KeroseneHeaterTypes")>
        Private m_KeroseneHeaterTypes As InsCollection(Of KeroseneHeaterType)
        <DataMember(Name:="LengthTypes")>
        Private m_LengthTypes As InsCollection(Of LengthType)
        <DataMember(Name:="LessorsLiabilityTypes")>
        Private m_LessorsLiabilityTypes As InsCollection(Of LessorsLiabilityType)
        <DataMember(Name:="LiabilityDetailGroupTypes")>
        Private m_LiabilityDetailGroupTypes As InsCollection(Of LiabilityDetailGroupType)
        <DataMember(Name:="LiabilityDetailOptionTypes")>
        Private m_LiabilityDetailOptionTypes As InsCollection(Of LiabilityDetailOptionType)
        <DataMember(Name:="LiabilityLimits")>
        Private m_LiabilityLimits As InsCollection(Of LiabilityLimit)
        <DataMember(Name:="LiabilityOptions")>
        Private m_LiabilityOptions As InsCollection(Of LiabilityOption)
        ''' <summary>
        ''' The wire name ends in Types, but the items are LiabilitySurchargeGroup.
        ''' </summary>
        <DataMember(Name:="LiabilitySurchargeGroupTypes")>
        Private m_LiabilitySurchargeGroupTypes As InsCollection(Of LiabilitySurchargeGroup)
        <DataMember(Name:="LiabilityTypes")>
        Private m_LiabilityTypes As InsCollection(Of LiabilityType)
        <DataMember(Name:="LicenseStatuses")>
        Private m_LicenseStatuses As InsCollection(Of LicenseStatus)
        <DataMember(Name:="LicenseTypes")>
        Private m_LicenseTypes As InsCollection(Of LicenseType)
        <DataMember(Name:="LimitTypes")>
        Private m_LimitTypes As InsCollection(Of LimitType)
        <DataMember(Name:="LimitedPerilsCategoryTypes")>
        Private m_LimitedPerilsCategoryTypes As InsCollection(Of LimitedPerilsCategoryType)
        <DataMember(Name:="LimitsOnLossPaymentsTypes")>
        Private m_LimitsOnLossPaymentsTypes As InsCollection(Of LimitsOnLossPaymentsType)
        <DataMember(Name:="LiquorLiabilityClassCodeTypes")>
        Private m_LiquorLiabilityClassCodeTypes As InsCollection(Of LiquorLiabilityClassCodeType)
        <DataMember(Name:="LivestockTypes")>
        Private m_LivestockTypes As InsCollection(Of LivestockType)
        <DataMember(Name:="LoadingChargeTypes")>
        Private m_LoadingChargeTypes As InsCollection(Of LoadingChargeType)
        <DataMember(Name:="LocationAcreageCountyTypes")>
        Private m_LocationAcreageCountyTypes As InsCollection(Of LocationAcreageCountyType)
        <DataMember(Name:="LocationAcreageTypes")>
        Private m_LocationAcreageTypes As InsCollection(Of LocationAcreageType)
        ''' <summary>
        ''' The wire name has a lower-case c in "Locationcost", unlike the field. Element names are
        ''' matched case-sensitively, so this exact spelling must stay for data already written
        ''' under it to load into this field.
        ''' </summary>
        <DataMember(Name:="LocationcostEstimatorSourceTypes")>
        Private m_LocationCostEstimatorSourceTypes As InsCollection(Of LocationCostEstimatorSourceType)
        <DataMember(Name:="LocationDefaults")>
        Private m_LocationDefaults As InsCollection(Of LocationDefault)
        <DataMember(Name:="LocationTypes")>
        Private m_LocationTypes As InsCollection(Of LocationType)
        <DataMember(Name:="LocationUnderwritingCodes")>
        Private m_LocationUnderwritingCodes As InsCollection(Of LocationUnderwritingCode)
        <DataMember(Name:="LossCreditDebitTypes")>
        Private m_LossCreditDebitTypes As InsCollection(Of LossCreditDebitType)
        <DataMember(Name:="LossDevelopmentFactorTypes")>
        Private m_LossDevelopmentFactorTypes As InsCollection(Of LossDevelopmentFactorType)
        <DataMember(Name:="LossDevelopmentTypes")>
        Private m_LossDevelopmentTypes As InsCollection(Of LossDevelopmentType)
        <DataMember(Name:="LossFreeTypes")>
        Private m_LossFreeTypes As InsCollection(Of LossFreeType)
        <DataMember(Name:="LossHistoryComboAdditionTypes")>
        Private m_LossHistoryComboAdditionTypes As InsCollection(Of LossHistoryComboAdditionType)
        <DataMember(Name:="LossHistoryLocationTypes")>
        Private m_LossHistoryLocationTypes As InsCollection(Of LossHistoryLocationType)
        <DataMember(Name:="LossHistoryRequireds")>
        Private m_LossHistoryRequireds As InsCollection(Of LossHistoryRequired)
        <DataMember(Name:="LossHistorySources")>
        Private m_LossHistorySources As InsCollection(Of LossHistorySource)
        <DataMember(Name:="LossHistoryStatusTypes")>
        Private m_LossHistoryStatusTypes As InsCollection(Of LossHistoryStatusType)
        <DataMember(Name:="LossHistorySurcharges")>
        Private m_LossHistorySurcharges As InsCollection(Of LossHistorySurcharge)
        <DataMember(Name:="LossHistoryTypeOfLosses")>
        Private m_LossHistoryTypeOfLosses As InsCollection(Of LossHistoryTypeOfLoss)
        <DataMember(Name:="LossHistoryViolationClassTypes")>
        Private m_LossHistoryViolationClassTypes As InsCollection(Of LossHistoryViolationClassType)
        <DataMember(Name:="LossHistoryViolationCodeTypes")>
        Private m_LossHistoryViolationCodeTypes As InsCollection(Of LossHistoryViolationCodeType)
        <DataMember(Name:="MajorConvictionLevelOneTypes")>
        Private m_MajorConvictionLevelOneTypes As InsCollection(Of MajorConvictionLevelOneType)
        <DataMember(Name:="MajorConvictionLevelTwoTypes")>
        Private m_MajorConvictionLevelTwoTypes As InsCollection(Of MajorConvictionLevelTwoType)
        <DataMember(Name:="MajorSurchargeTypes")>
        Private m_MajorSurchargeTypes As InsCollection(Of MajorSurchargeType)
        <DataMember(Name:="ManualReviews")>
        Private m_ManualReviews As InsCollection(Of ManualReview)
        <DataMember(Name:="ManuscriptEndorsementCoverageTypes")>
        Private m_ManuscriptEndorsementCoverageTypes As InsCollection(Of ManuscriptEndorsementCoverageType)
        <DataMember(Name:="MasonryTypes")>
        Private m_MasonryTypes As InsCollection(Of MasonryType)
        <DataMember(Name:="MasonryVeneerLimitationPercentageTypes")>
        Private m_MasonryVeneerLimitationPercentageTypes As InsCollection(Of MasonryVeneerLimitationPercentageType)
        <DataMember(Name:="MedicalPaymentsTypes")>
        Private m_MedicalPaymentsTypes As InsCollection(Of MedicalPaymentsType)
        <DataMember(Name:="MetroRequestTypes")>
        Private m_MetroRequestTypes As InsCollection(Of MetroRequestType)
        <DataMember(Name:="MIBReportTypes")>
        Private m_MIBReportTypes As InsCollection(Of MIBReportType)
        <DataMember(Name:="MIBSupplementTypes")>
        Private m_MIBSupplementTypes As InsCollection(Of MIBSupplementType)
        <DataMember(Name:="MileageRangeTypes")>
        Private m_MileageRangeTypes As InsCollection(Of MileageRangeType)
        <DataMember(Name:="MilitaryTypes")>
        Private m_MilitaryTypes As InsCollection(Of MilitaryType)
        <DataMember(Name:="MinimumPercentageRentedUsedTypes")>
        Private m_MinimumPercentageRentedUsedTypes As InsCollection(Of MinimumPercentageRentedUsedType)
        <DataMember(Name:="MiningPropertiesBusinessIncomeTypes")>
        Private m_MiningPropertiesBusinessIncomeTypes As InsCollection(Of MiningPropertiesBusinessIncomeType)
        <DataMember(Name:="MinorSurchargeTypes")>
        Private m_MinorSurchargeTypes As InsCollection(Of MinorSurchargeType)
        <DataMember(Name:="MiscellaneousLiabilityTypes")>
        Private m_MiscellaneousLiabilityTypes As InsCollection(Of MiscellaneousLiabilityType)
        <DataMember(Name:="MobileFarmTypes")>
        Private m_MobileFarmTypes As InsCollection(Of MobileFarmType)
        <DataMember(Name:="MobileHomeContentsCoverageTypes")>
        Private m_MobileHomeContentsCoverageTypes As InsCollection(Of MobileHomeContentsCoverageType)
        <DataMember(Name:="MobileHomeCookingLocations")>
        Private m_MobileHomeCookingLocations As InsCollection(Of MobileHomeCookingLocation)
        <DataMember(Name:="MobileHomeExteriorConstructionTypes")>
        Private m_MobileHomeExteriorConstructionTypes As InsCollection(Of MobileHomeExteriorConstructionType)
        <DataMember(Name:="MobileHomeFoundationConstructionTypes")>
        Private m_MobileHomeFoundationConstructionTypes As InsCollection(Of MobileHomeFoundationConstructionType)
        <DataMember(Name:="MobileHomeSkirtTypes")>
        Private m_MobileHomeSkirtTypes As InsCollection(Of MobileHomeSkirtType)
        <DataMember(Name:="MobileHomeTieDownTypes")>
        Private m_MobileHomeTieDownTypes As InsCollection(Of MobileHomeTieDownType)
        <DataMember(Name:="MobileHomeWiringTypes")>
        Private m_MobileHomeWiringTypes As InsCollection(Of MobileHomeWiringType)
        <DataMember(Name:="ModifierOptions")>
        Private m_ModifierOptions As InsCollection(Of ModifierOption)
        <DataMember(Name:="ModifierTypes")>
        Private m_ModifierTypes As InsCollection(Of ModifierType)
        <DataMember(Name:="MonthlyPeriodTypes")>
        Private m_MonthlyPeriodTypes As InsCollection(Of MonthlyPeriodType)
        <DataMember(Name:="MotorTypes")>
        Private m_MotorTypes As InsCollection(Of MotorType)
        <DataMember(Name:="MotorUseTypes")>
        Private m_MotorUseTypes As InsCollection(Of MotorUseType)
        ''' <summary>
        ''' Protected, unlike most of the lists, so derived classes can use it directly. Reducing it
        ''' to Private would break any derived class that does.
        ''' </summary>
        <DataMember(Name:="MultipleInsuranceCoverageTypes")>
        Protected m_MultipleInsuranceCoverageTypes As InsCollection(Of MultipleInsuranceCoverageType)
        <DataMember(Name:="NamedInsuredsBusinessTypes")>
        Private m_NamedInsuredsBusinessTypes As InsCollection(Of NamedInsuredsBusinessType)
        <DataMember(Name:="NavigationalLimitTypes")>
        Private m_NavigationalLimitTypes As InsCollection(Of NavigationalLimitType)
        <DataMember(Name:="NCIUATypes")>
        Private m_NCIUATypes As InsCollection(Of NCIUAType)
        <DataMember(Name:="NonBoundErrors")>
        Private m_NonBoundErrors As InsCollection(Of NonBoundError)
        <DataMember(Name:="NumberInHouseholdTypes")>
        Private m_NumberInHouseholdTypes As InsCollection(Of NumberInHouseholdType)
        <DataMember(Name:="NumberOfChimneysTypes")>
        Private m_NumberOfChimneysTypes As InsCollection(Of NumberOfChimneysType)
        <DataMember(Name:="NumberOfDaysTypes")>
        Private m_NumberOfDaysTypes As InsCollection(Of NumberOfDaysType)
        ''' <summary>
        ''' The doubled s in NumberOfFamiliess is part of the wire name. It has to stay for existing
        ''' payloads to map here, as with NumberOfLossess, NumberOfUnitss and StudentMiless.
        ''' </summary>
        <DataMember(Name:="NumberOfFamiliess")>
        Private m_NumberOfFamiliess As InsCollection(Of NumberOfFamilies)
        <DataMember(Name:="NumberOfLossess")>
        Private m_NumberOfLossess As InsCollection(Of NumberOfLosses)
        <DataMember(Name:="NumberOfPoolTablesTypes")>
        Private m_NumberOfPoolTablesTypes As InsCollection(Of NumberOfPoolTablesType)
        <DataMember(Name:="NumberOfStoriesTypes")>
        Private m_NumberOfStoriesTypes As InsCollection(Of NumberOfStoriesType)
        <DataMember(Name:="NumberOfUnitss")>
        Private m_NumberOfUnitss As InsCollection(Of NumberOfUnits)
        <DataMember(Name:="OccupancyCodes")>
        Private m_OccupancyCodes As InsCollection(Of OccupancyCode)
        <DataMember(Name:="OccupancyStatuses")>
        Private m_OccupancyStatuses As InsCollection(Of OccupancyStatus)
        <DataMember(Name:="OccupancyTypes")>
        Private m_OccupancyTypes As InsCollection(Of OccupancyType)
        <DataMember(Name:="OccupationTypes")>
        Private m_OccupationTypes As InsCollection(Of OccupationType)
        <DataMember(Name:="OpeningProtectionTypes")>
        Private m_OpeningProtectionTypes As InsCollection(Of OpeningProtectionType)
        <DataMember(Name:="OperationTypes")>
        Private m_OperationTypes As InsCollection(Of OperationType)
        <DataMember(Name:="OperatorAgeTypes")>
        Private m_OperatorAgeTypes As InsCollection(Of OperatorAgeType)
        <DataMember(Name:="OperatorTypes")>
        Private m_OperatorTypes As InsCollection(Of OperatorType)
        <DataMember(Name:="OperatorUseTypes")>
        Private m_OperatorUseTypes As InsCollection(Of OperatorUseType)
        <DataMember(Name:="OrdinaryPayrollTypes")>
        Private m_OrdinaryPayrollTypes As InsCollection(Of OrdinaryPayrollType)
        <DataMember(Name:="OtherCoveragesTypes")>
        Private m_OtherCoveragesTypes As InsCollection(Of OtherCoveragesType)
        <DataMember(Name:="OtherThanCollisionSubTypes")>
        Private m_OtherThanCollisionSubTypes As InsCollection(Of OtherThanCollisionSubType)
        <DataMember(Name:="OtherInsuranceCarrierTypes")>
        Private m_OtherInsuranceCarrierTypes As InsCollection(Of OtherInsuranceCarrierType)
        <DataMember(Name:="OtherThanCollisionTypes")>
        Private m_OtherThanCollisionTypes As InsCollection(Of OtherThanCollisionType)
        <DataMember(Name:="OverrideDepositPremiumReasonTypes")>
        Private m_OverrideDepositPremiumReasonTypes As InsCollection(Of OverrideDepositPremiumReasonType)
        ''' <summary>
        ''' The wire name ends in Types, but the items are OwnerInformation.
        ''' </summary>
        <DataMember(Name:="OwnerInformationTypes")>
        Private m_OwnerInformationTypes As InsCollection(Of OwnerInformation)
        <DataMember(Name:="OwnerTypes")>
        Private m_OwnerTypes As InsCollection(Of OwnerType)
        <DataMember(Name:="PackageModificationAssignmentTypes")>
        Private m_PackageModificationAssignmentTypes As InsCollection(Of PackageModificationAssignmentType)
        <DataMember(Name:="PackageTypes")>
        Private m_PackageTypes As InsCollection(Of PackageType)
        <DataMember(Name:="PassengerLiabilityTypes")>
        Private m_PassengerLiabilityTypes As InsCollection(Of PassengerLiabilityType)
        <DataMember(Name:="PerformanceTypes")>
        Private m_PerformanceTypes As InsCollection(Of PerformanceType)
        <DataMember(Name:="PersonalFloaterTypes")>
        Private m_PersonalFloaterTypes As InsCollection(Of PersonalFloaterType)
        <DataMember(Name:="PersonalLiabilityTypes")>
        Private m_PersonalLiabilityTypes As InsCollection(Of PersonalLiabilityType)
        <DataMember(Name:="PersonalPropertyRateGradeTypes")>
        Private m_PersonalPropertyRateGradeTypes As InsCollection(Of PersonalPropertyRateGradeType)
        <DataMember(Name:="PersonalPropertyRateGroupTypes")>
        Private m_PersonalPropertyRateGroupTypes As InsCollection(Of PersonalPropertyRateGroupType)
        <DataMember(Name:="PersonalPropertyTypes")>
        Private m_PersonalPropertyTypes As InsCollection(Of PersonalPropertyType)
        <DataMember(Name:="PersonsInHouseholds")>
        Private m_PersonsInHouseholds As InsCollection(Of PersonsInHousehold)
        <DataMember(Name:="PilotCertificationTypes")>
        Private m_PilotCertificationTypes As InsCollection(Of PilotCertificationType)
        <DataMember(Name:="PilotHistoryTypes")>
        Private m_PilotHistoryTypes As InsCollection(Of PilotHistoryType)
        <DataMember(Name:="PIPMedicalExpenseDeductibles")>
        Private m_PIPMedicalExpenseDeductibles As InsCollection(Of PIPMedicalExpenseDeductible)
        <DataMember(Name:="PIPMedicalExpenseDeductibleOptions")>
        Private m_PIPMedicalExpenseDeductibleOptions As InsCollection(Of PIPMedicalExpenseDeductibleOption)
        <DataMember(Name:="PIPTypes")>
        Private m_PIPTypes As InsCollection(Of PIPType)
        <DataMember(Name:="PIPWorkLossPersons")>
        Private m_PIPWorkLossPersons As InsCollection(Of PIPWorkLossPerson)
        ''' <summary>
        ''' The wire name PolicyAgencyFlagsCodes does not follow the item type PolicyAgencyFlag.
        ''' Only the Name is matched on the wire.
        ''' </summary>
        <DataMember(Name:="PolicyAgencyFlagsCodes")>
        Private m_PolicyAgencyFlagsCodes As InsCollection(Of PolicyAgencyFlag)
        <DataMember(Name:="PolicyAuditStatuses")>
        Private m_PolicyAuditStatuses As InsCollection(Of PolicyAuditStatus)
        <DataMember(Name:="PolicyExceptionTypes")>
        Private m_PolicyExceptionTypes As InsCollection(Of PolicyExceptionType)
        <DataMember(Name:="PolicyModificationTypes")>
        Private m_PolicyModificationTypes As InsCollection(Of PolicyModificationType)
        <DataMember(Name:="PolicyTerms")>
        Private m_PolicyTerms As InsCollection(Of PolicyTerm)
        <DataMember(Name:="PolicyTermUserTypes")>
        Private m_PolicyTermUserTypes As InsCollection(Of PolicyTermUserType)
        <DataMember(Name:="PolicyTypes")>
        Private m_PolicyTypes As InsCollection(Of PolicyType)
        <DataMember(Name:="PolicyTypeCoverageCodeVersionLinks")>
        Private m_PolicyTypeCoverageCodeVersionLinks As InsCollection(Of PolicyTypeCoverageCodeVersionLink)
        <DataMember(Name:="PolicyUnderwritingCodes")>
        Private m_PolicyUnderwritingCodes As InsCollection(Of PolicyUnderwritingCode)
        <DataMember(Name:="PolicyUnderwritingCodeClassificationTypeVersionLinks")>
        Private m_PolicyUnderwritingCodeClassificationTypeVersionLinks As InsCollection(Of PolicyUnderwritingCodeClassificationTypeVersionLink)
        <DataMember(Name:="PowerSupplyTypes")>
        Private m_PowerSupplyTypes As InsCollection(Of PowerSupplyType)
        <DataMember(Name:="PowerTypes")>
        Private m_PowerTypes As InsCollection(Of PowerType)
        <DataMember(Name:="PredictiveScoreGroupTypes")>
        Private m_PredictiveScoreGroupTypes As InsCollection(Of PredictiveScoreGroupType)
        <DataMember(Name:="PreferredPartners")>
        Private m_PreferredPartners As InsCollection(Of PreferredPartner)
        <DataMember(Name:="PremisesTypes")>
        Private m_PremisesTypes As InsCollection(Of PremisesType)
        <DataMember(Name:="PremiumAdjustmentPeriodTypes")>
        Private m_PremiumAdjustmentPeriodTypes As InsCollection(Of PremiumAdjustmentPeriodType)
        <DataMember(Name:="PremiumChargeTypes")>
        Private m_PremiumChargeTypes As InsCollection(Of PremiumChargeType)
        <DataMember(Name:="PreviousEmploymentDurationTypes")>
        Private m_PreviousEmploymentDurationTypes As InsCollection(Of PreviousEmploymentDurationType)
        ''' <summary>
        ''' The field is plural, but the wire name is the singular PreviousInsurer. The Name is what
        ''' existing payloads match on.
        ''' </summary>
        <DataMember(Name:="PreviousInsurer")>
        Private m_PreviousInsurers As InsCollection(Of PreviousInsurer)
        <DataMember(Name:="PriceNewTypes")>
        Private m_PriceNewTypes As InsCollection(Of PriceNewType)
        <DataMember(Name:="PrimaryHeatingTypes")>
        Private m_PrimaryHeatingTypes As InsCollection(Of PrimaryHeatingType)
        <DataMember(Name:="PriorCarrierDurationTypes")>
        Private m_PriorCarrierDurationTypes As InsCollection(Of PriorCarrierDurationType)
        <DataMember(Name:="PriorCarrierPreviousInsurers")>
        Private m_PriorCarrierPreviousInsurers As InsCollection(Of PriorCarrierPreviousInsurer)
        <DataMember(Name:="PriorCarrierRollovers")>
        Private m_PriorCarrierRollovers As InsCollection(Of PriorCarrierRollover)
        <DataMember(Name:="PriorCarrierTypes")>
        Private m_PriorCarrierTypes As InsCollection(Of PriorCarrierType)
        <DataMember(Name:="ProblemPolicyAccountReasons")>
        Private m_ProblemPolicyAccountReasons As InsCollection(Of ProblemPolicyAccountReason)
        <DataMember(Name:="ProfessionalLiabilityTypes")>
        Private m_ProfessionalLiabilityTypes As InsCollection(Of ProfessionalLiabilityType)
        <DataMember(Name:="ProfessionalTypes")>
        Private m_ProfessionalTypes As InsCollection(Of ProfessionalType)
        <DataMember(Name:="ProgramTypes")>
        Private m_ProgramTypes As InsCollection(Of ProgramType)
        <DataMember(Name:="ProgramTypeCoverageCodeVersionIncludedLimits")>
        Private m_ProgramTypeCoverageCodeVersionIncludedLimits As InsCollection(Of ProgramTypeCoverageCodeVersionIncludedLimit)
        <DataMember(Name:="ProgramTypeCoverageCodeVersionLimits")>
        Private m_ProgramTypeCoverageCodeVersionLimits As InsCollection(Of ProgramTypeCoverageCodeVersionLimit)
        <DataMember(Name:="PropertyClassificationTypes")>
        Private m_PropertyClassificationTypes As InsCollection(Of PropertyClassificationType)
        <DataMember(Name:="PropertyInspectionConditionProblems")>
        Private m_PropertyInspectionConditionProblems As InsCollection(Of PropertyInspectionConditionProblem)
        <DataMember(Name:="PropertyInspectionITVProblems")>
        Private m_PropertyInspectionITVProblems As InsCollection(Of PropertyInspectionItvProblem)
        <DataMember(Name:="PropertyInspectionVacantSales")>
        Private m_PropertyInspectionVacantSales As InsCollection(Of PropertyInspectionVacantSale)
        <DataMember(Name:="PropertyInspectionVendors")>
        Private m_PropertyInspectionVendors As InsCollection(Of PropertyInspectionVendor)
        <DataMember(Name:="PropertyInterestTypes")>
        Private m_PropertyInterestTypes As InsCollection(Of PropertyInterestType)
        <DataMember(Name:="ProtectionClasses")>
        Private m_ProtectionClasses As InsCollection(Of ProtectionClass)
        <DataMember(Name:="ProtectiveDeviceConnectionTypes")>
        Private m_ProtectiveDeviceConnectionTypes As InsCollection(Of ProtectiveDeviceConnectionType)
        <DataMember(Name:="ProtectiveDeviceConstructionTypes")>
        Private m_ProtectiveDeviceConstructionTypes As InsCollection(Of ProtectiveDeviceConstructionType)
        <DataMember(Name:="ProtectiveDeviceTypes")>
        Private m_ProtectiveDeviceTypes As InsCollection(Of ProtectiveDeviceType)
        <DataMember(Name:="ProtectiveDeviceTypeClassifications")>
        Private m_ProtectiveDeviceTypeClassifications As InsCollection(Of ProtectiveDeviceTypeClassification)
        <DataMember(Name:="PublicProtectionTypes")>
        Private m_PublicProtectionTypes As InsCollection(Of PublicProtectionType)
        <DataMember(Name:="PurchaseTypes")>
        Private m_PurchaseTypes As InsCollection(Of PurchaseType)
        <DataMember(Name:="QuestionnaireRiskTypes")>
        Private m_QuestionnaireRiskTypes As InsCollection(Of QuestionnaireRiskType)
        <DataMember(Name:="RadiusTypes")>
        Private m_RadiusTypes As InsCollection(Of RadiusType)
        <DataMember(Name:="RateInformationTypes")>
        Private m_RateInformationTypes As InsCollection(Of RateInformationType)
        <DataMember(Name:="RateStatusTypes")>
        Private m_RateStatusTypes As InsCollection(Of RateStatusType)
        <DataMember(Name:="RatingConstructionProtectionCodeTypes")>
        Private m_RatingConstructionProtectionCodeTypes As InsCollection(Of RatingConstructionProtectionCodeType)
        <DataMember(Name:="RatingProcedureTypes")>
        Private m_RatingProcedureTypes As InsCollection(Of RatingProcedureType)
        <DataMember(Name:="RatingTypes")>
        Private m_RatingTypes As InsCollection(Of RatingType)
        <DataMember(Name:="RecreationalVehicleTypes")>
        Private m_RecreationalVehicleTypes As InsCollection(Of RecreationalVehicleType)
        ''' <summary>
        ''' These three referral lists are Protected, so derived classes can use them directly. This
        ''' one also has a singular wire name, ReferralApprovedBy, for a plural field, and that Name
        ''' must stay as it is.
        ''' </summary>
        <DataMember(Name:="ReferralApprovedBy")>
        Protected m_ReferralApprovedBys As InsCollection(Of ReferralApprovedBy)
        <DataMember(Name:="ReferralReasonTypes")>
        Protected m_ReferralReasonTypes As InsCollection(Of ReferralReasonType)
        <DataMember(Name:="ReferralTypes")>
        Protected m_ReferralTypes As InsCollection(Of ReferralType)
        <DataMember(Name:="ReinstateFeeTypes")>
        Private m_ReinstateFeeTypes As InsCollection(Of ReinstateFeeType)
        <DataMember(Name:="RegisteredOwnerTypes")>
        Private m_RegisteredOwnerTypes As InsCollection(Of RegisteredOwnerType)
        <DataMember(Name:="RejectionPIPWorkLosses")>
        Private m_RejectionPIPWorkLosses As InsCollection(Of RejectionPIPWorkLoss)
        <DataMember(Name:="RelationshipTypes")>
        Private m_RelationshipTypes As InsCollection(Of RelationshipType)
        ''' <summary>
        ''' This list has the same item type as m_RelationshipTypes but is a separate field with its
        ''' own element name. The three relationship lists are filled, serialized and read
        ''' independently, so one can be Nothing or empty while another has items.
        ''' </summary>
        <DataMember(Name:="RelationshipTypes_es")>
        Private m_RelationshipTypes_es As InsCollection(Of RelationshipType)
        ''' <summary>
        ''' This is another separate list of the same item type. Its element name must stay distinct
        ''' from the other two, or two members would collide under one name in the contract.
        ''' </summary>
        <DataMember(Name:="RelationshipTypes_fr")>
        Private m_RelationshipTypes_fr As InsCollection(Of RelationshipType)
        <DataMember(Name:="RentalFrequencyTypes")>
        Private m_RentalFrequencyTypes As InsCollection(Of RentalFrequencyType)
        <DataMember(Name:="RentedToOthersTypes")>
        Private m_RentedToOthersTypes As InsCollection(Of RentedToOthersType)
        <DataMember(Name:="ReplacementValues")>
        Private m_ReplacementValues As InsCollection(Of ReplacementValue)
        <DataMember(Name:="ReportAgencyTypes")>
        Private m_ReportAgencyTypes As InsCollection(Of ReportAgencyType)
        <DataMember(Name:="ReportingPeriodTypes")>
        Private m_ReportingPeriodTypes As InsCollection(Of ReportingPeriodType)
        <DataMember(Name:="ResidenceInfoDetailTypes")>
        Private m_ResidenceInfoDetailTypes As InsCollection(Of ResidenceInfoDetailType)
        <DataMember(Name:="ResidentialBusinessTypes")>
        Private m_ResidentialBusinessTypes As InsCollection(Of ResidentialBusinessType)
        <DataMember(Name:="RestorationMonths")>
        Private m_RestorationMonths As InsCollection(Of RestorationMonth)
        <DataMember(Name:="RestraintTypes")>
        Private m_RestraintTypes As InsCollection(Of RestraintType)
        <DataMember(Name:="RewriteFeeTypes")>
        Private m_RewriteFeeTypes As InsCollection(Of RewriteFeeType)
        <DataMember(Name:="RiskCharacteristicTypes")>
        Private m_RiskCharacteristicTypes As InsCollection(Of RiskCharacteristicType)
        <DataMember(Name:="RiskGradeDefinitionTypes")>
        Private m_RiskGradeDefinitionTypes As InsCollection(Of RiskGradeDefinitionType)
        <DataMember(Name:="RiskGradeSelectionTypes")>
        Private m_RiskGradeSelectionTypes As InsCollection(Of RiskGradeSelectionType)
        <DataMember(Name:="RiskTypes")>
        Private m_RiskTypes As InsCollection(Of RiskType)
        <DataMember(Name:="RoofCoverTypes")>
        Private m_RoofCoverTypes As InsCollection(Of RoofCoverType)
        <DataMember(Name:="RoofDeckAttachments")>
        Private m_RoofDeckAttachments As InsCollection(Of RoofDeckAttachment)
        <DataMember(Name:="RoofDeckAttachmentTypes")>
        Private m_RoofDeckAttachmentTypes As InsCollection(Of RoofDeckAttachmentType)
        <DataMember(Name:="RoofDeckConstructions")>
        Private m_RoofDeckConstructions As InsCollection(Of RoofDeckConstruction)
        <DataMember(Name:="RoofingMaterialTypes")>
        Private m_RoofingMaterialTypes As InsCollection(Of RoofingMaterialType)
        <DataMember(Name:="RoofShapeTypes")>
        Private m_RoofShapeTypes As InsCollection(Of RoofShapeType)
        <DataMember(Name:="RoofTypes")>
        Private m_RoofTypes As InsCollection(Of RoofType)
        <DataMember(Name:="RoofWallConnectionTypes")>
        Private m_RoofWallConnectionTypes As InsCollection(Of RoofWallConnectionType)
        <DataMember(Name:="RVDeductibleTypes")>
        Private m_RVDeductibleTypes As InsCollection(Of RVDeductibleType)
        <DataMember(Name:="RVWatercraftTypes")>
        Private m_RVWatercraftTypes As InsCollection(Of RVWatercraftType)
        <DataMember(Name:="ScheduledItemsCategories")>
        Private m_ScheduledItemsCategories As InsCollection(Of ScheduledItemsCategory)
        <DataMember(Name:="ScheduledItemsCombos")>
        Private m_ScheduledItemsCombos As InsCollection(Of ScheduledItemsCombo)
        <DataMember(Name:="ScheduledItemsTypes")>
        Private m_ScheduledItemsTypes As InsCollection(Of ScheduledItemsType)
        <DataMember(Name:="ScheduledRatingTypes")>
        Private m_ScheduledRatingTypes As InsCollection(Of ScheduledRatingType)
        <DataMember(Name:="ScheduledRatingReasonTypes")>
        Private m_ScheduledRatingReasonTypes As InsCollection(Of ScheduledRatingReasonType)
        <DataMember(Name:="SeatingCapacityTypes")>
        Private m_SeatingCapacityTypes As InsCollection(Of SeatingCapacityType)
        <DataMember(Name:="SecondaryClassTypes")>
        Private m_SecondaryClassTypes As InsCollection(Of SecondaryClassType)
        <DataMember(Name:="SecondaryClassUsageTypes")>
        Private m_SecondaryClassUsageTypes As InsCollection(Of SecondaryClassUsageType)
        <DataMember(Name:="SecondaryHeatingTypes")>
        Private m_SecondaryHeatingTypes As InsCollection(Of SecondaryHeatingType)
        <DataMember(Name:="SecuredCommunityTypes")>
        Private m_SecuredCommunityTypes As InsCollection(Of SecuredCommunityType)
        <DataMember(Name:="ShutterTypes")>
        Private m_ShutterTypes As InsCollection(Of ShutterType)
        <DataMember(Name:="SizeTypes")>
        Private m_SizeTypes As InsCollection(Of SizeType)
        <DataMember(Name:="SnowballErrors")>
        Private m_SnowballErrors As InsCollection(Of SnowballError)
        <DataMember(Name:="SnowplowOperationsTypes")>
        Private m_SnowplowOperationsTypes As InsCollection(Of SnowplowOperationsType)
        <DataMember(Name:="SpaceHeaterTypes")>
        Private m_SpaceHeaterTypes As InsCollection(Of SpaceHeaterType)
        <DataMember(Name:="SpecialClassCodeTypes")>
        Private m_SpecialClassCodeTypes As InsCollection(Of SpecialClassCodeType)
        <DataMember(Name:="SpeciesTypes")>
        Private m_SpeciesTypes As InsCollection(Of SpeciesType)
        <DataMember(Name:="SpecifiedPerilsTypes")>
        Private m_SpecifiedPerilsTypes As InsCollection(Of SpecifiedPerilsType)
        <DataMember(Name:="SprinklerTypes")>
        Private m_SprinklerTypes As InsCollection(Of SprinklerType)
        <DataMember(Name:="SR22Types")>
        Private m_SR22Types As InsCollection(Of SR22Type)
        <DataMember(Name:="SR50FilingRequiredTypes")>
        Private m_SR50FilingRequiredTypes As InsCollection(Of SR50FilingRequiredType)
        <DataMember(Name:="StateActTypes")>
        Private m_StateActTypes As InsCollection(Of StateActType)
        <DataMember(Name:="SteelTypes")>
        Private m_SteelTypes As InsCollection(Of SteelType)
        <DataMember(Name:="StorageContainerTypes")>
        Private m_StorageContainerTypes As InsCollection(Of StorageContainerType)
        <DataMember(Name:="StorageTypes")>
        Private m_StorageTypes As InsCollection(Of StorageType)
        <DataMember(Name:="StormShutterTypes")>
        Private m_StormShutterTypes As InsCollection(Of StormShutterType)
        <DataMember(Name:="StructureTypes")>
        Private m_StructureTypes As InsCollection(Of StructureType)
        <DataMember(Name:="StructureUsages")>
        Private m_StructureUsages As InsCollection(Of StructureUsage)
        ''' <summary>
        ''' The doubled s in StudentMiless is part of the wire name and has to stay for existing
        ''' payloads to map here.
        ''' </summary>
        <DataMember(Name:="StudentMiless")>
        Private m_StudentMiless As InsCollection(Of StudentMiles)
        <DataMember(Name:="StudentTypes")>
        Private m_StudentTypes As InsCollection(Of StudentType)
        ''' <summary>
        ''' This declaration sits out of alphabetical order among the S names. The order has no
        ''' effect, because the serializer orders members by Name, not by position in the file.
        ''' </summary>
        <DataMember(Name:="StabilityTypes")>
        Private m_StabilityTypes As InsCollection(Of StabilityType)
        <DataMember(Name:="SubLineCodeTypes")>
        Private m_SubLineCodeTypes As InsCollection(Of SubLineCodeType)
        <DataMember(Name:="SubTypeTypes")>
        Private m_SubTypeTypes As InsCollection(Of SubTypeType)
        <DataMember(Name:="SuperiorRiskTypes")>
        Private m_SuperiorRiskTypes As InsCollection(Of SuperiorRiskType)
        <DataMember(Name:="SwimmingPoolLocationTypes")>
        Private m_SwimmingPoolLocationTypes As InsCollection(Of SwimmingPoolLocationType)
        <DataMember(Name:="TransactionReasons")>
        Private m_TransactionReasons As InsCollection(Of TransactionReason)
        <DataMember(Name:="TerritoryExposures")>
        Private m_TerritoryExposures As InsCollection(Of TerritoryExposure)
        <DataMember(Name:="TerritoryGroups")>
        Private m_TerritoryGroups As InsCollection(Of TerritoryGroup)
        <DataMember(Name:="TerritoryTypes")>
        Private m_TerritoryTypes As InsCollection(Of TerritoryType)
        <DataMember(Name:="TheftInstallationTypes")>
        Private m_TheftInstallationTypes As InsCollection(Of TheftInstallationType)
        <DataMember(Name:="TheftLiabilityLimits")>
        Private m_TheftLiabilityLimits As InsCollection(Of TheftLiabilityLimit)
        <DataMember(Name:="TheftLimitTypes")>
        Private m_TheftLimitTypes As InsCollection(Of TheftLimitType)
        <DataMember(Name:="TheftRates")>
        Private m_TheftRates As InsCollection(Of TheftRate)
        <DataMember(Name:="ThirdPartyDesigneeTypes")>
        Private m_ThirdPartyDesigneeTypes As InsCollection(Of ThirdPartyDesigneeType)
        <DataMember(Name:="TierTypes")>
        Private m_TierTypes As InsCollection(Of TierType)
        <DataMember(Name:="TimePeriodTypes")>
        Private m_TimePeriodTypes As InsCollection(Of TimePeriodType)
        <DataMember(Name:="TortTypes")>
        Private m_TortTypes As InsCollection(Of TortType)
        <DataMember(Name:="TownshipCodeTypes")>
        Private m_TownshipCodeTypes As InsCollection(Of TownshipCodeType)
        <DataMember(Name:="TrailerTypes")>
        Private m_TrailerTypes As InsCollection(Of TrailerType)
        <DataMember(Name:="TransportTypes")>
        Private m_TransportTypes As InsCollection(Of TransportType)
        <DataMember(Name:="TypeOfLosses")>
        Private m_TypeOfLosses As InsCollection(Of TypeOfLoss)
        <DataMember(Name:="TypeOfStorageTypes")>
        Private m_TypeOfStorageTypes As InsCollection(Of TypeOfStorageType)
        <DataMember(Name:="ULClassificationTypes")>
        Private m_ULClassificationTypes As InsCollection(Of ULClassificationType)
        <DataMember(Name:="USCitizenTypes")>
        Private m_USCitizenTypes As InsCollection(Of USCitizenType)
        <DataMember(Name:="UsageTypes")>
        Private m_UsageTypes As InsCollection(Of UsageType)
        <DataMember(Name:="UseCodeTypes")>
        Private m_UseCodeTypes As InsCollection(Of UseCodeType)
        <DataMember(Name:="UnderwritingTabControlTypes")>
        Private m_UnderwritingTabControlTypes As InsCollection(Of UnderwritingTabControlType)
        <DataMember(Name:="UnitFloorTypes")>
        Private m_UnitFloorTypes As InsCollection(Of UnitFloorType)
        <DataMember(Name:="ValuationMethodTypes")>
        Private m_ValuationMethodTypes As InsCollection(Of ValuationMethodType)
        <DataMember(Name:="ValueCodeTypes")>
        Private m_ValueCodeTypes As InsCollection(Of ValueCodeType)
        <DataMember(Name:="VaultDoorTypes")>
        Private m_VaultDoorTypes As InsCollection(Of VaultDoorType)
        <DataMember(Name:="VehicleAnnualMilesTypes")>
        Private m_VehicleAnnualMilesTypes As InsCollection(Of VehicleAnnualMilesType)
        <DataMember(Name:="VehicleInfoLookupTypes")>
        Private m_VehicleInfoLookupTypes As InsCollection(Of VehicleInfoLookupType)
        <DataMember(Name:="VehicleNonownedCodes")>
        Private m_VehicleNonownedCodes As InsCollection(Of VehicleNonownedCode)
        <DataMember(Name:="VehicleRatingTypes")>
        Private m_VehicleRatingTypes As InsCollection(Of VehicleRatingType)
        <DataMember(Name:="VehicleTitleStatusTypes")>
        Private m_VehicleTitleStatusTypes As InsCollection(Of VehicleTitleStatusType)
        <DataMember(Name:="VehicleTypes")>
        Private m_VehicleTypes As InsCollection(Of VehicleType)
        <DataMember(Name:="VehicleUseTypes")>
        Private m_VehicleUseTypes As InsCollection(Of VehicleUseType)
        <DataMember(Name:="VehicleValueTypes")>
        Private m_VehicleValueTypes As InsCollection(Of VehicleValueType)
        <DataMember(Name:="ViolationClassTypes")>
        Private m_ViolationClassTypes As InsCollection(Of ViolationClassType)
        <DataMember(Name:="ViolationCodeTypes")>
        Private m_ViolationCodeTypes As InsCollection(Of ViolationCodeType)
        <DataMember(Name:="ViolationConvictionTypes")>
        Private m_ViolationConvictionTypes As InsCollection(Of ViolationConvictionType)
        <DataMember(Name:="ViolationSources")>
        Private m_ViolationSources As InsCollection(Of ViolationSource)
        <DataMember(Name:="VMMTypes")>
        Private m_VMMTypes As InsCollection(Of VMMType)
        <DataMember(Name:="WaitingPeriodTypes")>
        Private m_WaitingPeriodTypes As InsCollection(Of WaitingPeriodType)
        <DataMember(Name:="WaiveVehicleInspectionReasons")>
        Private m_WaiveVehicleInspectionReasons As InsCollection(Of WaiveVehicleInspectionReason)
        <DataMember(Name:="WallMaterialTypes")>
        Private m_WallMaterialTypes As InsCollection(Of WallMaterialType)
        <DataMember(Name:="WarehouseConstructionTypes")>
        Private m_WarehouseConstructionTypes As InsCollection(Of WarehouseConstructionType)
        <DataMember(Name:="WarehouseProtectionClassTypes")>
        Private m_WarehouseProtectionClassTypes As InsCollection(Of WarehouseProtectionClassType)
        <DataMember(Name:="WatchmanServiceTypes")>
        Private m_WatchmanServiceTypes As InsCollection(Of WatchmanServiceType)
        <DataMember(Name:="WaterDamageLimitTypes")>
        Private m_WaterDamageLimitTypes As InsCollection(Of WaterDamageLimitType)
        <DataMember(Name:="WaterSupplyTypes")>
        Private m_WaterSupplyTypes As InsCollection(Of WaterSupplyType)
        <DataMember(Name:="WatercraftHullTypes")>
        Private m_WatercraftHullTypes As InsCollection(Of WatercraftHullType)
        <DataMember(Name:="WatercraftHullMaterialTypes")>
        Private m_WatercraftHullMaterialTypes As InsCollection(Of WatercraftHullMaterialType)
        <DataMember(Name:="WatercraftHullDesignTypes")>
        Private m_WatercraftHullDesignTypes As InsCollection(Of WatercraftHullDesignType)
        <DataMember(Name:="WatercraftHullFuelTankTypes")>
        Private m_WatercraftHullFuelTankTypes As InsCollection(Of WatercraftHullFuelTankType)
        <DataMember(Name:="WatercraftHullClassITypes")>
        Private m_WatercraftHullClassITypes As InsCollection(Of WatercraftHullClassIType)
        <DataMember(Name:="WatercraftHullClassIITypes")>
        Private m_WatercraftHullClassIITypes As InsCollection(Of WatercraftHullClassIIType)
        <DataMember(Name:="WatercraftTypes")>
        Private m_WatercraftTypes As InsCollection(Of WatercraftType)
        <DataMember(Name:="WatercraftUseTypes")>
        Private m_WatercraftUseTypes As InsCollection(Of WatercraftUseType)
        <DataMember(Name:="WindBorneDebrisTypes")>
        Private m_WindBorneDebrisTypes As InsCollection(Of WindBorneDebrisType)
        <DataMember(Name:="WindClassTypes")>
        Private m_WindClassTypes As InsCollection(Of WindClassType)
        <DataMember(Name:="WindPoolTypes")>
        Private m_WindPoolTypes As InsCollection(Of WindPoolType)
        <DataMember(Name:="WindProtectiveDevicesTypes")>
        Private m_WindProtectiveDevicesTypes As InsCollection(Of WindProtectiveDevicesType)
        <DataMember(Name:="WindowProtections")>
        Private m_WindowProtections As InsCollection(Of WindowProtection)
        <DataMember(Name:="WindResistiveTypes")>
        Private m_WindResistiveTypes As InsCollection(Of WindResistiveType)
        <DataMember(Name:="WindStormConstructionTypes")>
        Private m_WindStormConstructionTypes As InsCollection(Of WindStormConstructionType)
        <DataMember(Name:="WindStormCoverageTypes")>
        Private m_WindStormCoverageTypes As InsCollection(Of WindStormCoverageType)
        <DataMember(Name:="WoodStoveTypes")>
        Private m_WoodStoveTypes As InsCollection(Of WoodStoveType)
        <DataMember(Name:="WorkLossExclusions")>
        Private m_WorkLossExclusions As InsCollection(Of WorkLossExclusion)
        <DataMember(Name:="YearTypes")>
        Private m_YearTypes As InsCollection(Of YearType)
        ''' <summary>
        ''' This is the last list member. A new list needs its own DataMember with a Name not used
        ''' by any other member in the contract. Existing Names must be left unchanged so that
        ''' cached data and other tiers still load.
        ''' </summary>
        <DataMember(Name:="ZoneTypes")>
        Private m_ZoneTypes As InsCollection(Of ZoneType)

#End Region

    End Class

End Namespace
