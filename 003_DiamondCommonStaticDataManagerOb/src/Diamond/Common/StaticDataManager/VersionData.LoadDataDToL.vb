Imports Diamond.Common.StaticDataManager.Objects
Imports System.Data
Imports Diamond.Common.Objects
Imports Diamond.Common.Services

Namespace Global.Diamond.Common.StaticDataManager

    Partial Public Class VersionData
        Inherits DataObjectBase

#Region " LoadData - D - L "

        ''' <summary>
        ''' Fills the cached lookup collections whose type names run from D through L, one table per
        ''' call, all read from the same sourceData. There is no Try block here, so an exception
        ''' from any call goes straight to the caller and every later call in the list is skipped.
        ''' The collections of those later calls are then not filled by this method. sourceData is
        ''' handed to each call without a check of its own.
        ''' </summary>
        Protected Sub LoadData_D_L(ByVal sourceData As System.Data.DataSet)
            ' Each call pairs three things that must agree: the item type, the name of the table
            ' in sourceData, and the field that receives the rows. The table name is a separate
            ' string, not taken from the type, so renaming a type or field does not change which
            ' table is read. Adding a table means adding a call with all three set. Every call
            ' here passes Nothing as the last argument.
            LoadData(Of Objects.VersionData.DeductibleCategoryType)(sourceData, "DeductibleCategoryType", m_DeductibleCategoryTypes, Nothing)
            ' The usual naming rule, shown here: the type DeductiblePerType, the table string
            ' "DeductiblePerType", and the field m_ plus the type name plus "s", giving
            ' m_DeductiblePerTypes. Not every call follows it, so check a line before copying it
            ' to add a new table.
            LoadData(Of Objects.VersionData.DeductiblePerType)(sourceData, "DeductiblePerType", m_DeductiblePerTypes, Nothing)
            ' Deductible comes after its Category and Per tables, so the list is not in strict
            ' alphabetical order. EarthquakeDeductible and the two hull deductible classes further
            ' down read their own tables into their own fields, not into m_Deductibles.
            LoadData(Of Objects.VersionData.Deductible)(sourceData, "Deductible", m_Deductibles, Nothing)
            LoadData(Of Objects.VersionData.DeductibleType)(sourceData, "DeductibleType", m_DeductibleTypes, Nothing)
            ' DependentCoverage, its Condition and its Target are three tables loaded by three
            ' separate calls. Nothing in this method links their rows to one another.
            LoadData(Of Objects.VersionData.DependentCoverage)(sourceData, "DependentCoverage", m_DependentCoverages, Nothing)
            LoadData(Of Objects.VersionData.DependentCoverageCondition)(sourceData, "DependentCoverageCondition", m_DependentCoverageConditions, Nothing)
            LoadData(Of Objects.VersionData.DependentCoverageTarget)(sourceData, "DependentCoverageTarget", m_DependentCoverageTargets, Nothing)
            ' DescriptionOfOperationsType follows the usual rule. The plural "s" goes on the end
            ' of the whole name, giving m_DescriptionOfOperationsTypes, not on "Operations".
            LoadData(Of Objects.VersionData.DescriptionOfOperationsType)(sourceData, "DescriptionOfOperationsType", m_DescriptionOfOperationsTypes, Nothing)
            LoadData(Of Objects.VersionData.DiagramCodeType)(sourceData, "DiagramCodeType", m_DiagramCodeTypes, Nothing)
            LoadData(Of Objects.VersionData.DiscountSurchargeOverrideFactorType)(sourceData, "DiscountSurchargeOverrideFactorType", m_DiscountSurchargeOverrideFactorTypes, Nothing)
            ' The field is m_DistanceToWaters. The "s" is added to the whole type name even where
            ' the result reads oddly. DistanceType and DistanceBandType below are separate tables
            ' with separate fields.
            LoadData(Of Objects.VersionData.DistanceToWater)(sourceData, "DistanceToWater", m_DistanceToWaters, Nothing)
            ' The table is named "Distance", not "DistanceType". The string has to keep matching
            ' the data set, whatever the type is called.
            LoadData(Of Objects.VersionData.DistanceType)(sourceData, "Distance", m_DistanceTypes, Nothing)
            ' DistanceBandType is read from its own table, "DistanceBandType". Unlike DistanceType
            ' just above, its string matches the type name.
            LoadData(Of Objects.VersionData.DistanceBandType)(sourceData, "DistanceBandType", m_DistanceBandTypes, Nothing)
            LoadData(Of Objects.VersionData.DivingBoardType)(sourceData, "DivingBoardType", m_DivingBoardTypes, Nothing)
            ' Here the table name carries the "Type" suffix while the type DoesYardRateApply does
            ' not.
            LoadData(Of Objects.VersionData.DoesYardRateApply)(sourceData, "DoesYardRateApplyType", m_DoesYardRateApplyTypes, Nothing)
            LoadData(Of Objects.VersionData.DoorType)(sourceData, "DoorType", m_DoorTypes, Nothing)
            LoadData(Of Objects.VersionData.DrivecamContractType)(sourceData, "DrivecamContractType", m_DrivecamContractTypes, Nothing)
            ' DriverExcludeReason and DriverExcludeType are two separate tables. The first has no
            ' "Type" in any of its three names, so its field is m_DriverExcludeReasons.
            LoadData(Of Objects.VersionData.DriverExcludeReason)(sourceData, "DriverExcludeReason", m_DriverExcludeReasons, Nothing)
            LoadData(Of Objects.VersionData.DriverExcludeType)(sourceData, "DriverExcludeType", m_DriverExcludeTypes, Nothing)
            LoadData(Of Objects.VersionData.DriverOccupationType)(sourceData, "DriverOccupationType", m_DriverOccupationTypes, Nothing)
            LoadData(Of Objects.VersionData.DriverTrainingProgramType)(sourceData, "DriverTrainingProgramType", m_DriverTrainingProgramTypes, Nothing)
            ' DuplicateRecordsType sits between the Driver and Drive entries, so the order is not
            ' strictly alphabetical. Find a call by searching for its name rather than by where it
            ' ought to sort.
            LoadData(Of Objects.VersionData.DuplicateRecordsType)(sourceData, "DuplicateRecordsType", m_DuplicateRecordsTypes, Nothing)
            ' DriveType and DriverType on the next line differ by one letter in the type, the
            ' table string and the field. A line copied from one to make the other needs all three
            ' changed, or two calls will read the same table.
            LoadData(Of Objects.VersionData.DriveType)(sourceData, "DriveType", m_DriveTypes, Nothing)
            LoadData(Of Objects.VersionData.DriverType)(sourceData, "DriverType", m_DriverTypes, Nothing)
            LoadData(Of Objects.VersionData.DwellingLocationType)(sourceData, "DwellingLocationType", m_DwellingLocationTypes, Nothing)
            LoadData(Of Objects.VersionData.DwellingType)(sourceData, "DwellingType", m_DwellingTypes, Nothing)
            ' The table is "DwellingUse" although the type and field end in "Type".
            LoadData(Of Objects.VersionData.DwellingUseType)(sourceData, "DwellingUse", m_DwellingUseTypes, Nothing)
            ' The three Earthquake calls each follow the add-an-s rule for their fields. Only the
            ' first name ends in "Type".
            LoadData(Of Objects.VersionData.EarthquakeBuildingClassificationType)(sourceData, "EarthquakeBuildingClassificationType", m_EarthquakeBuildingClassificationTypes, Nothing)
            LoadData(Of Objects.VersionData.EarthquakeDeductible)(sourceData, "EarthquakeDeductible", m_EarthquakeDeductibles, Nothing)
            LoadData(Of Objects.VersionData.EarthquakeZone)(sourceData, "EarthquakeZone", m_EarthquakeZones, Nothing)
            LoadData(Of Objects.VersionData.ECType)(sourceData, "ECType", m_ECTypes, Nothing)
            LoadData(Of Objects.VersionData.EducationType)(sourceData, "EducationType", m_EducationTypes, Nothing)
            LoadData(Of Objects.VersionData.ElectronicStabilityType)(sourceData, "ElectronicStabilityType", m_ElectronicStabilityTypes, Nothing)
            LoadData(Of Objects.VersionData.ElevationGradeType)(sourceData, "ElevationGradeType", m_ElevationGradeTypes, Nothing)
            LoadData(Of Objects.VersionData.EmployeeTheftScheduleType)(sourceData, "EmployeeTheftScheduleType", m_EmployeeTheftScheduleTypes, Nothing)
            LoadData(Of Objects.VersionData.EmployerBusinessType)(sourceData, "EmployerBusinessType", m_EmployerBusinessTypes, Nothing)
            LoadData(Of Objects.VersionData.EmploymentDurationType)(sourceData, "EmploymentDurationType", m_EmploymentDurationTypes, Nothing)
            LoadData(Of Objects.VersionData.EngineType)(sourceData, "EngineType", m_EngineTypes, Nothing)
            LoadData(Of Objects.VersionData.EntityType)(sourceData, "EntityType", m_EntityTypes, Nothing)
            LoadData(Of Objects.VersionData.ExceptedCauseOfLossType)(sourceData, "ExceptedCauseOfLossType", m_ExceptedCauseOfLossTypes, Nothing)
            LoadData(Of Objects.VersionData.ExclusionType)(sourceData, "ExclusionType", m_ExclusionTypes, Nothing)
            ' ExhibitEMailType keeps the capital M of "EMail" in the type, the table string and
            ' the field. ExhibitPhoneType on the next line is a separate table.
            LoadData(Of Objects.VersionData.ExhibitEMailType)(sourceData, "ExhibitEMailType", m_ExhibitEMailTypes, Nothing)
            LoadData(Of Objects.VersionData.ExhibitPhoneType)(sourceData, "ExhibitPhoneType", m_ExhibitPhoneTypes, Nothing)
            ' ExperienceCredit has no "Type" in any name, so its field is m_ExperienceCredits. The
            ' three ExperienceRating calls after it are separate tables.
            LoadData(Of Objects.VersionData.ExperienceCredit)(sourceData, "ExperienceCredit", m_ExperienceCredits, Nothing)
            ' ExperienceRatingPeriodStatusType, ExperienceRatingPeriodType and
            ' ExperienceRatingType are three tables with three fields, loaded in that order with
            ' the longest name first.
            LoadData(Of Objects.VersionData.ExperienceRatingPeriodStatusType)(sourceData, "ExperienceRatingPeriodStatusType", m_ExperienceRatingPeriodStatusTypes, Nothing)
            LoadData(Of Objects.VersionData.ExperienceRatingPeriodType)(sourceData, "ExperienceRatingPeriodType", m_ExperienceRatingPeriodTypes, Nothing)
            LoadData(Of Objects.VersionData.ExperienceRatingType)(sourceData, "ExperienceRatingType", m_ExperienceRatingTypes, Nothing)
            ' The field is spelled m_ExtendedNumberofDaysTypes with a lower-case "of", unlike the
            ' type and the table. Search for it by that spelling.
            LoadData(Of Objects.VersionData.ExtendedNumberOfDaysType)(sourceData, "ExtendedNumberOfDaysType", m_ExtendedNumberofDaysTypes, Nothing)
            ' ExtendedPeriodOfIndemnityOptionType and IndemnityOptionType further down are
            ' separate calls, each with its own table string and field.
            LoadData(Of Objects.VersionData.ExtendedPeriodOfIndemnityOptionType)(sourceData, "ExtendedPeriodOfIndemnityOptionType", m_ExtendedPeriodOfIndemnityOptionTypes, Nothing)
            LoadData(Of Objects.VersionData.ExtendedPeriodType)(sourceData, "ExtendedPeriodType", m_ExtendedPeriodTypes, Nothing)

            ' The Extend entries come after all of the Extended entries instead of being sorted
            ' among them. Check both groups before adding a table of either kind so that no table
            ' gets a second call.
            LoadData(Of Objects.VersionData.ExtendFarmIncomeOptionType)(sourceData, "ExtendFarmIncomeOptionType", m_ExtendFarmIncomeOptionTypes, Nothing)
            LoadData(Of Objects.VersionData.ExtendNonOwnershipRatingType)(sourceData, "ExtendNonOwnershipRatingType", m_ExtendNonOwnershipRatingTypes, Nothing)
            LoadData(Of Objects.VersionData.ExtentOfProtectionType)(sourceData, "ExtentOfProtectionType", m_ExtentOfProtectionTypes, Nothing)
            LoadData(Of Objects.VersionData.FaithfulPerformanceOfDutyType)(sourceData, "FaithfulPerformanceOfDutyType", m_FaithfulPerformanceOfDutyTypes, Nothing)
            ' FamilyUnits is already plural, and no further "s" is added. The type, the table
            ' string and the field all use FamilyUnits.
            LoadData(Of Objects.VersionData.FamilyUnits)(sourceData, "FamilyUnits", m_FamilyUnits, Nothing)
            ' Eight Farm calls follow, each with its own table and field. FarmedByType sorts among
            ' them by its lower-case "ed".
            LoadData(Of Objects.VersionData.FarmConstructionType)(sourceData, "FarmConstructionType", m_FarmConstructionTypes, Nothing)
            LoadData(Of Objects.VersionData.FarmDescriptionType)(sourceData, "FarmDescriptionType", m_FarmDescriptionTypes, Nothing)
            LoadData(Of Objects.VersionData.FarmedByType)(sourceData, "FarmedByType", m_FarmedByTypes, Nothing)
            LoadData(Of Objects.VersionData.FarmProtectionClassType)(sourceData, "FarmProtectionClassType", m_FarmProtectionClassTypes, Nothing)
            LoadData(Of Objects.VersionData.FarmSizeType)(sourceData, "FarmSizeType", m_FarmSizeTypes, Nothing)
            LoadData(Of Objects.VersionData.FarmStructureType)(sourceData, "FarmStructureType", m_FarmStructureTypes, Nothing)
            LoadData(Of Objects.VersionData.FarmType)(sourceData, "FarmType", m_FarmTypes, Nothing)
            LoadData(Of Objects.VersionData.FarmUseCodeType)(sourceData, "FarmUseCodeType", m_FarmUseCodeTypes, Nothing)
            LoadData(Of Objects.VersionData.FellowEmployeeCoverageType)(sourceData, "FellowEmployeeCoverageType", m_FellowEmployeeCoverageTypes, Nothing)
            ' The three Filing tables (action, required and status) load one after another, and
            ' each follows the usual rule.
            LoadData(Of Objects.VersionData.FilingActionType)(sourceData, "FilingActionType", m_FilingActionTypes, Nothing)
            LoadData(Of Objects.VersionData.FilingRequiredType)(sourceData, "FilingRequiredType", m_FilingRequiredTypes, Nothing)
            LoadData(Of Objects.VersionData.FilingStatusType)(sourceData, "FilingStatusType", m_FilingStatusTypes, Nothing)
            ' FireAlarmType and FireBurglarAlarmType are two separate tables. This method does not
            ' combine them.
            LoadData(Of Objects.VersionData.FireAlarmType)(sourceData, "FireAlarmType", m_FireAlarmTypes, Nothing)
            LoadData(Of Objects.VersionData.FireBurglarAlarmType)(sourceData, "FireBurglarAlarmType", m_FireBurglarAlarmTypes, Nothing)
            ' FireDepartmentDistanceType follows the usual rule, so it is a better template for a
            ' new distance table than its neighbour FireHydrantDistance.
            LoadData(Of Objects.VersionData.FireDepartmentDistanceType)(sourceData, "FireDepartmentDistanceType", m_FireDepartmentDistanceTypes, Nothing)
            ' FireDistrictName has no "Type", so its field is m_FireDistrictNames.
            LoadData(Of Objects.VersionData.FireDistrictName)(sourceData, "FireDistrictName", m_FireDistrictNames, Nothing)
            ' This is the reverse of the usual pattern: the table is "FireHydrantDistanceType"
            ' while the type and field drop "Type".
            LoadData(Of Objects.VersionData.FireHydrantDistance)(sourceData, "FireHydrantDistanceType", m_FireHydrantDistances, Nothing)
            ' FireplaceType keeps the lower-case "place" in the type, the table string and the
            ' field.
            LoadData(Of Objects.VersionData.FireplaceType)(sourceData, "FireplaceType", m_FireplaceTypes, Nothing)
            LoadData(Of Objects.VersionData.FloodZoneType)(sourceData, "FloodZoneType", m_FloodZoneTypes, Nothing)
            ' Form is read from a table named just "Form" into m_Forms, and FormType is read from
            ' "FormType" into m_FormTypes. They are two separate tables.
            LoadData(Of Objects.VersionData.Form)(sourceData, "Form", m_Forms, Nothing)
            LoadData(Of Objects.VersionData.FormType)(sourceData, "FormType", m_FormTypes, Nothing)
            LoadData(Of Objects.VersionData.FoundationType)(sourceData, "FoundationType", m_FoundationTypes, Nothing)
            LoadData(Of Objects.VersionData.FuelType)(sourceData, "FuelType", m_FuelTypes, Nothing)
            ' The table is "GeneralFloater", without the "Type" that the type and field carry.
            LoadData(Of Objects.VersionData.GeneralFloaterType)(sourceData, "GeneralFloater", m_GeneralFloaterTypes, Nothing)
            ' GeoCodeOverride, GeoCodeRequired and GeoCodeType are three tables. The field for
            ' GeoCodeRequired is m_GeoCodeRequireds, built by the same add-an-s rule.
            LoadData(Of Objects.VersionData.GeoCodeOverride)(sourceData, "GeoCodeOverride", m_GeoCodeOverrides, Nothing)
            LoadData(Of Objects.VersionData.GeoCodeRequired)(sourceData, "GeoCodeRequired", m_GeoCodeRequireds, Nothing)
            LoadData(Of Objects.VersionData.GeoCodeType)(sourceData, "GeoCodeType", m_GeoCodeTypes, Nothing)
            LoadData(Of Objects.VersionData.GroupType)(sourceData, "GroupType", m_GroupTypes, Nothing)
            ' HAGType is used as it stands in all three names: the type, the table string and the
            ' field m_HAGTypes.
            LoadData(Of Objects.VersionData.HAGType)(sourceData, "HAGType", m_HAGTypes, Nothing)
            LoadData(Of Objects.VersionData.HeatingType)(sourceData, "HeatingType", m_HeatingTypes, Nothing)
            ' HomeBasedBusinessBusinessLocationType repeats "Business" in the type, the table
            ' string and the field alike. The string keeps the repeat just as the other two names
            ' do.
            LoadData(Of Objects.VersionData.HomeBasedBusinessBusinessLocationType)(sourceData, "HomeBasedBusinessBusinessLocationType", m_HomeBasedBusinessBusinessLocationTypes, Nothing)
            ' HomeBasedBusinessClassCode is the only one of the five HomeBasedBusiness calls whose
            ' names do not end in "Type". Its field is m_HomeBasedBusinessClassCodes.
            LoadData(Of Objects.VersionData.HomeBasedBusinessClassCode)(sourceData, "HomeBasedBusinessClassCode", m_HomeBasedBusinessClassCodes, Nothing)
            LoadData(Of Objects.VersionData.HomeBasedBusinessClassificationType)(sourceData, "HomeBasedBusinessClassificationType", m_HomeBasedBusinessClassificationTypes, Nothing)
            LoadData(Of Objects.VersionData.HomeBasedBusinessCoverageType)(sourceData, "HomeBasedBusinessCoverageType", m_HomeBasedBusinessCoverageTypes, Nothing)
            LoadData(Of Objects.VersionData.HomeBasedBusinessFormOfBusinessType)(sourceData, "HomeBasedBusinessFormOfBusinessType", m_HomeBasedBusinessFormOfBusinessTypes, Nothing)
            ' Horsepower is read from the table "Horsepower" into m_Horsepowers. The HpCc call
            ' below it loads a separate table.
            LoadData(Of Objects.VersionData.Horsepower)(sourceData, "Horsepower", m_Horsepowers, Nothing)
            ' The table name is written "HPCCType" in upper case while the type is HpCcType. Keep
            ' the string as the data set spells it.
            LoadData(Of Objects.VersionData.HpCcType)(sourceData, "HPCCType", m_HpCcTypes, Nothing)
            ' These four hull fields use the singular type name with no plural "s", unlike the
            ' fields around them.
            LoadData(Of Objects.VersionData.HullDeductibleClassI)(sourceData, "HullDeductibleClassI", m_HullDeductibleClassI, Nothing)
            LoadData(Of Objects.VersionData.HullDeductibleClassII)(sourceData, "HullDeductibleClassII", m_HullDeductibleClassII, Nothing)
            LoadData(Of Objects.VersionData.HullTypeClassI)(sourceData, "HullTypeClassI", m_HullTypeClassI, Nothing)
            LoadData(Of Objects.VersionData.HullTypeClassII)(sourceData, "HullTypeClassII", m_HullTypeClassII, Nothing)
            ' Fourteen Hurricane calls follow, from the construction type to the wind speed type,
            ' and each has its own table string and field.
            LoadData(Of Objects.VersionData.HurricaneConstructionType)(sourceData, "HurricaneConstructionType", m_HurricaneConstructionTypes, Nothing)
            LoadData(Of Objects.VersionData.HurricaneDeckType)(sourceData, "HurricaneDeckType", m_HurricaneDeckTypes, Nothing)
            LoadData(Of Objects.VersionData.HurricaneInspectionType)(sourceData, "HurricaneInspectionType", m_HurricaneInspectionTypes, Nothing)
            ' HurricaneInternalPressure and HurricanePressureType are separate tables with
            ' separate fields.
            LoadData(Of Objects.VersionData.HurricaneInternalPressure)(sourceData, "HurricaneInternalPressure", m_HurricaneInternalPressures, Nothing)
            LoadData(Of Objects.VersionData.HurricaneMinimumLoadType)(sourceData, "HurricaneMinimumLoadType", m_HurricaneMinimumLoadTypes, Nothing)
            LoadData(Of Objects.VersionData.HurricanePressureType)(sourceData, "HurricanePressureType", m_HurricanePressureTypes, Nothing)
            LoadData(Of Objects.VersionData.HurricaneProtectionType)(sourceData, "HurricaneProtectionType", m_HurricaneProtectionTypes, Nothing)
            LoadData(Of Objects.VersionData.HurricaneResistantType)(sourceData, "HurricaneResistantType", m_HurricaneResistantTypes, Nothing)
            LoadData(Of Objects.VersionData.HurricaneRoofType)(sourceData, "HurricaneRoofType", m_HurricaneRoofTypes, Nothing)
            ' HurricaneTerritoryExposure has no "Type", so its field is
            ' m_HurricaneTerritoryExposures.
            LoadData(Of Objects.VersionData.HurricaneTerritoryExposure)(sourceData, "HurricaneTerritoryExposure", m_HurricaneTerritoryExposures, Nothing)
            LoadData(Of Objects.VersionData.HurricaneWallConnectionType)(sourceData, "HurricaneWallConnectionType", m_HurricaneWallConnectionTypes, Nothing)
            LoadData(Of Objects.VersionData.HurricaneWaterType)(sourceData, "HurricaneWaterType", m_HurricaneWaterTypes, Nothing)
            ' HurricaneWindSpeed and HurricaneWindSpeedType are two tables on consecutive lines.
            ' Their fields, m_HurricaneWindSpeeds and m_HurricaneWindSpeedTypes, differ only by
            ' "Type", so check which one a reader needs.
            LoadData(Of Objects.VersionData.HurricaneWindSpeed)(sourceData, "HurricaneWindSpeed", m_HurricaneWindSpeeds, Nothing)
            LoadData(Of Objects.VersionData.HurricaneWindSpeedType)(sourceData, "HurricaneWindSpeedType", m_HurricaneWindSpeedTypes, Nothing)
            LoadData(Of Objects.VersionData.IncidentalCoverageType)(sourceData, "IncidentalCoverageType", m_IncidentalCoverageTypes, Nothing)
            ' Eleven InclusionExclusion calls run from here through the plain
            ' InclusionExclusionType. By name order, that one comes last, after the ScheduledItem
            ' entries.
            LoadData(Of Objects.VersionData.InclusionExclusionCoverageAppliesToType)(sourceData, "InclusionExclusionCoverageAppliesToType", m_InclusionExclusionCoverageAppliesToTypes, Nothing)
            LoadData(Of Objects.VersionData.InclusionExclusionCoverageType)(sourceData, "InclusionExclusionCoverageType", m_InclusionExclusionCoverageTypes, Nothing)
            LoadData(Of Objects.VersionData.InclusionExclusionLiabilityCoverageType)(sourceData, "InclusionExclusionLiabilityCoverageType", m_InclusionExclusionLiabilityCoverageTypes, Nothing)
            LoadData(Of Objects.VersionData.InclusionExclusionProgramType)(sourceData, "InclusionExclusionProgramType", m_InclusionExclusionProgramTypes, Nothing)
            ' Six ScheduledItem calls form a subgroup: paragraph reference, position title,
            ' property exclusion, property, the item type itself, and waiver of subrogation
            ' amount.
            LoadData(Of Objects.VersionData.InclusionExclusionScheduledItemParagraphReferenceType)(sourceData, "InclusionExclusionScheduledItemParagraphReferenceType", m_InclusionExclusionScheduledItemParagraphReferenceTypes, Nothing)
            LoadData(Of Objects.VersionData.InclusionExclusionScheduledItemPositionTitleType)(sourceData, "InclusionExclusionScheduledItemPositionTitleType", m_InclusionExclusionScheduledItemPositionTitleTypes, Nothing)
            LoadData(Of Objects.VersionData.InclusionExclusionScheduledItemPropertyExclusionType)(sourceData, "InclusionExclusionScheduledItemPropertyExclusionType", m_InclusionExclusionScheduledItemPropertyExclusionTypes, Nothing)
            LoadData(Of Objects.VersionData.InclusionExclusionScheduledItemPropertyType)(sourceData, "InclusionExclusionScheduledItemPropertyType", m_InclusionExclusionScheduledItemPropertyTypes, Nothing)
            LoadData(Of Objects.VersionData.InclusionExclusionScheduledItemType)(sourceData, "InclusionExclusionScheduledItemType", m_InclusionExclusionScheduledItemTypes, Nothing)
            ' This is the longest name in the method. The type, the table string and the field all
            ' carry it in full, and the field again just adds "s".
            LoadData(Of Objects.VersionData.InclusionExclusionScheduledItemWaiverOfSubrogationAmountType)(sourceData, "InclusionExclusionScheduledItemWaiverOfSubrogationAmountType", m_InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypes, Nothing)
            LoadData(Of Objects.VersionData.InclusionExclusionType)(sourceData, "InclusionExclusionType", m_InclusionExclusionTypes, Nothing)
            ' IncreasedCostOfLoss does not follow the add-an-s rule. Its field is
            ' m_IncreasedCostOfLosses, ending in "es", so a field name built mechanically from the
            ' type name will not match.
            LoadData(Of Objects.VersionData.IncreasedCostOfLoss)(sourceData, "IncreasedCostOfLoss", m_IncreasedCostOfLosses, Nothing)
            LoadData(Of Objects.VersionData.IncreasedLimit)(sourceData, "IncreasedLimit", m_IncreasedLimits, Nothing)
            ' IncreaseVacantPremiumType, without "d", comes after IncreasedLimit, so the names
            ' near here do not follow one strict order.
            LoadData(Of Objects.VersionData.IncreaseVacantPremiumType)(sourceData, "IncreaseVacantPremiumType", m_IncreaseVacantPremiumTypes, Nothing)
            LoadData(Of Objects.VersionData.IndemnityOptionType)(sourceData, "IndemnityOptionType", m_IndemnityOptionTypes, Nothing)
            LoadData(Of Objects.VersionData.InflationGuardType)(sourceData, "InflationGuardType", m_InflationGuardTypes, Nothing)
            LoadData(Of Objects.VersionData.InlandMarineType)(sourceData, "InlandMarineType", m_InlandMarineTypes, Nothing)
            LoadData(Of Objects.VersionData.InspectionFeeType)(sourceData, "InspectionFeeType", m_InspectionFeeTypes, Nothing)
            LoadData(Of Objects.VersionData.InsuranceLapsedType)(sourceData, "InsuranceLapsedType", m_InsuranceLapsedTypes, Nothing)
            LoadData(Of Objects.VersionData.InsuranceRiskServicesInspectionType)(sourceData, "InsuranceRiskServicesInspectionType", m_InsuranceRiskServicesInspectionTypes, Nothing)
            LoadData(Of Objects.VersionData.InsuranceScoreCreditType)(sourceData, "InsuranceScoreCreditType", m_InsuranceScoreCreditTypes, Nothing)
            LoadData(Of Objects.VersionData.InsuranceScoreType)(sourceData, "InsuranceScoreType", m_InsuranceScoreTypes, Nothing)
            LoadData(Of Objects.VersionData.InsuredIsType)(sourceData, "InsuredIsType", m_InsuredIsTypes, Nothing)
            ' InterfaceXslMaps is already plural. The type, the table string and the field all
            ' share that name with no further "s".
            LoadData(Of Objects.VersionData.InterfaceXslMaps)(sourceData, "InterfaceXslMaps", m_InterfaceXslMaps, Nothing)
            LoadData(Of Objects.VersionData.IssueException)(sourceData, "IssueException", m_IssueExceptions, Nothing)
            ' IssueStatus uses the plural m_IssueStatuses, ending in "es", the same way
            ' LicenseStatus does further down.
            LoadData(Of Objects.VersionData.IssueStatus)(sourceData, "IssueStatus", m_IssueStatuses, Nothing)
            LoadData(Of Objects.VersionData.KeroseneHeaterType)(sourceData, "KeroseneHeaterType", m_KeroseneHeaterTypes, Nothing)
            ' LengthType starts the L group, which runs to the end of the method.
            LoadData(Of Objects.VersionData.LengthType)(sourceData, "LengthType", m_LengthTypes, Nothing)
            LoadData(Of Objects.VersionData.LessorsLiabilityType)(sourceData, "LessorsLiabilityType", m_LessorsLiabilityTypes, Nothing)
            LoadData(Of Objects.VersionData.LiabilityDetailGroupType)(sourceData, "LiabilityDetailGroupType", m_LiabilityDetailGroupTypes, Nothing)
            LoadData(Of Objects.VersionData.LiabilityDetailOptionType)(sourceData, "LiabilityDetailOptionType", m_LiabilityDetailOptionTypes, Nothing)
            ' LiabilityLimit and LiabilityOption have no "Type", giving m_LiabilityLimits and
            ' m_LiabilityOptions. LiabilityType further down is a separate table.
            LoadData(Of Objects.VersionData.LiabilityLimit)(sourceData, "LiabilityLimit", m_LiabilityLimits, Nothing)
            LoadData(Of Objects.VersionData.LiabilityOption)(sourceData, "LiabilityOption", m_LiabilityOptions, Nothing)
            ' The field m_LiabilitySurchargeGroupTypes adds "Types", which neither the type nor
            ' the table has.
            LoadData(Of Objects.VersionData.LiabilitySurchargeGroup)(sourceData, "LiabilitySurchargeGroup", m_LiabilitySurchargeGroupTypes, Nothing)
            LoadData(Of Objects.VersionData.LiabilityType)(sourceData, "LiabilityType", m_LiabilityTypes, Nothing)
            ' LicenseStatus gets the field m_LicenseStatuses, ending in "es" like m_IssueStatuses
            ' above. LicenseType on the next line follows the usual rule.
            LoadData(Of Objects.VersionData.LicenseStatus)(sourceData, "LicenseStatus", m_LicenseStatuses, Nothing)
            LoadData(Of Objects.VersionData.LicenseType)(sourceData, "LicenseType", m_LicenseTypes, Nothing)
            LoadData(Of Objects.VersionData.LimitedPerilsCategoryType)(sourceData, "LimitedPerilsCategoryType", m_LimitedPerilsCategoryTypes, Nothing)
            LoadData(Of Objects.VersionData.LimitsOnLossPaymentsType)(sourceData, "LimitsOnLossPaymentsType", m_LimitsOnLossPaymentsTypes, Nothing)
            LoadData(Of Objects.VersionData.LimitType)(sourceData, "LimitType", m_LimitTypes, Nothing)
            LoadData(Of Objects.VersionData.LiquorLiabilityClassCodeType)(sourceData, "LiquorLiabilityClassCodeType", m_LiquorLiabilityClassCodeTypes, Nothing)
            LoadData(Of Objects.VersionData.LivestockType)(sourceData, "LivestockType", m_LivestockTypes, Nothing)
            LoadData(Of Objects.VersionData.LoadingChargeType)(sourceData, "LoadingChargeType", m_LoadingChargeTypes, Nothing)
            LoadData(Of Objects.VersionData.LocationAcreageCountyType)(sourceData, "LocationAcreageCountyType", m_LocationAcreageCountyTypes, Nothing)
            LoadData(Of Objects.VersionData.LocationAcreageType)(sourceData, "LocationAcreageType", m_LocationAcreageTypes, Nothing)
            LoadData(Of Objects.VersionData.LocationCostEstimatorSourceType)(sourceData, "LocationCostEstimatorSourceType", m_LocationCostEstimatorSourceTypes, Nothing)
            ' LocationDefault, and LocationUnderwritingCode two lines down, have no "Type" in any
            ' of their three names, giving m_LocationDefaults and m_LocationUnderwritingCodes.
            LoadData(Of Objects.VersionData.LocationDefault)(sourceData, "LocationDefault", m_LocationDefaults, Nothing)
            LoadData(Of Objects.VersionData.LocationType)(sourceData, "LocationType", m_LocationTypes, Nothing)
            LoadData(Of Objects.VersionData.LocationUnderwritingCode)(sourceData, "LocationUnderwritingCode", m_LocationUnderwritingCodes, Nothing)
            ' LossCreditDebitType begins the Loss group. The LossDevelopment, LossFree and
            ' LossHistory tables that follow each load into their own field.
            LoadData(Of Objects.VersionData.LossCreditDebitType)(sourceData, "LossCreditDebitType", m_LossCreditDebitTypes, Nothing)
            LoadData(Of Objects.VersionData.LossDevelopmentFactorType)(sourceData, "LossDevelopmentFactorType", m_LossDevelopmentFactorTypes, Nothing)
            LoadData(Of Objects.VersionData.LossDevelopmentType)(sourceData, "LossDevelopmentType", m_LossDevelopmentTypes, Nothing)
            LoadData(Of Objects.VersionData.LossFreeType)(sourceData, "LossFreeType", m_LossFreeTypes, Nothing)
            ' Nine LossHistory calls close the method, in name order by the part after
            ' "LossHistory".
            LoadData(Of Objects.VersionData.LossHistoryComboAdditionType)(sourceData, "LossHistoryComboAdditionType", m_LossHistoryComboAdditionTypes, Nothing)
            LoadData(Of Objects.VersionData.LossHistoryLocationType)(sourceData, "LossHistoryLocationType", m_LossHistoryLocationTypes, Nothing)
            ' LossHistoryRequired gets m_LossHistoryRequireds, by the same add-an-s rule as
            ' m_GeoCodeRequireds above.
            LoadData(Of Objects.VersionData.LossHistoryRequired)(sourceData, "LossHistoryRequired", m_LossHistoryRequireds, Nothing)
            LoadData(Of Objects.VersionData.LossHistorySource)(sourceData, "LossHistorySource", m_LossHistorySources, Nothing)
            LoadData(Of Objects.VersionData.LossHistoryStatusType)(sourceData, "LossHistoryStatusType", m_LossHistoryStatusTypes, Nothing)
            LoadData(Of Objects.VersionData.LossHistorySurcharge)(sourceData, "LossHistorySurcharge", m_LossHistorySurcharges, Nothing)
            ' LossHistoryTypeOfLoss gets m_LossHistoryTypeOfLosses, ending in "es", as
            ' m_IncreasedCostOfLosses does above.
            LoadData(Of Objects.VersionData.LossHistoryTypeOfLoss)(sourceData, "LossHistoryTypeOfLoss", m_LossHistoryTypeOfLosses, Nothing)
            LoadData(Of Objects.VersionData.LossHistoryViolationClassType)(sourceData, "LossHistoryViolationClassType", m_LossHistoryViolationClassTypes, Nothing)
            ' This is the last call of the method. If it returns without an exception, each field
            ' named in this list has been passed to LoadData in turn.
            LoadData(Of Objects.VersionData.LossHistoryViolationCodeType)(sourceData, "LossHistoryViolationCodeType", m_LossHistoryViolationCodeTypes, Nothing)
        End Sub


#End Region

    End Class

End Namespace
