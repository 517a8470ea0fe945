Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager

Partial Public Class VersionData
Inherits DataObjectBase

#Region " FIELDS "

''' <summary>
''' Each VersionData instance owns one lookup list per table, and every list starts empty rather
''' than Nothing, so a reader sees zero entries until something fills it. The element types are
''' written as Objects.VersionData.X because an unqualified VersionData.X inside this class would
''' bind to this class, not to the namespace that holds the item types. All fields are instance
''' fields, not Shared, so two VersionData objects never share a list. Building one object allocates
''' all of these collections at once.
''' </summary>
Private m_AccidentFrees As New InsCollection(Of Objects.VersionData.AccidentFree)
Private m_AccidentSurchargeTypes As New InsCollection(Of Objects.VersionData.AccidentSurchargeType)
Private m_AccidentsViolationsCategories As New InsCollection(Of Objects.VersionData.AccidentsViolationsCategory)
Private m_AccidentsViolationsTypes As New InsCollection(Of Objects.VersionData.AccidentsViolationsType)
Private m_AccreditedBuilderTypes As New InsCollection(Of Objects.VersionData.AccreditedBuilderType)
Private m_AdditionalInsuredTypes As New InsCollection(Of Objects.VersionData.AdditionalInsuredType)
Private m_AdditionalInterestTypes As New InsCollection(Of Objects.VersionData.AdditionalInterestType)
Private m_AdverseUnderwritingCodes As New InsCollection(Of Objects.VersionData.AdverseUnderwritingCode)
Private m_AggregateLiabilityIncrementTypes As New InsCollection(Of Objects.VersionData.AggregateLiabilityIncrementType)
Private m_AircraftUseTypes As New InsCollection(Of Objects.VersionData.AircraftUseType)
Private m_AirportBusinessTypes As New InsCollection(Of Objects.VersionData.AirportBusinessType)
Private m_AirportCategoryTypes As New InsCollection(Of Objects.VersionData.AirportCategoryType)
Private m_AlarmGradeTypes As New InsCollection(Of Objects.VersionData.AlarmGradeType)
Private m_AnnualIncomeTypes As New InsCollection(Of Objects.VersionData.AnnualIncomeType)
Private m_AnnualReceiptsTypes As New InsCollection(Of Objects.VersionData.AnnualReceiptsType)
Private m_AntiLockTypes As New InsCollection(Of Objects.VersionData.AntiLockType)
Private m_AntiTheftTypes As New InsCollection(Of Objects.VersionData.AntiTheftType)
Private m_APlusClaimTypes As New InsCollection(Of Objects.VersionData.APlusClaimType)
Private m_AppExcessRatesReasons As New InsCollection(Of Objects.VersionData.AppExcessRatesReason)
Private m_ApprovedFenceTypes As New InsCollection(Of Objects.VersionData.ApprovedFenceType)
Private m_ArchitecturalStyleTypes As New InsCollection(Of Objects.VersionData.ArchitecturalStyleType)
Private m_ASLTypes As New InsCollection(Of Objects.VersionData.ASLType)
Private m_AuditFrequencyTypes As New InsCollection(Of Objects.VersionData.AuditFrequencyType)
Private m_AuditTypes As New InsCollection(Of Objects.VersionData.AuditType)
Private m_AutoCoverageTypes As New InsCollection(Of Objects.VersionData.AutoCoverageType)
Private m_AutomaticIncreases As New InsCollection(Of Objects.VersionData.AutomaticIncrease)
Private m_AutomaticIncreasePercentTypes As New InsCollection(Of Objects.VersionData.AutomaticIncreasePercentType)
Private m_AutoSymbolTypes As New InsCollection(Of Objects.VersionData.AutoSymbolType)
Private m_BasicGroupIIRateTypes As New InsCollection(Of Objects.VersionData.BasicGroupIIRateType)
Private m_BasicGroupIISymbolTypes As New InsCollection(Of Objects.VersionData.BasicGroupIISymbolType)
Private m_BasicGroupIITerritoryTypes As New InsCollection(Of Objects.VersionData.BasicGroupIITerritoryType)
Private m_BasisTypes As New InsCollection(Of Objects.VersionData.BasisType)
Private m_BCEGCodes As New InsCollection(Of Objects.VersionData.BCEGCode)
Private m_BCEGTypes As New InsCollection(Of Objects.VersionData.BCEGType)
Private m_BillMethods As New InsCollection(Of Objects.VersionData.BillMethod)
Private m_BillTos As New InsCollection(Of Objects.VersionData.BillTo)
Private m_BlanketRatingOptionTypes As New InsCollection(Of Objects.VersionData.BlanketRatingOptionType)
Private m_BodyStyles As New InsCollection(Of Objects.VersionData.BodyStyle)
Private m_BodyTypes As New InsCollection(Of Objects.VersionData.BodyType)
Private m_BreedTypes As New InsCollection(Of Objects.VersionData.BreedType)
Private m_BuildingHeightTypes As New InsCollection(Of Objects.VersionData.BuildingHeightType)
Private m_BureauTypes As New InsCollection(Of Objects.VersionData.BureauType)
Private m_BurglaryAlarmSystemTypes As New InsCollection(Of Objects.VersionData.BurglaryAlarmSystemType)
Private m_BurglaryRobberyProtectiveSafeguardTypes As New InsCollection(Of Objects.VersionData.BurglaryRobberyProtectiveSafeguardType)
Private m_BusinessIncomeTypes As New InsCollection(Of Objects.VersionData.BusinessIncomeType)
Private m_BusinessPropertyLimits As New InsCollection(Of Objects.VersionData.BusinessPropertyLimit)
Private m_BusinessPropertyTypes As New InsCollection(Of Objects.VersionData.BusinessPropertyType)
Private m_BusinessPursuitTypes As New InsCollection(Of Objects.VersionData.BusinessPursuitType)
Private m_BusinessTypes As New InsCollection(Of Objects.VersionData.BusinessType)
Private m_BusinessUseCodeTypes As New InsCollection(Of Objects.VersionData.BusinessUseCodeType)
Private m_CatastropheExposureTypes As New InsCollection(Of Objects.VersionData.CatastropheExposureType)
Private m_CauseOfLossTypes As New InsCollection(Of Objects.VersionData.CauseOfLossType)
Private m_CCTypes As New InsCollection(Of Objects.VersionData.CCType)
Private m_CertificationTypes As New InsCollection(Of Objects.VersionData.CertificationType)
Private m_ChecklistTypes As New InsCollection(Of Objects.VersionData.ChecklistType)
''' <summary>
''' The field name is singular, but it holds a list of CityLimitsType items like every other field
''' here.
''' </summary>
Private m_CityLimitsType As New InsCollection(Of Objects.VersionData.CityLimitsType)
Private m_CivilAuthorityIncreasedCoveragePeriodTypes As New InsCollection(Of Objects.VersionData.CivilAuthorityIncreasedCoveragePeriodType)
Private m_ClaimAppraisalInstructions As New InsCollection(Of Objects.VersionData.ClaimAppraisalInstruction)
Private m_ClaimAppraisalStatuses As New InsCollection(Of Objects.VersionData.ClaimAppraisalStatus)
Private m_ClaimAppraisalTypes As New InsCollection(Of Objects.VersionData.ClaimAppraisalType)
Private m_ClaimBodyTypes As New InsCollection(Of Objects.VersionData.ClaimBodyType)
Private m_ClaimCloseIssueTypes As New InsCollection(Of Objects.VersionData.ClaimCloseIssueType)
Private m_ClaimClueDisps As New InsCollection(Of Objects.VersionData.ClaimClueDisp)
''' <summary>
''' The field name drops the Type suffix; the items are ClaimConditionCategoryType.
''' </summary>
Private m_ClaimConditionCategories As New InsCollection(Of Objects.VersionData.ClaimConditionCategoryType)
''' <summary>
''' The field name drops the Type suffix; the items are ClaimConditionType.
''' </summary>
Private m_ClaimConditions As New InsCollection(Of Objects.VersionData.ClaimConditionType)
Private m_ClaimDenialReasons As New InsCollection(Of Objects.VersionData.ClaimDenialReason)
Private m_ClaimFaults As New InsCollection(Of Objects.VersionData.ClaimFault)
''' <summary>
''' The element type ClaimForms is itself plural; each entry is one ClaimForms object.
''' </summary>
Private m_ClaimForms As New InsCollection(Of Objects.VersionData.ClaimForms)
Private m_ClaimLitigationBudgetPhases As New InsCollection(Of Objects.VersionData.ClaimLitigationBudgetPhase)
Private m_ClaimLitigationBudgetTasks As New InsCollection(Of Objects.VersionData.ClaimLitigationBudgetTask)
Private m_ClaimLitigationSuitTypes As New InsCollection(Of Objects.VersionData.ClaimLitigationSuitType)
Private m_ClaimLossDescriptionTypes As New InsCollection(Of Objects.VersionData.ClaimLossDescriptionType)
Private m_ClaimLossIndicatorTypes As New InsCollection(Of Objects.VersionData.ClaimLossIndicatorType)
Private m_ClaimLossTypes As New InsCollection(Of Objects.VersionData.ClaimLossType)
Private m_ClaimMotionSummaryJudgmentTypes As New InsCollection(Of Objects.VersionData.ClaimMotionSummaryJudgmentType)
Private m_ClaimNegotiationContactTypes As New InsCollection(Of Objects.VersionData.ClaimNegotiationContactType)
Private m_ClaimNegotiationLitigationTypes As New InsCollection(Of Objects.VersionData.ClaimNegotiationLitigationType)
Private m_ClaimNotifyUwTypes As New InsCollection(Of Objects.VersionData.ClaimNotifyUwType)
Private m_ClaimPIPNegotiationTypes As New InsCollection(Of Objects.VersionData.ClaimPIPNegotiationType)
Private m_ClaimReasonTypes As New InsCollection(Of Objects.VersionData.ClaimReasonType)
Private m_ClaimReportedBys As New InsCollection(Of Objects.VersionData.ClaimReportedBy)
Private m_ClaimReportedByMethods As New InsCollection(Of Objects.VersionData.ClaimReportedByMethod)
Private m_ClaimSalvageTypes As New InsCollection(Of Objects.VersionData.ClaimSalvageType)
Private m_ClaimSeverities As New InsCollection(Of Objects.VersionData.ClaimSeverity)
''' <summary>
''' A list of ClaimShellPolicyCoverageOption items; like the rest, it starts empty.
''' </summary>
Private m_ClaimShellPolicyCoverageOptions As New InsCollection(Of Objects.VersionData.ClaimShellPolicyCoverageOption)
Private m_ClaimTrackingTypes As New InsCollection(Of Objects.VersionData.ClaimTrackingType)
Private m_ClaimTransactionCategories As New InsCollection(Of Objects.VersionData.ClaimTransactionCategory)
''' <summary>
''' The items here are ClaimTransactionCategoryVersionType, a type distinct from the
''' ClaimTransactionCategory items held one field above. The two lists are separate and are filled
''' independently.
''' </summary>
Private m_ClaimTransactionCategoryVersionTypes As New InsCollection(Of Objects.VersionData.ClaimTransactionCategoryVersionType)
Private m_ClaimTransactionTrackingCodes As New InsCollection(Of Objects.VersionData.ClaimTransactionTrackingCode)
Private m_ClaimWitnessIncidentRelationships As New InsCollection(Of Objects.VersionData.ClaimWitnessIncidentRelationship)
Private m_ClaimantTypes As New InsCollection(Of Objects.VersionData.ClaimantType)
Private m_ClassificationTypes As New InsCollection(Of Objects.VersionData.ClassificationType)
Private m_ClassTypes As New InsCollection(Of Objects.VersionData.ClassType)
Private m_CoinsuranceTypes As New InsCollection(Of Objects.VersionData.CoinsuranceType)
Private m_CollisionTypes As New InsCollection(Of Objects.VersionData.CollisionType)
Private m_CombinationLockTypes As New InsCollection(Of Objects.VersionData.CombinationLockType)
Private m_CommercialOccupancyTypes As New InsCollection(Of Objects.VersionData.CommercialOccupancyType)
Private m_CommercialTypes As New InsCollection(Of Objects.VersionData.CommercialType)
Private m_CommunicationSupplyTypes As New InsCollection(Of Objects.VersionData.CommunicationSupplyType)
Private m_CompanyTypes As New InsCollection(Of Objects.VersionData.CompanyType)
Private m_CompletionTypes As New InsCollection(Of Objects.VersionData.CompletionType)
Private m_ComputationMethodTypes As New InsCollection(Of Objects.VersionData.ComputationMethodType)
Private m_ConditionTypes As New InsCollection(Of Objects.VersionData.ConditionType)
Private m_CondoRentalFrequencyTypes As New InsCollection(Of Objects.VersionData.CondoRentalFrequencyType)
Private m_CondoRentalManagedTypes As New InsCollection(Of Objects.VersionData.CondoRentalManagedType)
Private m_CondoRentedTypes As New InsCollection(Of Objects.VersionData.CondoRentedType)
Private m_ConsentToRateTypes As New InsCollection(Of Objects.VersionData.ConsentToRateType)
Private m_ConstructionStyleTypes As New InsCollection(Of Objects.VersionData.ConstructionStyleType)
Private m_ConstructionTypes As New InsCollection(Of Objects.VersionData.ConstructionType)
Private m_ContactReasonTypes As New InsCollection(Of Objects.VersionData.ContactReasonType)
Private m_ConveyanceTypes As New InsCollection(Of Objects.VersionData.ConveyanceType)
Private m_CoordinationOfBenefitsTypes As New InsCollection(Of Objects.VersionData.CoordinationOfBenefitsType)
Private m_CourseTypes As New InsCollection(Of Objects.VersionData.CourseType)
Private m_CoverageBasisTypes As New InsCollection(Of Objects.VersionData.CoverageBasisType)
''' <summary>
''' The field name is singular, but it holds a list of CoverageCodeVersionUserType items.
''' </summary>
Private m_CoverageCodeVersionUserType As New InsCollection(Of Objects.VersionData.CoverageCodeVersionUserType)
Private m_CoverageCodes As New InsCollection(Of Objects.VersionData.CoverageCode)
''' <summary>
''' A list of link items, CoverageCodeCoverageTypeLink, held apart from the CoverageCodes and
''' CoverageTypes lists. Nothing in this class keeps the three lists consistent with each other.
''' </summary>
Private m_CoverageCodeCoverageTypeLinks As New InsCollection(Of Objects.VersionData.CoverageCodeCoverageTypeLink)
''' <summary>
''' The items are CoverageCodeVersionIncludedLimit, a separate type from the CoverageLimit items
''' held two fields below.
''' </summary>
Private m_CoverageCodeVersionIncludedLimits As New InsCollection(Of Objects.VersionData.CoverageCodeVersionIncludedLimit)
Private m_CoverageFormTypes As New InsCollection(Of Objects.VersionData.CoverageFormType)
Private m_CoverageLimits As New InsCollection(Of Objects.VersionData.CoverageLimit)
Private m_CoverageTypes As New InsCollection(Of Objects.VersionData.CoverageType)
Private m_CreditFactorTypes As New InsCollection(Of Objects.VersionData.CreditFactorType)
Private m_CreditScoreLookups As New InsCollection(Of Objects.VersionData.CreditScoreLookup)
Private m_CreditScoreRequireds As New InsCollection(Of Objects.VersionData.CreditScoreRequired)
Private m_CTRBreakoutTypes As New InsCollection(Of Objects.VersionData.CTRBreakoutType)
Private m_CurrentResidenceTypes As New InsCollection(Of Objects.VersionData.CurrentResidenceType)
''' <summary>
''' Deductibles, DeductibleCategoryTypes, DeductiblePerTypes and DeductibleTypes are four unrelated
''' lists as far as this class goes; no field refers to another.
''' </summary>
Private m_Deductibles As New InsCollection(Of Objects.VersionData.Deductible)
Private m_DeductibleCategoryTypes As New InsCollection(Of Objects.VersionData.DeductibleCategoryType)
Private m_DeductiblePerTypes As New InsCollection(Of Objects.VersionData.DeductiblePerType)
Private m_DeductibleTypes As New InsCollection(Of Objects.VersionData.DeductibleType)
''' <summary>
''' DependentCoverages, DependentCoverageConditions and DependentCoverageTargets are kept as three
''' flat lists rather than nested, each with its own element type.
''' </summary>
Private m_DependentCoverages As New InsCollection(Of Objects.VersionData.DependentCoverage)
Private m_DependentCoverageConditions As New InsCollection(Of Objects.VersionData.DependentCoverageCondition)
Private m_DependentCoverageTargets As New InsCollection(Of Objects.VersionData.DependentCoverageTarget)
Private m_DescriptionOfOperationsTypes As New InsCollection(Of Objects.VersionData.DescriptionOfOperationsType)
Private m_DiagramCodeTypes As New InsCollection(Of Objects.VersionData.DiagramCodeType)
Private m_DiscountSurchargeOverrideFactorTypes As New InsCollection(Of Objects.VersionData.DiscountSurchargeOverrideFactorType)
Private m_DistanceBandTypes As New InsCollection(Of Objects.VersionData.DistanceBandType)
Private m_DistanceToWaters As New InsCollection(Of Objects.VersionData.DistanceToWater)
Private m_DistanceTypes As New InsCollection(Of Objects.VersionData.DistanceType)
Private m_DivingBoardTypes As New InsCollection(Of Objects.VersionData.DivingBoardType)
''' <summary>
''' The items are DoesYardRateApply objects, without the Type suffix that the field name carries.
''' </summary>
Private m_DoesYardRateApplyTypes As New InsCollection(Of Objects.VersionData.DoesYardRateApply)
Private m_DoorTypes As New InsCollection(Of Objects.VersionData.DoorType)
Private m_DriverTypes As New InsCollection(Of Objects.VersionData.DriverType)
Private m_DrivecamContractTypes As New InsCollection(Of Objects.VersionData.DrivecamContractType)
Private m_DriveTypes As New InsCollection(Of Objects.VersionData.DriveType)
Private m_DriverExcludeReasons As New InsCollection(Of Objects.VersionData.DriverExcludeReason)
Private m_DriverExcludeTypes As New InsCollection(Of Objects.VersionData.DriverExcludeType)
Private m_DriverOccupationTypes As New InsCollection(Of Objects.VersionData.DriverOccupationType)
Private m_DriverTrainingProgramTypes As New InsCollection(Of Objects.VersionData.DriverTrainingProgramType)
Private m_DuplicateRecordsTypes As New InsCollection(Of Objects.VersionData.DuplicateRecordsType)
Private m_DwellingLocationTypes As New InsCollection(Of Objects.VersionData.DwellingLocationType)
Private m_DwellingTypes As New InsCollection(Of Objects.VersionData.DwellingType)
Private m_DwellingUseTypes As New InsCollection(Of Objects.VersionData.DwellingUseType)
Private m_EarthquakeBuildingClassificationTypes As New InsCollection(Of Objects.VersionData.EarthquakeBuildingClassificationType)
''' <summary>
''' The items are EarthquakeDeductible, a separate type from the Deductible items in m_Deductibles.
''' </summary>
Private m_EarthquakeDeductibles As New InsCollection(Of Objects.VersionData.EarthquakeDeductible)
Private m_EarthquakeZones As New InsCollection(Of Objects.VersionData.EarthquakeZone)
Private m_ECTypes As New InsCollection(Of Objects.VersionData.ECType)
Private m_EducationTypes As New InsCollection(Of Objects.VersionData.EducationType)
Private m_ElectronicStabilityTypes As New InsCollection(Of Objects.VersionData.ElectronicStabilityType)
Private m_ElevationGradeTypes As New InsCollection(Of Objects.VersionData.ElevationGradeType)
Private m_EmployeeTheftScheduleTypes As New InsCollection(Of Objects.VersionData.EmployeeTheftScheduleType)
Private m_EmployerBusinessTypes As New InsCollection(Of Objects.VersionData.EmployerBusinessType)
Private m_EmploymentDurationTypes As New InsCollection(Of Objects.VersionData.EmploymentDurationType)
Private m_EngineTypes As New InsCollection(Of Objects.VersionData.EngineType)
Private m_EntityTypes As New InsCollection(Of Objects.VersionData.EntityType)
Private m_ExceptedCauseOfLossTypes As New InsCollection(Of Objects.VersionData.ExceptedCauseOfLossType)
Private m_ExclusionTypes As New InsCollection(Of Objects.VersionData.ExclusionType)
Private m_ExhibitEMailTypes As New InsCollection(Of Objects.VersionData.ExhibitEMailType)
Private m_ExhibitPhoneTypes As New InsCollection(Of Objects.VersionData.ExhibitPhoneType)
Private m_ExperienceCredits As New InsCollection(Of Objects.VersionData.ExperienceCredit)
Private m_ExperienceRatingPeriodStatusTypes As New InsCollection(Of Objects.VersionData.ExperienceRatingPeriodStatusType)
Private m_ExperienceRatingPeriodTypes As New InsCollection(Of Objects.VersionData.ExperienceRatingPeriodType)
Private m_ExperienceRatingTypes As New InsCollection(Of Objects.VersionData.ExperienceRatingType)
''' <summary>
''' VB identifiers are case-insensitive, so this field already takes the name
''' m_ExtendedNumberOfDaysTypes; declaring a field under that spelling would not compile. The
''' element type is ExtendedNumberOfDaysType.
''' </summary>
Private m_ExtendedNumberofDaysTypes As New InsCollection(Of Objects.VersionData.ExtendedNumberOfDaysType)
Private m_ExtendedPeriodOfIndemnityOptionTypes As New InsCollection(Of Objects.VersionData.ExtendedPeriodOfIndemnityOptionType)
Private m_ExtendedPeriodTypes As New InsCollection(Of Objects.VersionData.ExtendedPeriodType)
Private m_ExtendFarmIncomeOptionTypes As New InsCollection(Of Objects.VersionData.ExtendFarmIncomeOptionType)
Private m_ExtendNonOwnershipRatingTypes As New InsCollection(Of Objects.VersionData.ExtendNonOwnershipRatingType)
Private m_ExtentOfProtectionTypes As New InsCollection(Of Objects.VersionData.ExtentOfProtectionType)
Private m_FaithfulPerformanceOfDutyTypes As New InsCollection(Of Objects.VersionData.FaithfulPerformanceOfDutyType)
''' <summary>
''' The element type FamilyUnits is plural; each entry is one FamilyUnits object.
''' </summary>
Private m_FamilyUnits As New InsCollection(Of Objects.VersionData.FamilyUnits)
Private m_FarmTypes As New InsCollection(Of Objects.VersionData.FarmType)
Private m_FarmConstructionTypes As New InsCollection(Of Objects.VersionData.FarmConstructionType)
Private m_FarmDescriptionTypes As New InsCollection(Of Objects.VersionData.FarmDescriptionType)
Private m_FarmedByTypes As New InsCollection(Of Objects.VersionData.FarmedByType)
Private m_FarmProtectionClassTypes As New InsCollection(Of Objects.VersionData.FarmProtectionClassType)
Private m_FarmSizeTypes As New InsCollection(Of Objects.VersionData.FarmSizeType)
Private m_FarmStructureTypes As New InsCollection(Of Objects.VersionData.FarmStructureType)
Private m_FarmUseCodeTypes As New InsCollection(Of Objects.VersionData.FarmUseCodeType)
Private m_FellowEmployeeCoverageTypes As New InsCollection(Of Objects.VersionData.FellowEmployeeCoverageType)
Private m_FilingActionTypes As New InsCollection(Of Objects.VersionData.FilingActionType)
Private m_FilingRequiredTypes As New InsCollection(Of Objects.VersionData.FilingRequiredType)
Private m_FilingStatusTypes As New InsCollection(Of Objects.VersionData.FilingStatusType)
Private m_FireAlarmTypes As New InsCollection(Of Objects.VersionData.FireAlarmType)
Private m_FireBurglarAlarmTypes As New InsCollection(Of Objects.VersionData.FireBurglarAlarmType)
Private m_FireDepartmentDistanceTypes As New InsCollection(Of Objects.VersionData.FireDepartmentDistanceType)
Private m_FireDistrictNames As New InsCollection(Of Objects.VersionData.FireDistrictName)
Private m_FireHydrantDistances As New InsCollection(Of Objects.VersionData.FireHydrantDistance)
Private m_FireplaceTypes As New InsCollection(Of Objects.VersionData.FireplaceType)
Private m_FloodZoneTypes As New InsCollection(Of Objects.VersionData.FloodZoneType)
Private m_Forms As New InsCollection(Of Objects.VersionData.Form)
Private m_FormTypes As New InsCollection(Of Objects.VersionData.FormType)
Private m_FoundationTypes As New InsCollection(Of Objects.VersionData.FoundationType)
Private m_FuelTypes As New InsCollection(Of Objects.VersionData.FuelType)
Private m_GeneralFloaterTypes As New InsCollection(Of Objects.VersionData.GeneralFloaterType)
Private m_GeoCodeOverrides As New InsCollection(Of Objects.VersionData.GeoCodeOverride)
Private m_GeoCodeRequireds As New InsCollection(Of Objects.VersionData.GeoCodeRequired)
Private m_GeoCodeTypes As New InsCollection(Of Objects.VersionData.GeoCodeType)
Private m_GroupTypes As New InsCollection(Of Objects.VersionData.GroupType)
Private m_HAGTypes As New InsCollection(Of Objects.VersionData.HAGType)
Private m_HeatingTypes As New InsCollection(Of Objects.VersionData.HeatingType)
Private m_HomeBasedBusinessBusinessLocationTypes As New InsCollection(Of Objects.VersionData.HomeBasedBusinessBusinessLocationType)
Private m_HomeBasedBusinessClassCodes As New InsCollection(Of Objects.VersionData.HomeBasedBusinessClassCode)
Private m_HomeBasedBusinessClassificationTypes As New InsCollection(Of Objects.VersionData.HomeBasedBusinessClassificationType)
Private m_HomeBasedBusinessCoverageTypes As New InsCollection(Of Objects.VersionData.HomeBasedBusinessCoverageType)
Private m_HomeBasedBusinessFormOfBusinessTypes As New InsCollection(Of Objects.VersionData.HomeBasedBusinessFormOfBusinessType)
Private m_Horsepowers As New InsCollection(Of Objects.VersionData.Horsepower)
Private m_HpCcTypes As New InsCollection(Of Objects.VersionData.HpCcType)
''' <summary>
''' The next four fields keep the singular type name as the field name, but each one is a list of
''' that type.
''' </summary>
Private m_HullDeductibleClassI As New InsCollection(Of Objects.VersionData.HullDeductibleClassI)
Private m_HullDeductibleClassII As New InsCollection(Of Objects.VersionData.HullDeductibleClassII)
Private m_HullTypeClassI As New InsCollection(Of Objects.VersionData.HullTypeClassI)
Private m_HullTypeClassII As New InsCollection(Of Objects.VersionData.HullTypeClassII)
Private m_HurricaneConstructionTypes As New InsCollection(Of Objects.VersionData.HurricaneConstructionType)
Private m_HurricaneDeckTypes As New InsCollection(Of Objects.VersionData.HurricaneDeckType)
Private m_HurricaneInspectionTypes As New InsCollection(Of Objects.VersionData.HurricaneInspectionType)
Private m_HurricaneInternalPressures As New InsCollection(Of Objects.VersionData.HurricaneInternalPressure)
Private m_HurricaneMinimumLoadTypes As New InsCollection(Of Objects.VersionData.HurricaneMinimumLoadType)
Private m_HurricanePressureTypes As New InsCollection(Of Objects.VersionData.HurricanePressureType)
Private m_HurricaneProtectionTypes As New InsCollection(Of Objects.VersionData.HurricaneProtectionType)
Private m_HurricaneResistantTypes As New InsCollection(Of Objects.VersionData.HurricaneResistantType)
Private m_HurricaneRoofTypes As New InsCollection(Of Objects.VersionData.HurricaneRoofType)
Private m_HurricaneTerritoryExposures As New InsCollection(Of Objects.VersionData.HurricaneTerritoryExposure)
Private m_HurricaneWallConnectionTypes As New InsCollection(Of Objects.VersionData.HurricaneWallConnectionType)
Private m_HurricaneWaterTypes As New InsCollection(Of Objects.VersionData.HurricaneWaterType)
Private m_HurricaneWindSpeeds As New InsCollection(Of Objects.VersionData.HurricaneWindSpeed)
Private m_HurricaneWindSpeedTypes As New InsCollection(Of Objects.VersionData.HurricaneWindSpeedType)
Private m_IncidentalCoverageTypes As New InsCollection(Of Objects.VersionData.IncidentalCoverageType)
Private m_InclusionExclusionCoverageAppliesToTypes As New InsCollection(Of Objects.VersionData.InclusionExclusionCoverageAppliesToType)
Private m_InclusionExclusionCoverageTypes As New InsCollection(Of Objects.VersionData.InclusionExclusionCoverageType)
Private m_InclusionExclusionLiabilityCoverageTypes As New InsCollection(Of Objects.VersionData.InclusionExclusionLiabilityCoverageType)
Private m_InclusionExclusionProgramTypes As New InsCollection(Of Objects.VersionData.InclusionExclusionProgramType)
''' <summary>
''' The InclusionExclusionScheduledItem fields from here through the waiver amount types each hold
''' their own element type. None is nested under m_InclusionExclusionScheduledItemTypes.
''' </summary>
Private m_InclusionExclusionScheduledItemParagraphReferenceTypes As New InsCollection(Of Objects.VersionData.InclusionExclusionScheduledItemParagraphReferenceType)
Private m_InclusionExclusionScheduledItemPositionTitleTypes As New InsCollection(Of Objects.VersionData.InclusionExclusionScheduledItemPositionTitleType)
Private m_InclusionExclusionScheduledItemPropertyTypes As New InsCollection(Of Objects.VersionData.InclusionExclusionScheduledItemPropertyType)
Private m_InclusionExclusionScheduledItemPropertyExclusionTypes As New InsCollection(Of Objects.VersionData.InclusionExclusionScheduledItemPropertyExclusionType)
Private m_InclusionExclusionScheduledItemTypes As New InsCollection(Of Objects.VersionData.InclusionExclusionScheduledItemType)
Private m_InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypes As New InsCollection(Of Objects.VersionData.InclusionExclusionScheduledItemWaiverOfSubrogationAmountType)
Private m_InclusionExclusionTypes As New InsCollection(Of Objects.VersionData.InclusionExclusionType)
Private m_IncreasedCostOfLosses As New InsCollection(Of Objects.VersionData.IncreasedCostOfLoss)
Private m_IncreasedLimits As New InsCollection(Of Objects.VersionData.IncreasedLimit)
Private m_IncreaseVacantPremiumTypes As New InsCollection(Of Objects.VersionData.IncreaseVacantPremiumType)
Private m_IndemnityOptionTypes As New InsCollection(Of Objects.VersionData.IndemnityOptionType)
Private m_InlandMarineTypes As New InsCollection(Of Objects.VersionData.InlandMarineType)
Private m_InflationGuardTypes As New InsCollection(Of Objects.VersionData.InflationGuardType)
Private m_InspectionFeeTypes As New InsCollection(Of Objects.VersionData.InspectionFeeType)
Private m_InsuranceLapsedTypes As New InsCollection(Of Objects.VersionData.InsuranceLapsedType)
Private m_InsuranceRiskServicesInspectionTypes As New InsCollection(Of Objects.VersionData.InsuranceRiskServicesInspectionType)
Private m_InsuranceScoreTypes As New InsCollection(Of Objects.VersionData.InsuranceScoreType)
Private m_InsuranceScoreCreditTypes As New InsCollection(Of Objects.VersionData.InsuranceScoreCreditType)
Private m_InsuredIsTypes As New InsCollection(Of Objects.VersionData.InsuredIsType)
''' <summary>
''' The element type InterfaceXslMaps is plural; each entry is one InterfaceXslMaps object.
''' </summary>
Private m_InterfaceXslMaps As New InsCollection(Of Objects.VersionData.InterfaceXslMaps)
Private m_IssueExceptions As New InsCollection(Of Objects.VersionData.IssueException)
Private m_IssueStatuses As New InsCollection(Of Objects.VersionData.IssueStatus)
Private m_KeroseneHeaterTypes As New InsCollection(Of Objects.VersionData.KeroseneHeaterType)
Private m_LengthTypes As New InsCollection(Of Objects.VersionData.LengthType)
Private m_LessorsLiabilityTypes As New InsCollection(Of Objects.VersionData.LessorsLiabilityType)
Private m_LiabilityDetailGroupTypes As New InsCollection(Of Objects.VersionData.LiabilityDetailGroupType)
Private m_LiabilityDetailOptionTypes As New InsCollection(Of Objects.VersionData.LiabilityDetailOptionType)
Private m_LiabilityLimits As New InsCollection(Of Objects.VersionData.LiabilityLimit)
Private m_LiabilityOptions As New InsCollection(Of Objects.VersionData.LiabilityOption)
''' <summary>
''' The items are LiabilitySurchargeGroup objects, not a type named with a Type suffix as the field
''' name suggests.
''' </summary>
Private m_LiabilitySurchargeGroupTypes As New InsCollection(Of Objects.VersionData.LiabilitySurchargeGroup)
Private m_LiabilityTypes As New InsCollection(Of Objects.VersionData.LiabilityType)
Private m_LicenseStatuses As New InsCollection(Of Objects.VersionData.LicenseStatus)
Private m_LicenseTypes As New InsCollection(Of Objects.VersionData.LicenseType)
Private m_LimitTypes As New InsCollection(Of Objects.VersionData.LimitType)
Private m_LimitedPerilsCategoryTypes As New InsCollection(Of Objects.VersionData.LimitedPerilsCategoryType)
Private m_LimitsOnLossPaymentsTypes As New InsCollection(Of Objects.VersionData.LimitsOnLossPaymentsType)
Private m_LiquorLiabilityClassCodeTypes As New InsCollection(Of Objects.VersionData.LiquorLiabilityClassCodeType)
Private m_LivestockTypes As New InsCollection(Of Objects.VersionData.LivestockType)
Private m_LoadingChargeTypes As New InsCollection(Of Objects.VersionData.LoadingChargeType)
Private m_LocationAcreageCountyTypes As New InsCollection(Of Objects.VersionData.LocationAcreageCountyType)
Private m_LocationAcreageTypes As New InsCollection(Of Objects.VersionData.LocationAcreageType)
Private m_LocationCostEstimatorSourceTypes As New InsCollection(Of Objects.VersionData.LocationCostEstimatorSourceType)
''' <summary>
''' The items are LocationDefault objects, held in a list like every other table. The list starts
''' empty, so there are no defaults until it is filled.
''' </summary>
Private m_LocationDefaults As New InsCollection(Of Objects.VersionData.LocationDefault)
Private m_LocationTypes As New InsCollection(Of Objects.VersionData.LocationType)
''' <summary>
''' LocationUnderwritingCodes, PolicyUnderwritingCodes and AdverseUnderwritingCodes are three
''' separate lists with three element types.
''' </summary>
Private m_LocationUnderwritingCodes As New InsCollection(Of Objects.VersionData.LocationUnderwritingCode)
Private m_LossCreditDebitTypes As New InsCollection(Of Objects.VersionData.LossCreditDebitType)
Private m_LossDevelopmentFactorTypes As New InsCollection(Of Objects.VersionData.LossDevelopmentFactorType)
Private m_LossDevelopmentTypes As New InsCollection(Of Objects.VersionData.LossDevelopmentType)
Private m_LossFreeTypes As New InsCollection(Of Objects.VersionData.LossFreeType)
Private m_LossHistoryComboAdditionTypes As New InsCollection(Of Objects.VersionData.LossHistoryComboAdditionType)
Private m_LossHistoryLocationTypes As New InsCollection(Of Objects.VersionData.LossHistoryLocationType)
Private m_LossHistoryRequireds As New InsCollection(Of Objects.VersionData.LossHistoryRequired)
Private m_LossHistorySources As New InsCollection(Of Objects.VersionData.LossHistorySource)
Private m_LossHistoryStatusTypes As New InsCollection(Of Objects.VersionData.LossHistoryStatusType)
Private m_LossHistorySurcharges As New InsCollection(Of Objects.VersionData.LossHistorySurcharge)
Private m_LossHistoryTypeOfLosses As New InsCollection(Of Objects.VersionData.LossHistoryTypeOfLoss)
Private m_LossHistoryViolationClassTypes As New InsCollection(Of Objects.VersionData.LossHistoryViolationClassType)
Private m_LossHistoryViolationCodeTypes As New InsCollection(Of Objects.VersionData.LossHistoryViolationCodeType)
Private m_MajorConvictionLevelOneTypes As New InsCollection(Of Objects.VersionData.MajorConvictionLevelOneType)
Private m_MajorConvictionLevelTwoTypes As New InsCollection(Of Objects.VersionData.MajorConvictionLevelTwoType)
Private m_MajorSurchargeTypes As New InsCollection(Of Objects.VersionData.MajorSurchargeType)
Private m_ManualReviews As New InsCollection(Of Objects.VersionData.ManualReview)
Private m_ManuscriptEndorsementCoverageTypes As New InsCollection(Of Objects.VersionData.ManuscriptEndorsementCoverageType)
Private m_MasonryTypes As New InsCollection(Of Objects.VersionData.MasonryType)
Private m_MasonryVeneerLimitationPercentageTypes As New InsCollection(Of Objects.VersionData.MasonryVeneerLimitationPercentageType)
Private m_MedicalPaymentsTypes As New InsCollection(Of Objects.VersionData.MedicalPaymentsType)
Private m_MetroRequestTypes As New InsCollection(Of Objects.VersionData.MetroRequestType)
Private m_MIBReportTypes As New InsCollection(Of Objects.VersionData.MIBReportType)
Private m_MIBSupplementTypes As New InsCollection(Of Objects.VersionData.MIBSupplementType)
Private m_MileageRangeTypes As New InsCollection(Of Objects.VersionData.MileageRangeType)
Private m_MilitaryTypes As New InsCollection(Of Objects.VersionData.MilitaryType)
Private m_MinimumPercentageRentedUsedTypes As New InsCollection(Of Objects.VersionData.MinimumPercentageRentedUsedType)
Private m_MiningPropertiesBusinessIncomeTypes As New InsCollection(Of Objects.VersionData.MiningPropertiesBusinessIncomeType)
Private m_MinorSurchargeTypes As New InsCollection(Of Objects.VersionData.MinorSurchargeType)
Private m_MiscellaneousLiabilityTypes As New InsCollection(Of Objects.VersionData.MiscellaneousLiabilityType)
Private m_MobileFarmTypes As New InsCollection(Of Objects.VersionData.MobileFarmType)
Private m_MobileHomeContentsCoverageTypes As New InsCollection(Of Objects.VersionData.MobileHomeContentsCoverageType)
Private m_MobileHomeCookingLocations As New InsCollection(Of Objects.VersionData.MobileHomeCookingLocation)
Private m_MobileHomeExteriorConstructionTypes As New InsCollection(Of Objects.VersionData.MobileHomeExteriorConstructionType)
Private m_MobileHomeFoundationConstructionTypes As New InsCollection(Of Objects.VersionData.MobileHomeFoundationConstructionType)
Private m_MobileHomeSkirtTypes As New InsCollection(Of Objects.VersionData.MobileHomeSkirtType)
Private m_MobileHomeTieDownTypes As New InsCollection(Of Objects.VersionData.MobileHomeTieDownType)
Private m_MobileHomeWiringTypes As New InsCollection(Of Objects.VersionData.MobileHomeWiringType)
Private m_ModifierOptions As New InsCollection(Of Objects.VersionData.ModifierOption)
Private m_ModifierTypes As New InsCollection(Of Objects.VersionData.ModifierType)
Private m_MonthlyPeriodTypes As New InsCollection(Of Objects.VersionData.MonthlyPeriodType)
Private m_MotorTypes As New InsCollection(Of Objects.VersionData.MotorType)
Private m_MotorUseTypes As New InsCollection(Of Objects.VersionData.MotorUseType)
Private m_MultipleInsuranceCoverageTypes As New InsCollection(Of Objects.VersionData.MultipleInsuranceCoverageType)
Private m_NamedInsuredsBusinessTypes As New InsCollection(Of Objects.VersionData.NamedInsuredsBusinessType)
Private m_NavigationalLimitTypes As New InsCollection(Of Objects.VersionData.NavigationalLimitType)
Private m_NCIUATypes As New InsCollection(Of Objects.VersionData.NCIUAType)
''' <summary>
''' The items are NonBoundError objects, a lookup list like the others; it starts empty.
''' </summary>
Private m_NonBoundErrors As New InsCollection(Of Objects.VersionData.NonBoundError)
Private m_NumberInHouseholdTypes As New InsCollection(Of Objects.VersionData.NumberInHouseholdType)
Private m_NumberOfChimneysTypes As New InsCollection(Of Objects.VersionData.NumberOfChimneysType)
Private m_NumberOfDaysTypes As New InsCollection(Of Objects.VersionData.NumberOfDaysType)
''' <summary>
''' The doubled s comes from adding a plural s to the type name NumberOfFamilies. The same pattern
''' appears in m_NumberOfLossess, m_NumberOfUnitss and m_StudentMiless.
''' </summary>
Private m_NumberOfFamiliess As New InsCollection(Of Objects.VersionData.NumberOfFamilies)
Private m_NumberOfLossess As New InsCollection(Of Objects.VersionData.NumberOfLosses)
Private m_NumberOfPoolTablesTypes As New InsCollection(Of Objects.VersionData.NumberOfPoolTablesType)
Private m_NumberOfStoriesTypes As New InsCollection(Of Objects.VersionData.NumberOfStoriesType)
Private m_NumberOfUnitss As New InsCollection(Of Objects.VersionData.NumberOfUnits)
Private m_OccupancyCodes As New InsCollection(Of Objects.VersionData.OccupancyCode)
Private m_OccupancyStatuses As New InsCollection(Of Objects.VersionData.OccupancyStatus)
Private m_OccupancyTypes As New InsCollection(Of Objects.VersionData.OccupancyType)
Private m_OccupationTypes As New InsCollection(Of Objects.VersionData.OccupationType)
Private m_OpeningProtectionTypes As New InsCollection(Of Objects.VersionData.OpeningProtectionType)
Private m_OperationTypes As New InsCollection(Of Objects.VersionData.OperationType)
Private m_OperatorAgeTypes As New InsCollection(Of Objects.VersionData.OperatorAgeType)
Private m_OperatorTypes As New InsCollection(Of Objects.VersionData.OperatorType)
Private m_OperatorUseTypes As New InsCollection(Of Objects.VersionData.OperatorUseType)
Private m_OrdinaryPayrollTypes As New InsCollection(Of Objects.VersionData.OrdinaryPayrollType)
Private m_OtherCoveragesTypes As New InsCollection(Of Objects.VersionData.OtherCoveragesType)
Private m_OtherThanCollisionSubTypes As New InsCollection(Of Objects.VersionData.OtherThanCollisionSubType)
Private m_OtherInsuranceCarrierTypes As New InsCollection(Of Objects.VersionData.OtherInsuranceCarrierType)
Private m_OtherThanCollisionTypes As New InsCollection(Of Objects.VersionData.OtherThanCollisionType)
Private m_OverrideDepositPremiumReasonTypes As New InsCollection(Of Objects.VersionData.OverrideDepositPremiumReasonType)
''' <summary>
''' The items are OwnerInformation objects, without the Type suffix that the field name carries.
''' </summary>
Private m_OwnerInformationTypes As New InsCollection(Of Objects.VersionData.OwnerInformation)
Private m_OwnerTypes As New InsCollection(Of Objects.VersionData.OwnerType)
Private m_PackageModificationAssignmentTypes As New InsCollection(Of Objects.VersionData.PackageModificationAssignmentType)
Private m_PackageTypes As New InsCollection(Of Objects.VersionData.PackageType)
Private m_PassengerLiabilityTypes As New InsCollection(Of Objects.VersionData.PassengerLiabilityType)
Private m_PerformanceTypes As New InsCollection(Of Objects.VersionData.PerformanceType)
Private m_PersonalFloaterTypes As New InsCollection(Of Objects.VersionData.PersonalFloaterType)
Private m_PersonalLiabilityTypes As New InsCollection(Of Objects.VersionData.PersonalLiabilityType)
Private m_PersonalPropertyRateGradeTypes As New InsCollection(Of Objects.VersionData.PersonalPropertyRateGradeType)
Private m_PersonalPropertyRateGroupTypes As New InsCollection(Of Objects.VersionData.PersonalPropertyRateGroupType)
Private m_PersonalPropertyTypes As New InsCollection(Of Objects.VersionData.PersonalPropertyType)
Private m_PersonsInHouseholds As New InsCollection(Of Objects.VersionData.PersonsInHousehold)
Private m_PilotCertificationTypes As New InsCollection(Of Objects.VersionData.PilotCertificationType)
Private m_PilotHistoryTypes As New InsCollection(Of Objects.VersionData.PilotHistoryType)
Private m_PIPMedicalExpenseDeductibles As New InsCollection(Of Objects.VersionData.PIPMedicalExpenseDeductible)
Private m_PIPMedicalExpenseDeductibleOptions As New InsCollection(Of Objects.VersionData.PIPMedicalExpenseDeductibleOption)
Private m_PIPTypes As New InsCollection(Of Objects.VersionData.PIPType)
Private m_PIPWorkLossPersons As New InsCollection(Of Objects.VersionData.PIPWorkLossPerson)
''' <summary>
''' The items are PolicyAgencyFlag objects; the field name's "FlagsCodes" does not match any element
''' type.
''' </summary>
Private m_PolicyAgencyFlagsCodes As New InsCollection(Of Objects.VersionData.PolicyAgencyFlag)
Private m_PolicyAuditStatuses As New InsCollection(Of Objects.VersionData.PolicyAuditStatus)
Private m_PolicyExceptionTypes As New InsCollection(Of Objects.VersionData.PolicyExceptionType)
Private m_PolicyModificationTypes As New InsCollection(Of Objects.VersionData.PolicyModificationType)
Private m_PolicyTerms As New InsCollection(Of Objects.VersionData.PolicyTerm)
Private m_PolicyTermUserTypes As New InsCollection(Of Objects.VersionData.PolicyTermUserType)
Private m_PolicyTypes As New InsCollection(Of Objects.VersionData.PolicyType)
''' <summary>
''' The items are PolicyTypeCoverageCodeVersionLink, held apart from both m_PolicyTypes and
''' m_CoverageCodes.
''' </summary>
Private m_PolicyTypeCoverageCodeVersionLinks As New InsCollection(Of Objects.VersionData.PolicyTypeCoverageCodeVersionLink)
Private m_PolicyUnderwritingCodes As New InsCollection(Of Objects.VersionData.PolicyUnderwritingCode)
''' <summary>
''' The items are PolicyUnderwritingCodeClassificationTypeVersionLink, held apart from
''' m_PolicyUnderwritingCodes and m_ClassificationTypes.
''' </summary>
Private m_PolicyUnderwritingCodeClassificationTypeVersionLinks As New InsCollection(Of Objects.VersionData.PolicyUnderwritingCodeClassificationTypeVersionLink)
Private m_PowerSupplyTypes As New InsCollection(Of Objects.VersionData.PowerSupplyType)
Private m_PowerTypes As New InsCollection(Of Objects.VersionData.PowerType)
Private m_PredictiveScoreGroupTypes As New InsCollection(Of Objects.VersionData.PredictiveScoreGroupType)
Private m_PreferredPartners As New InsCollection(Of Objects.VersionData.PreferredPartner)
Private m_PremisesTypes As New InsCollection(Of Objects.VersionData.PremisesType)
Private m_PremiumAdjustmentPeriodTypes As New InsCollection(Of Objects.VersionData.PremiumAdjustmentPeriodType)
Private m_PremiumChargeTypes As New InsCollection(Of Objects.VersionData.PremiumChargeType)
Private m_PreviousEmploymentDurationTypes As New InsCollection(Of Objects.VersionData.PreviousEmploymentDurationType)
Private m_PreviousInsurers As New InsCollection(Of Objects.VersionData.PreviousInsurer)
Private m_PriceNewTypes As New InsCollection(Of Objects.VersionData.PriceNewType)
Private m_PrimaryHeatingTypes As New InsCollection(Of Objects.VersionData.PrimaryHeatingType)
Private m_PriorCarrierDurationTypes As New InsCollection(Of Objects.VersionData.PriorCarrierDurationType)
Private m_PriorCarrierPreviousInsurers As New InsCollection(Of Objects.VersionData.PriorCarrierPreviousInsurer)
Private m_PriorCarrierRollovers As New InsCollection(Of Objects.VersionData.PriorCarrierRollover)
Private m_PriorCarrierTypes As New InsCollection(Of Objects.VersionData.PriorCarrierType)
Private m_ProblemPolicyAccountReasons As New InsCollection(Of Objects.VersionData.ProblemPolicyAccountReason)
Private m_ProfessionalLiabilityTypes As New InsCollection(Of Objects.VersionData.ProfessionalLiabilityType)
Private m_ProfessionalTypes As New InsCollection(Of Objects.VersionData.ProfessionalType)
Private m_ProgramTypes As New InsCollection(Of Objects.VersionData.ProgramType)
''' <summary>
''' The ProgramType coverage-code included limits and limits are two separate lists with different
''' element types, ProgramTypeCoverageCodeVersionIncludedLimit and
''' ProgramTypeCoverageCodeVersionLimit.
''' </summary>
Private m_ProgramTypeCoverageCodeVersionIncludedLimits As New InsCollection(Of Objects.VersionData.ProgramTypeCoverageCodeVersionIncludedLimit)
Private m_ProgramTypeCoverageCodeVersionLimits As New InsCollection(Of Objects.VersionData.ProgramTypeCoverageCodeVersionLimit)
Private m_PropertyClassificationTypes As New InsCollection(Of Objects.VersionData.PropertyClassificationType)
Private m_PropertyInspectionConditionProblems As New InsCollection(Of Objects.VersionData.PropertyInspectionConditionProblem)
''' <summary>
''' The name says ITV but the element type is written PropertyInspectionItvProblem. VB ignores the
''' case difference, so both spellings refer to the same identifiers.
''' </summary>
Private m_PropertyInspectionITVProblems As New InsCollection(Of Objects.VersionData.PropertyInspectionItvProblem)
Private m_PropertyInspectionVacantSales As New InsCollection(Of Objects.VersionData.PropertyInspectionVacantSale)
Private m_PropertyInspectionVendors As New InsCollection(Of Objects.VersionData.PropertyInspectionVendor)
Private m_PropertyInterestTypes As New InsCollection(Of Objects.VersionData.PropertyInterestType)
Private m_ProtectionClasses As New InsCollection(Of Objects.VersionData.ProtectionClass)
Private m_ProtectiveDeviceConnectionTypes As New InsCollection(Of Objects.VersionData.ProtectiveDeviceConnectionType)
Private m_ProtectiveDeviceConstructionTypes As New InsCollection(Of Objects.VersionData.ProtectiveDeviceConstructionType)
Private m_ProtectiveDeviceTypes As New InsCollection(Of Objects.VersionData.ProtectiveDeviceType)
Private m_ProtectiveDeviceTypeClassifications As New InsCollection(Of Objects.VersionData.ProtectiveDeviceTypeClassification)
Private m_PublicProtectionTypes As New InsCollection(Of Objects.VersionData.PublicProtectionType)
Private m_PurchaseTypes As New InsCollection(Of Objects.VersionData.PurchaseType)
Private m_QuestionnaireRiskTypes As New InsCollection(Of Objects.VersionData.QuestionnaireRiskType)
Private m_RadiusTypes As New InsCollection(Of Objects.VersionData.RadiusType)
Private m_RateInformationTypes As New InsCollection(Of Objects.VersionData.RateInformationType)
Private m_RateStatusTypes As New InsCollection(Of Objects.VersionData.RateStatusType)
Private m_RatingConstructionProtectionCodeTypes As New InsCollection(Of Objects.VersionData.RatingConstructionProtectionCodeType)
Private m_RatingProcedureTypes As New InsCollection(Of Objects.VersionData.RatingProcedureType)
Private m_RatingTypes As New InsCollection(Of Objects.VersionData.RatingType)
Private m_RecreationalVehicleTypes As New InsCollection(Of Objects.VersionData.RecreationalVehicleType)
Private m_ReferralApprovedBys As New InsCollection(Of Objects.VersionData.ReferralApprovedBy)
Private m_ReferralReasonTypes As New InsCollection(Of Objects.VersionData.ReferralReasonType)
Private m_ReferralTypes As New InsCollection(Of Objects.VersionData.ReferralType)
Private m_ReinstateFeeTypes As New InsCollection(Of Objects.VersionData.ReinstateFeeType)
Private m_RegisteredOwnerTypes As New InsCollection(Of Objects.VersionData.RegisteredOwnerType)
Private m_RejectionPIPWorkLosses As New InsCollection(Of Objects.VersionData.RejectionPIPWorkLoss)
Private m_RelationshipTypes As New InsCollection(Of Objects.VersionData.RelationshipType)
Private m_RentalFrequencyTypes As New InsCollection(Of Objects.VersionData.RentalFrequencyType)
Private m_RentedToOthersTypes As New InsCollection(Of Objects.VersionData.RentedToOthersType)
Private m_ReplacementValues As New InsCollection(Of Objects.VersionData.ReplacementValue)
Private m_ReportAgencyTypes As New InsCollection(Of Objects.VersionData.ReportAgencyType)
Private m_ReportingPeriodTypes As New InsCollection(Of Objects.VersionData.ReportingPeriodType)
Private m_ResidenceInfoDetailTypes As New InsCollection(Of Objects.VersionData.ResidenceInfoDetailType)
Private m_ResidentialBusinessTypes As New InsCollection(Of Objects.VersionData.ResidentialBusinessType)
Private m_RestorationMonths As New InsCollection(Of Objects.VersionData.RestorationMonth)
Private m_RestraintTypes As New InsCollection(Of Objects.VersionData.RestraintType)
Private m_RewriteFeeTypes As New InsCollection(Of Objects.VersionData.RewriteFeeType)
Private m_RiskCharacteristicTypes As New InsCollection(Of Objects.VersionData.RiskCharacteristicType)
Private m_RiskGradeDefinitionTypes As New InsCollection(Of Objects.VersionData.RiskGradeDefinitionType)
Private m_RiskGradeSelectionTypes As New InsCollection(Of Objects.VersionData.RiskGradeSelectionType)
Private m_RiskTypes As New InsCollection(Of Objects.VersionData.RiskType)
Private m_RoofCoverTypes As New InsCollection(Of Objects.VersionData.RoofCoverType)
Private m_RoofDeckAttachments As New InsCollection(Of Objects.VersionData.RoofDeckAttachment)
Private m_RoofDeckAttachmentTypes As New InsCollection(Of Objects.VersionData.RoofDeckAttachmentType)
Private m_RoofDeckConstructions As New InsCollection(Of Objects.VersionData.RoofDeckConstruction)
Private m_RoofingMaterialTypes As New InsCollection(Of Objects.VersionData.RoofingMaterialType)
Private m_RoofShapeTypes As New InsCollection(Of Objects.VersionData.RoofShapeType)
Private m_RoofTypes As New InsCollection(Of Objects.VersionData.RoofType)
Private m_RoofWallConnectionTypes As New InsCollection(Of Objects.VersionData.RoofWallConnectionType)
Private m_RVDeductibleTypes As New InsCollection(Of Objects.VersionData.RVDeductibleType)
Private m_RVWatercraftTypes As New InsCollection(Of Objects.VersionData.RVWatercraftType)
Private m_ScheduledItemsCategories As New InsCollection(Of Objects.VersionData.ScheduledItemsCategory)
Private m_ScheduledItemsCombos As New InsCollection(Of Objects.VersionData.ScheduledItemsCombo)
Private m_ScheduledItemsTypes As New InsCollection(Of Objects.VersionData.ScheduledItemsType)
Private m_ScheduledRatingTypes As New InsCollection(Of Objects.VersionData.ScheduledRatingType)
Private m_ScheduledRatingReasonTypes As New InsCollection(Of Objects.VersionData.ScheduledRatingReasonType)
Private m_SeatingCapacityTypes As New InsCollection(Of Objects.VersionData.SeatingCapacityType)
Private m_SecondaryClassTypes As New InsCollection(Of Objects.VersionData.SecondaryClassType)
Private m_SecondaryClassUsageTypes As New InsCollection(Of Objects.VersionData.SecondaryClassUsageType)
Private m_SecondaryHeatingTypes As New InsCollection(Of Objects.VersionData.SecondaryHeatingType)
Private m_SecuredCommunityTypes As New InsCollection(Of Objects.VersionData.SecuredCommunityType)
Private m_ShutterTypes As New InsCollection(Of Objects.VersionData.ShutterType)
Private m_SizeTypes As New InsCollection(Of Objects.VersionData.SizeType)
''' <summary>
''' The items are SnowballError objects, held separately from m_NonBoundErrors.
''' </summary>
Private m_SnowballErrors As New InsCollection(Of Objects.VersionData.SnowballError)
Private m_SnowplowOperationsTypes As New InsCollection(Of Objects.VersionData.SnowplowOperationsType)
Private m_SpaceHeaterTypes As New InsCollection(Of Objects.VersionData.SpaceHeaterType)
Private m_SpecialClassCodeTypes As New InsCollection(Of Objects.VersionData.SpecialClassCodeType)
Private m_SpeciesTypes As New InsCollection(Of Objects.VersionData.SpeciesType)
Private m_SpecifiedPerilsTypes As New InsCollection(Of Objects.VersionData.SpecifiedPerilsType)
Private m_SprinklerTypes As New InsCollection(Of Objects.VersionData.SprinklerType)
''' <summary>
''' SR22Types and SR50FilingRequiredTypes are separate lists, and so are the FilingActionTypes,
''' FilingRequiredTypes and FilingStatusTypes declared earlier.
''' </summary>
Private m_SR22Types As New InsCollection(Of Objects.VersionData.SR22Type)
Private m_SR50FilingRequiredTypes As New InsCollection(Of Objects.VersionData.SR50FilingRequiredType)
Private m_StateActTypes As New InsCollection(Of Objects.VersionData.StateActType)
Private m_SteelTypes As New InsCollection(Of Objects.VersionData.SteelType)
Private m_StorageContainerTypes As New InsCollection(Of Objects.VersionData.StorageContainerType)
Private m_StorageTypes As New InsCollection(Of Objects.VersionData.StorageType)
Private m_StormShutterTypes As New InsCollection(Of Objects.VersionData.StormShutterType)
Private m_StructureTypes As New InsCollection(Of Objects.VersionData.StructureType)
Private m_StructureUsages As New InsCollection(Of Objects.VersionData.StructureUsage)
Private m_StudentMiless As New InsCollection(Of Objects.VersionData.StudentMiles)
Private m_StudentTypes As New InsCollection(Of Objects.VersionData.StudentType)
''' <summary>
''' The declarations are only roughly alphabetical; this one and a few others sit out of order.
''' Search for the name before adding a field, because a second declaration with the same name, in
''' any letter case, does not compile. Moving declarations only changes the order in which the empty
''' lists are created, and nothing here depends on that order.
''' </summary>
Private m_StabilityTypes As New InsCollection(Of Objects.VersionData.StabilityType)
Private m_SubLineCodeTypes As New InsCollection(Of Objects.VersionData.SubLineCodeType)
Private m_SubTypeTypes As New InsCollection(Of Objects.VersionData.SubTypeType)
Private m_SuperiorRiskTypes As New InsCollection(Of Objects.VersionData.SuperiorRiskType)
Private m_SwimmingPoolLocationTypes As New InsCollection(Of Objects.VersionData.SwimmingPoolLocationType)
Private m_TransactionReasons As New InsCollection(Of Objects.VersionData.TransactionReason)
Private m_TerritoryExposures As New InsCollection(Of Objects.VersionData.TerritoryExposure)
Private m_TerritoryGroups As New InsCollection(Of Objects.VersionData.TerritoryGroup)
Private m_TerritoryTypes As New InsCollection(Of Objects.VersionData.TerritoryType)
Private m_TheftInstallationTypes As New InsCollection(Of Objects.VersionData.TheftInstallationType)
Private m_TheftLiabilityLimits As New InsCollection(Of Objects.VersionData.TheftLiabilityLimit)
Private m_TheftLimitTypes As New InsCollection(Of Objects.VersionData.TheftLimitType)
Private m_TheftRates As New InsCollection(Of Objects.VersionData.TheftRate)
Private m_ThirdPartyDesigneeTypes As New InsCollection(Of Objects.VersionData.ThirdPartyDesigneeType)
Private m_TierTypes As New InsCollection(Of Objects.VersionData.TierType)
Private m_TimePeriodTypes As New InsCollection(Of Objects.VersionData.TimePeriodType)
Private m_TortTypes As New InsCollection(Of Objects.VersionData.TortType)
Private m_TownshipCodeTypes As New InsCollection(Of Objects.VersionData.TownshipCodeType)
Private m_TrailerTypes As New InsCollection(Of Objects.VersionData.TrailerType)
Private m_TransportTypes As New InsCollection(Of Objects.VersionData.TransportType)
Private m_TypeOfLosses As New InsCollection(Of Objects.VersionData.TypeOfLoss)
Private m_TypeOfStorageTypes As New InsCollection(Of Objects.VersionData.TypeOfStorageType)
Private m_ULClassificationTypes As New InsCollection(Of Objects.VersionData.ULClassificationType)
Private m_USCitizenTypes As New InsCollection(Of Objects.VersionData.USCitizenType)
Private m_UsageTypes As New InsCollection(Of Objects.VersionData.UsageType)
Private m_UseCodeTypes As New InsCollection(Of Objects.VersionData.UseCodeType)
Private m_UnderwritingTabControlTypes As New InsCollection(Of Objects.VersionData.UnderwritingTabControlType)
Private m_UnitFloorTypes As New InsCollection(Of Objects.VersionData.UnitFloorType)
Private m_ValuationMethodTypes As New InsCollection(Of Objects.VersionData.ValuationMethodType)
Private m_ValueCodeTypes As New InsCollection(Of Objects.VersionData.ValueCodeType)
Private m_VaultDoorTypes As New InsCollection(Of Objects.VersionData.VaultDoorType)
Private m_VehicleAnnualMilesTypes As New InsCollection(Of Objects.VersionData.VehicleAnnualMilesType)
Private m_VehicleInfoLookupTypes As New InsCollection(Of Objects.VersionData.VehicleInfoLookupType)
Private m_VehicleNonownedCodes As New InsCollection(Of Objects.VersionData.VehicleNonownedCode)
Private m_VehicleRatingTypes As New InsCollection(Of Objects.VersionData.VehicleRatingType)
Private m_VehicleTitleStatusTypes As New InsCollection(Of Objects.VersionData.VehicleTitleStatusType)
Private m_VehicleTypes As New InsCollection(Of Objects.VersionData.VehicleType)
Private m_VehicleUseTypes As New InsCollection(Of Objects.VersionData.VehicleUseType)
Private m_VehicleValueTypes As New InsCollection(Of Objects.VersionData.VehicleValueType)
''' <summary>
''' The violation class and code lists here are distinct from m_LossHistoryViolationClassTypes and
''' m_LossHistoryViolationCodeTypes, which have their own element types.
''' </summary>
Private m_ViolationClassTypes As New InsCollection(Of Objects.VersionData.ViolationClassType)
Private m_ViolationCodeTypes As New InsCollection(Of Objects.VersionData.ViolationCodeType)
Private m_ViolationConvictionTypes As New InsCollection(Of Objects.VersionData.ViolationConvictionType)
Private m_ViolationSources As New InsCollection(Of Objects.VersionData.ViolationSource)
Private m_VMMTypes As New InsCollection(Of Objects.VersionData.VMMType)
Private m_WaitingPeriodTypes As New InsCollection(Of Objects.VersionData.WaitingPeriodType)
Private m_WaiveVehicleInspectionReasons As New InsCollection(Of Objects.VersionData.WaiveVehicleInspectionReason)
Private m_WallMaterialTypes As New InsCollection(Of Objects.VersionData.WallMaterialType)
Private m_WarehouseConstructionTypes As New InsCollection(Of Objects.VersionData.WarehouseConstructionType)
Private m_WarehouseProtectionClassTypes As New InsCollection(Of Objects.VersionData.WarehouseProtectionClassType)
Private m_WatchmanServiceTypes As New InsCollection(Of Objects.VersionData.WatchmanServiceType)
Private m_WaterDamageLimitTypes As New InsCollection(Of Objects.VersionData.WaterDamageLimitType)
Private m_WaterSupplyTypes As New InsCollection(Of Objects.VersionData.WaterSupplyType)
Private m_WatercraftHullTypes As New InsCollection(Of Objects.VersionData.WatercraftHullType)
Private m_WatercraftHullMaterialTypes As New InsCollection(Of Objects.VersionData.WatercraftHullMaterialType)
Private m_WatercraftHullDesignTypes As New InsCollection(Of Objects.VersionData.WatercraftHullDesignType)
Private m_WatercraftHullFuelTankTypes As New InsCollection(Of Objects.VersionData.WatercraftHullFuelTankType)
''' <summary>
''' WatercraftHullClassIType and WatercraftHullClassIIType are distinct element types from
''' HullTypeClassI and HullTypeClassII, held in separate lists.
''' </summary>
Private m_WatercraftHullClassITypes As New InsCollection(Of Objects.VersionData.WatercraftHullClassIType)
Private m_WatercraftHullClassIITypes As New InsCollection(Of Objects.VersionData.WatercraftHullClassIIType)
Private m_WatercraftTypes As New InsCollection(Of Objects.VersionData.WatercraftType)
Private m_WatercraftUseTypes As New InsCollection(Of Objects.VersionData.WatercraftUseType)
Private m_WindBorneDebrisTypes As New InsCollection(Of Objects.VersionData.WindBorneDebrisType)
Private m_WindClassTypes As New InsCollection(Of Objects.VersionData.WindClassType)
Private m_WindPoolTypes As New InsCollection(Of Objects.VersionData.WindPoolType)
Private m_WindProtectiveDevicesTypes As New InsCollection(Of Objects.VersionData.WindProtectiveDevicesType)
Private m_WindowProtections As New InsCollection(Of Objects.VersionData.WindowProtection)
Private m_WindResistiveTypes As New InsCollection(Of Objects.VersionData.WindResistiveType)
Private m_WindStormConstructionTypes As New InsCollection(Of Objects.VersionData.WindStormConstructionType)
Private m_WindStormCoverageTypes As New InsCollection(Of Objects.VersionData.WindStormCoverageType)
Private m_WoodStoveTypes As New InsCollection(Of Objects.VersionData.WoodStoveType)
Private m_WorkLossExclusions As New InsCollection(Of Objects.VersionData.WorkLossExclusion)
Private m_YearTypes As New InsCollection(Of Objects.VersionData.YearType)
''' <summary>
''' This is the last list. A new table needs one field here with its own element type, initialized
''' with New so it starts empty like the rest.
''' </summary>
Private m_ZoneTypes As New InsCollection(Of Objects.VersionData.ZoneType)

#End Region

#Region " Constructors "

''' <summary>
''' This parameterless constructor is the only one declared, so every instance gets the same empty
''' lists and the same base argument.
''' </summary>
Public Sub New()
' VB requires the base constructor call to be the first statement. Every field initializer in this
' class runs right after it and before any later statement in this Sub, in declaration order. The
' lists are therefore still Nothing while the base constructor runs, and already created for any
' code added below this line. The argument is passed to DataObjectBase as it stands.
MyBase.New(0)
End Sub

#End Region

End Class

End Namespace
