Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace Global.Diamond.Common.StaticDataManager
	Partial Public Class VersionData
		Inherits DataObjectBase

#Region " Data Members "

#Region "FireAlarmType"
		''' <summary>
		''' Get a FireAlarmType in the FireAlarmType collection by the public class key on the FireAlarmType
		''' </summary>
		''' <param name="fireAlarmTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetFireAlarmType(fireAlarmTypeId As Integer) As FireAlarmType
			' Every single-record getter in this class follows this pattern. It does a linear scan
			' of the cached collection and returns the first match in enumeration order, or
			' Nothing when no key matches. It never throws for an unknown id, so callers must
			' check for Nothing. If two records share a key, later ones cannot be reached through
			' this method. FirstOrDefault runs the query at once, so the result reflects the
			' collection as it is at call time. If the collection property itself is Nothing, LINQ
			' Where throws ArgumentNullException.
			Return FireAlarmTypes.Where(Function(x) x.FireAlarmTypeId = fireAlarmTypeId).FirstOrDefault
		End Function
#End Region

#Region "FireBurglarAlarmType"
		''' <summary>
		''' Get a FireBurglarAlarmType in the FireBurglarAlarmType collection by the public class key on the FireBurglarAlarmType
		''' </summary>
		''' <param name="fireBurglarAlarmTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetFireBurglarAlarmType(fireBurglarAlarmTypeId As Integer) As FireBurglarAlarmType
			Return FireBurglarAlarmTypes.Where(Function(x) x.FireBurglarAlarmTypeId = fireBurglarAlarmTypeId).FirstOrDefault
		End Function
#End Region

#Region "FireDepartmentDistanceType"
		''' <summary>
		''' Get a FireDepartmentDistanceType in the FireDepartmentDistanceType collection by the public class key on the FireDepartmentDistanceType
		''' </summary>
		''' <param name="fireDepartmentDistanceId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetFireDepartmentDistanceType(fireDepartmentDistanceId As Integer) As FireDepartmentDistanceType
			Return FireDepartmentDistanceTypes.Where(Function(x) x.FireDepartmentDistanceId = fireDepartmentDistanceId).FirstOrDefault
		End Function
#End Region

#Region "FireDistrictName"
		''' <summary>
		''' Get a FireDistrictName in the FireDistrictName collection by the public class key on the FireDistrictName
		''' </summary>
		''' <param name="fireDistrictNameId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetFireDistrictName(fireDistrictNameId As Integer) As FireDistrictName
			Return FireDistrictNames.Where(Function(x) x.FireDistrictNameId = fireDistrictNameId).FirstOrDefault
		End Function
#End Region

#Region "FireHydrantDistance"
		''' <summary>
		''' Get a FireHydrantDistance in the FireHydrantDistance collection by the public class key on the FireHydrantDistance
		''' </summary>
		''' <param name="fireHydrantDistanceId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetFireHydrantDistance(fireHydrantDistanceId As Integer) As FireHydrantDistance
			Return FireHydrantDistances.Where(Function(x) x.FireHydrantDistanceId = fireHydrantDistanceId).FirstOrDefault
		End Function
#End Region

#Region "FireplaceType"
		''' <summary>
		''' Get a FireplaceType in the FireplaceType collection by the public class key on the FireplaceType
		''' </summary>
		''' <param name="fireplaceTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetFireplaceType(fireplaceTypeId As Integer) As FireplaceType
			Return FireplaceTypes.Where(Function(x) x.FireplaceTypeId = fireplaceTypeId).FirstOrDefault
		End Function
#End Region

#Region "FloodZoneType"
		''' <summary>
		''' Get a FloodZoneType in the FloodZoneType collection by the public class key on the FloodZoneType
		''' </summary>
		''' <param name="floodZoneTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetFloodZoneType(floodZoneTypeId As Integer) As FloodZoneType
			Return FloodZoneTypes.Where(Function(x) x.FloodZoneTypeId = floodZoneTypeId).FirstOrDefault
		End Function
#End Region

#Region "Form"
		''' <summary>
		''' Get a Form in the Form collection by the public class key on the Form
		''' </summary>
		''' <param name="formId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetForm(formId As Integer) As Form
			' The lookup is by FormId alone. The scheduled item lookups further down use this same
			' id, so a form missing from this collection still leaves those lists filtered by its
			' id.
			Return Forms.Where(Function(x) x.FormId = formId).FirstOrDefault
		End Function
#End Region

#Region "FormType"
		''' <summary>
		''' Get a FormType in the FormType collection by the public class key on the FormType
		''' </summary>
		''' <param name="formTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetFormType(formTypeId As Integer) As FormType
			' Only FormTypeId is compared here. If the same FormTypeId is stored under more than
			' one category, this returns whichever comes first in the collection's order, so use
			' the overload that takes a CategoryType when the category is known.
			Return FormTypes.Where(Function(x) x.FormTypeId = formTypeId).FirstOrDefault
		End Function


		''' <summary>
		''' Get a FormType in the FormType collection by the FormType and Category Type keys.
		''' </summary>
		''' <param name="formTypeId"></param>
		''' <param name="categoryType"></param>
		''' <returns></returns>
		Public Function GetFormType(formTypeId As Integer, categoryType As CategoryType) As FormType
			' The enum is converted with CInt and compared with CategoryTypeId as a plain number,
			' so this match depends on the CategoryType member values staying equal to the stored
			' ids. Renumbering the enum would make this return Nothing without any error.
			Return FormTypes.Where(Function(x) x.FormTypeId = formTypeId AndAlso x.CategoryTypeId = CInt(categoryType)).FirstOrDefault
		End Function
#End Region

#Region "FoundationType"
		''' <summary>
		''' Get a FoundationType in the FoundationType collection by the public class key on the FoundationType
		''' </summary>
		''' <param name="foundationTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetFoundationType(foundationTypeId As Integer) As FoundationType
			Return FoundationTypes.Where(Function(x) x.FoundationTypeId = foundationTypeId).FirstOrDefault
		End Function
#End Region

#Region "FuelType"
		''' <summary>
		''' Get a FuelType in the FuelType collection by the public class key on the FuelType
		''' </summary>
		''' <param name="fuelTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetFuelType(fuelTypeId As Integer) As FuelType
			Return FuelTypes.Where(Function(x) x.FuelTypeId = fuelTypeId).FirstOrDefault
		End Function
#End Region

#Region "GeneralFloaterType"
		''' <summary>
		''' Get a GeneralFloaterType in the GeneralFloaterType collection by the public class key on the GeneralFloaterType
		''' </summary>
		''' <param name="generalFloaterTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetGeneralFloaterType(generalFloaterTypeId As Integer) As GeneralFloaterType
			' The comparison is against GeneralFloaterId on the record. If that property is
			' renamed or a GeneralFloaterTypeId is added, this lambda must be changed to match.
			Return GeneralFloaterTypes.Where(Function(x) x.GeneralFloaterId = generalFloaterTypeId).FirstOrDefault
		End Function
#End Region

#Region "GeoCodeOverride"
		''' <summary>
		''' Get a GeoCodeOverride in the GeoCodeOverride collection by the public class key on the GeoCodeOverride
		''' </summary>
		''' <param name="geoCodeOverrideId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetGeoCodeOverride(geoCodeOverrideId As Integer) As GeoCodeOverride
			Return GeoCodeOverrides.Where(Function(x) x.GeoCodeOverrideId = geoCodeOverrideId).FirstOrDefault
		End Function
#End Region

#Region "GeoCodeRequired"
		''' <summary>
		''' Get a GeoCodeRequired in the GeoCodeRequired collection by the public class key on the GeoCodeRequired
		''' </summary>
		''' <param name="geoCodeRequiredId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetGeoCodeRequired(geoCodeRequiredId As Integer) As GeoCodeRequired
			Return GeoCodeRequireds.Where(Function(x) x.GeoCodeRequiredId = geoCodeRequiredId).FirstOrDefault
		End Function
#End Region

#Region "GeoCodeType"
		''' <summary>
		''' Get a GeoCodeType in the GeoCodeType collection by the public class key on the GeoCodeType
		''' </summary>
		''' <param name="geoCodeTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetGeoCodeType(geoCodeTypeId As Integer) As GeoCodeType
			Return GeoCodeTypes.Where(Function(x) x.GeoCodeTypeId = geoCodeTypeId).FirstOrDefault
		End Function
#End Region

#Region "GroupType"
		''' <summary>
		''' Get a GroupType in the GroupType collection by the public class key on the GroupType
		''' </summary>
		''' <param name="groupTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetGroupType(groupTypeId As Integer) As GroupType
			Return GroupTypes.Where(Function(x) x.GroupTypeId = groupTypeId).FirstOrDefault
		End Function
#End Region

#Region "HAGType"
		''' <summary>
		''' Get a HAGType in the HAGType collection by the public class key on the HAGType
		''' </summary>
		''' <param name="haGTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHAGType(haGTypeId As Integer) As HAGType
			Return HAGTypes.Where(Function(x) x.HAGTypeId = haGTypeId).FirstOrDefault
		End Function
#End Region

#Region "HeatingType"
		''' <summary>
		''' Get a HeatingType in the HeatingType collection by the public class key on the HeatingType
		''' </summary>
		''' <param name="heatingTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHeatingType(heatingTypeId As Integer) As HeatingType
			Return HeatingTypes.Where(Function(x) x.HeatingTypeId = heatingTypeId).FirstOrDefault
		End Function
#End Region

#Region "HomeBasedBusinessBusinessLocationType"
		''' <summary>
		''' Get a HomeBasedBusinessBusinessLocationType in the HomeBasedBusinessBusinessLocationType collection by the public class key on the HomeBasedBusinessBusinessLocationType
		''' </summary>
		''' <param name="homeBasedBusinessBusinessLocationTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHomeBasedBusinessBusinessLocationType(homeBasedBusinessBusinessLocationTypeId As Integer) As HomeBasedBusinessBusinessLocationType
			Return HomeBasedBusinessBusinessLocationTypes.Where(Function(x) x.HomeBasedBusinessBusinessLocationTypeId = homeBasedBusinessBusinessLocationTypeId).FirstOrDefault
		End Function
#End Region

#Region "HomeBasedBusinessClassCode"
		''' <summary>
		''' Get the collection of HomeBasedBusinessClassCode in the HomeBasedBusinessClassCode by the foreign class key on the HomeBasedBusinessClassCode
		''' </summary>
		''' <returns cref="HomeBasedBusinessClassCode">Returns the collection of HomeBasedBusinessClassCode</returns>
		''' <remarks>Special Function Code</remarks>

		Public Function GetHomeBasedBusinessClassCodeListByHomeBasedBusinessClassificationType(homeBasedBusinessClassificationTypeId As Integer) As List(Of HomeBasedBusinessClassCode)
			' This and every List-returning method below builds a new List with ToList. Adding or
			' removing entries in it does not change the cached collection. When nothing matches,
			' the result is an empty list, not Nothing.
			Return HomeBasedBusinessClassCodes.Where(Function(x) x.HomeBasedBusinessClassificationTypeId = homeBasedBusinessClassificationTypeId).ToList
		End Function


		''' <summary>
		''' Get a HomeBasedBusinessClassCode in the HomeBasedBusinessClassCode collection by the public class key on the HomeBasedBusinessClassCode
		''' </summary>
		''' <param name="homeBasedBusinessClassCodeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHomeBasedBusinessClassCode(homeBasedBusinessClassCodeId As Integer) As HomeBasedBusinessClassCode
			Return HomeBasedBusinessClassCodes.Where(Function(x) x.HomeBasedBusinessClassCodeId = homeBasedBusinessClassCodeId).FirstOrDefault
		End Function
#End Region

#Region "HomeBasedBusinessClassificationType"
		''' <summary>
		''' Get a HomeBasedBusinessClassificationType in the HomeBasedBusinessClassificationType collection by the public class key on the HomeBasedBusinessClassificationType
		''' </summary>
		''' <param name="homeBasedBusinessClassificationTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHomeBasedBusinessClassificationType(homeBasedBusinessClassificationTypeId As Integer) As HomeBasedBusinessClassificationType
			Return HomeBasedBusinessClassificationTypes.Where(Function(x) x.HomeBasedBusinessClassificationTypeId = homeBasedBusinessClassificationTypeId).FirstOrDefault
		End Function
#End Region

#Region "HomeBasedBusinessCoverageType"
		''' <summary>
		''' Get a HomeBasedBusinessCoverageType in the HomeBasedBusinessCoverageType collection by the public class key on the HomeBasedBusinessCoverageType
		''' </summary>
		''' <param name="homeBasedBusinessCoverageTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHomeBasedBusinessCoverageType(homeBasedBusinessCoverageTypeId As Integer) As HomeBasedBusinessCoverageType
			Return HomeBasedBusinessCoverageTypes.Where(Function(x) x.HomeBasedBusinessCoverageTypeId = homeBasedBusinessCoverageTypeId).FirstOrDefault
		End Function
#End Region

#Region "HomeBasedBusinessFormOfBusinessType"
		''' <summary>
		''' Get a HomeBasedBusinessFormOfBusinessType in the HomeBasedBusinessFormOfBusinessType collection by the public class key on the HomeBasedBusinessFormOfBusinessType
		''' </summary>
		''' <param name="homeBasedBusinessFormOfBusinessTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHomeBasedBusinessFormOfBusinessType(homeBasedBusinessFormOfBusinessTypeId As Integer) As HomeBasedBusinessFormOfBusinessType
			Return HomeBasedBusinessFormOfBusinessTypes.Where(Function(x) x.HomeBasedBusinessFormOfBusinessTypeId = homeBasedBusinessFormOfBusinessTypeId).FirstOrDefault
		End Function
#End Region

#Region "Horsepower"
		''' <summary>
		''' Get a Horsepower in the Horsepower collection by the public class key on the Horsepower
		''' </summary>
		''' <param name="horsepowerId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHorsepower(horsepowerId As Integer) As Horsepower
			Return Horsepowers.Where(Function(x) x.HorsepowerId = horsepowerId).FirstOrDefault
		End Function
#End Region

#Region "HpCcType"
		''' <summary>
		''' Get a HpCcType in the HpCcType collection by the public class key on the HpCcType
		''' </summary>
		''' <param name="hpCcTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHpCcType(hpCcTypeId As Integer) As HpCcType
			Return HpCcTypes.Where(Function(x) x.HpCcTypeId = hpCcTypeId).FirstOrDefault
		End Function
#End Region

#Region "HurricaneConstructionType"
		''' <summary>
		''' Get a HurricaneConstructionType in the HurricaneConstructionType collection by the public class key on the HurricaneConstructionType
		''' </summary>
		''' <param name="hurricaneConstructionTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHurricaneConstructionType(hurricaneConstructionTypeId As Integer) As HurricaneConstructionType
			Return HurricaneConstructionTypes.Where(Function(x) x.HurricaneConstructionTypeId = hurricaneConstructionTypeId).FirstOrDefault
		End Function
#End Region

#Region "HurricaneDeckType"
		''' <summary>
		''' Get a HurricaneDeckType in the HurricaneDeckType collection by the public class key on the HurricaneDeckType
		''' </summary>
		''' <param name="hurricaneDeckTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHurricaneDeckType(hurricaneDeckTypeId As Integer) As HurricaneDeckType
			Return HurricaneDeckTypes.Where(Function(x) x.HurricaneDeckTypeId = hurricaneDeckTypeId).FirstOrDefault
		End Function
#End Region

#Region "HurricaneInspectionType"
		''' <summary>
		''' Get a HurricaneInspectionType in the HurricaneInspectionType collection by the public class key on the HurricaneInspectionType
		''' </summary>
		''' <param name="hurricaneInspectionTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHurricaneInspectionType(hurricaneInspectionTypeId As Integer) As HurricaneInspectionType
			Return HurricaneInspectionTypes.Where(Function(x) x.HurricaneInspectionTypeId = hurricaneInspectionTypeId).FirstOrDefault
		End Function
#End Region

#Region "HurricaneInternalPressure"
		''' <summary>
		''' Get a HurricaneInternalPressure in the HurricaneInternalPressure collection by the public class key on the HurricaneInternalPressure
		''' </summary>
		''' <param name="hurricaneInternalPressureId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHurricaneInternalPressure(hurricaneInternalPressureId As Integer) As HurricaneInternalPressure
			Return HurricaneInternalPressures.Where(Function(x) x.HurricaneInternalPressureId = hurricaneInternalPressureId).FirstOrDefault
		End Function
#End Region

#Region "HurricaneMinimumLoadType"
		''' <summary>
		''' Get a HurricaneMinimumLoadType in the HurricaneMinimumLoadType collection by the public class key on the HurricaneMinimumLoadType
		''' </summary>
		''' <param name="hurricaneMinimumLoadTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHurricaneMinimumLoadType(hurricaneMinimumLoadTypeId As Integer) As HurricaneMinimumLoadType
			Return HurricaneMinimumLoadTypes.Where(Function(x) x.HurricaneMinimumLoadTypeId = hurricaneMinimumLoadTypeId).FirstOrDefault
		End Function
#End Region

#Region "HurricanePressureType"
		''' <summary>
		''' Get a HurricanePressureType in the HurricanePressureType collection by the public class key on the HurricanePressureType
		''' </summary>
		''' <param name="hurricanePressureTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHurricanePressureType(hurricanePressureTypeId As Integer) As HurricanePressureType
			Return HurricanePressureTypes.Where(Function(x) x.HurricanePressureTypeId = hurricanePressureTypeId).FirstOrDefault
		End Function
#End Region

#Region "HurricaneProtectionType"
		''' <summary>
		''' Get a HurricaneProtectionType in the HurricaneProtectionType collection by the public class key on the HurricaneProtectionType
		''' </summary>
		''' <param name="hurricaneProtectionTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHurricaneProtectionType(hurricaneProtectionTypeId As Integer) As HurricaneProtectionType
			Return HurricaneProtectionTypes.Where(Function(x) x.HurricaneProtectionTypeId = hurricaneProtectionTypeId).FirstOrDefault
		End Function
#End Region

#Region "HurricaneResistantType"
		''' <summary>
		''' Get a HurricaneResistantType in the HurricaneResistantType collection by the public class key on the HurricaneResistantType
		''' </summary>
		''' <param name="hurricaneResistantTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHurricaneResistantType(hurricaneResistantTypeId As Integer) As HurricaneResistantType
			Return HurricaneResistantTypes.Where(Function(x) x.HurricaneResistantTypeId = hurricaneResistantTypeId).FirstOrDefault
		End Function
#End Region

#Region "HurricaneRoofType"
		''' <summary>
		''' Get a HurricaneRoofType in the HurricaneRoofType collection by the public class key on the HurricaneRoofType
		''' </summary>
		''' <param name="hurricaneRoofTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHurricaneRoofType(hurricaneRoofTypeId As Integer) As HurricaneRoofType
			Return HurricaneRoofTypes.Where(Function(x) x.HurricaneRoofTypeId = hurricaneRoofTypeId).FirstOrDefault
		End Function
#End Region

#Region "HurricaneTerritoryExposure"
		''' <summary>
		''' Get a HurricaneTerritoryExposure in the HurricaneTerritoryExposure collection by the public class key on the HurricaneTerritoryExposure
		''' </summary>
		''' <param name="hurricaneTerritoryExposureId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHurricaneTerritoryExposure(hurricaneTerritoryExposureId As Integer) As HurricaneTerritoryExposure
			Return HurricaneTerritoryExposures.Where(Function(x) x.HurricaneTerritoryExposureId = hurricaneTerritoryExposureId).FirstOrDefault
		End Function
#End Region

#Region "HurricaneWallConnectionType"
		''' <summary>
		''' Get a HurricaneWallConnectionType in the HurricaneWallConnectionType collection by the public class key on the HurricaneWallConnectionType
		''' </summary>
		''' <param name="hurricaneWallConnectionTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHurricaneWallConnectionType(hurricaneWallConnectionTypeId As Integer) As HurricaneWallConnectionType
			Return HurricaneWallConnectionTypes.Where(Function(x) x.HurricaneWallConnectionTypeId = hurricaneWallConnectionTypeId).FirstOrDefault
		End Function
#End Region

#Region "HurricaneWaterType"
		''' <summary>
		''' Get a HurricaneWaterType in the HurricaneWaterType collection by the public class key on the HurricaneWaterType
		''' </summary>
		''' <param name="hurricaneWaterTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHurricaneWaterType(hurricaneWaterTypeId As Integer) As HurricaneWaterType
			Return HurricaneWaterTypes.Where(Function(x) x.HurricaneWaterTypeId = hurricaneWaterTypeId).FirstOrDefault
		End Function
#End Region

#Region "HurricaneWindSpeed"
		''' <summary>
		''' Get a HurricaneWindSpeed in the HurricaneWindSpeed collection by the public class key on the HurricaneWindSpeed
		''' </summary>
		''' <param name="hurricaneWindSpeedId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHurricaneWindSpeed(hurricaneWindSpeedId As Integer) As HurricaneWindSpeed
			Return HurricaneWindSpeeds.Where(Function(x) x.HurricaneWindSpeedId = hurricaneWindSpeedId).FirstOrDefault
		End Function
#End Region

#Region "HurricaneWindSpeedType"
		''' <summary>
		''' Get a HurricaneWindSpeedType in the HurricaneWindSpeedType collection by the public class key on the HurricaneWindSpeedType
		''' </summary>
		''' <param name="hurricaneWindSpeedTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetHurricaneWindSpeedType(hurricaneWindSpeedTypeId As Integer) As HurricaneWindSpeedType
			Return HurricaneWindSpeedTypes.Where(Function(x) x.HurricaneWindSpeedTypeId = hurricaneWindSpeedTypeId).FirstOrDefault
		End Function
#End Region

#Region "IncidentalCoverageType"
		''' <summary>
		''' Get a IncidentalCoverageType in the IncidentalCoverageType collection by the public class key on the IncidentalCoverageType
		''' </summary>
		''' <param name="incidentalCoverageTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetIncidentalCoverageType(incidentalCoverageTypeId As Integer) As IncidentalCoverageType
			Return IncidentalCoverageTypes.Where(Function(x) x.IncidentalCoverageTypeId = incidentalCoverageTypeId).FirstOrDefault
		End Function
#End Region

#Region "InclusionExclusionCoverageAppliesToType"
		''' <summary>
		''' Get a InclusionExclusionCoverageAppliesToType in the InclusionExclusionCoverageAppliesToType collection by the public class key on the InclusionExclusionCoverageAppliesToType
		''' </summary>
		''' <param name="inclusionExclusionCoverageAppliesToTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInclusionExclusionCoverageAppliesToType(inclusionExclusionCoverageAppliesToTypeId As Integer) As InclusionExclusionCoverageAppliesToType
			Return InclusionExclusionCoverageAppliesToTypes.Where(Function(x) x.InclusionExclusionCoverageAppliesToTypeId = inclusionExclusionCoverageAppliesToTypeId).FirstOrDefault
		End Function
#End Region

#Region "InclusionExclusionCoverageType"
		''' <summary>
		''' Get a InclusionExclusionCoverageType in the InclusionExclusionCoverageType collection by the public class key on the InclusionExclusionCoverageType
		''' </summary>
		''' <param name="inclusionExclusionCoverageTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInclusionExclusionCoverageType(inclusionExclusionCoverageTypeId As Integer) As InclusionExclusionCoverageType
			Return InclusionExclusionCoverageTypes.Where(Function(x) x.InclusionExclusionCoverageTypeId = inclusionExclusionCoverageTypeId).FirstOrDefault
		End Function
#End Region

#Region "InclusionExclusionLiabilityCoverageType"
		''' <summary>
		''' Get a InclusionExclusionLiabilityCoverageType in the InclusionExclusionLiabilityCoverageType collection by the public class key on the InclusionExclusionLiabilityCoverageType
		''' </summary>
		''' <param name="inclusionExclusionCategoryTypeId">Is equivalent to the LiabilityLine CategoryType.Value.</param>
		''' <param name="inclusionExclusionLiabilityCoverageTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInclusionExclusionLiabilityCoverageType(inclusionExclusionCategoryTypeId As Integer, inclusionExclusionLiabilityCoverageTypeId As Integer) As InclusionExclusionLiabilityCoverageType
			' Both the category and the coverage type id must match. The comments describe the
			' category id as equivalent to the LiabilityLine CategoryType value, so pass that
			' number here rather than some other id.
			Return InclusionExclusionLiabilityCoverageTypes.Where(Function(x) x.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId AndAlso x.InclusionExclusionLiabilityCoverageTypeId = inclusionExclusionLiabilityCoverageTypeId).FirstOrDefault
		End Function

		''' <summary>
		''' Gets the collection of InclusionExclusionLiabilityCoverageTypes in the InclusionExclusionLiabilityCoverageType by the foreign class key on the InclusionExclusionLiabilityCoverageType
		''' </summary>
		''' <returns cref="InclusionExclusionLiabilityCoverageType">Returns the collection of InclusionExclusionLiabilityCoverageTypes</returns>
		''' <remarks>Special Function Code</remarks>

		Public Function GetInclusionExclusionLiabilityCoverageTypeListByInclusionExclusionCategoryType(inclusionExclusionCategoryTypeId As Integer) As List(Of InclusionExclusionLiabilityCoverageType)
			' Every coverage type for one category is returned, in collection order. An unknown
			' category id gives an empty list.
			Return InclusionExclusionLiabilityCoverageTypes.Where(Function(x) x.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId).ToList
		End Function
#End Region

#Region "InclusionExclusionProgramType"
		''' <summary>
		''' Get a InclusionExclusionProgramType in the InclusionExclusionProgramType collection by the public class key on the InclusionExclusionProgramType
		''' </summary>
		''' <param name="inclusionExclusionProgramTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInclusionExclusionProgramType(inclusionExclusionProgramTypeId As Integer) As InclusionExclusionProgramType
			Return InclusionExclusionProgramTypes.Where(Function(x) x.InclusionExclusionProgramTypeId = inclusionExclusionProgramTypeId).FirstOrDefault
		End Function
#End Region

#Region "InclusionExclusionScheduledItemParagraphReferenceType"
		''' <summary>
		''' Get a InclusionExclusionScheduledItemParagraphReferenceType in the InclusionExclusionScheduledItemParagraphReferenceType collection by the public class key on the InclusionExclusionScheduledItemParagraphReferenceType
		''' </summary>
		''' <param name="inclusionExclusionScheduledItemParagraphReferenceTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInclusionExclusionScheduledItemParagraphReferenceType(inclusionExclusionScheduledItemParagraphReferenceTypeId As Integer) As InclusionExclusionScheduledItemParagraphReferenceType
			Return InclusionExclusionScheduledItemParagraphReferenceTypes.Where(Function(x) x.InclusionExclusionScheduledItemParagraphReferenceTypeId = inclusionExclusionScheduledItemParagraphReferenceTypeId).FirstOrDefault
		End Function
#End Region

#Region "InclusionExclusionScheduledItemPositionTitleType"
		''' <summary>
		''' Get a InclusionExclusionScheduledItemPositionTitleType in the InclusionExclusionScheduledItemPositionTitleType collection by the public class key on the InclusionExclusionScheduledItemPositionTitleType
		''' </summary>
		''' <param name="inclusionExclusionCategoryTypeId">Also called Main Category Type. Value.</param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInclusionExclusionScheduledItemPositionTitleType(inclusionExclusionCategoryTypeId As Integer) As InclusionExclusionScheduledItemPositionTitleType
			' Only the category is matched. Any category that has more than one position title
			' returns just the first in collection order, and which one that is can change if the
			' collection is ordered differently. The two-key overload below picks one exact
			' record.
			Return InclusionExclusionScheduledItemPositionTitleTypes.Where(Function(x) x.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId).FirstOrDefault
		End Function


		''' <summary>
		''' Get a InclusionExclusionScheduledItemPositionTitleType in the InclusionExclusionScheduledItemPositionTitleType collection by the public class keys on the InclusionExclusionScheduledItemPositionTitleType
		''' </summary>
		''' <param name="inclusionExclusionCategoryTypeId">Also called Main Category Type. Value.</param>
		''' <param name="inclusionExclusionScheduledItemPositionTitleTypeId">Otherwise known as position title.</param>
		''' <returns>Returns the InclusionExclusionScheduledItemPositionTitleType object that is keyed by the inclusionExclusionCategoryTypeId and inclusionExclusionScheduledItemPositionTitleTypeId parameters.</returns>
		''' <remarks></remarks>

		Public Function GetInclusionExclusionScheduledItemPositionTitleType(inclusionExclusionCategoryTypeId As Integer, inclusionExclusionScheduledItemPositionTitleTypeId As Integer) As InclusionExclusionScheduledItemPositionTitleType
			' Both keys must match. A position title id that exists only under another category
			' gives Nothing, not the other category's record.
			Return InclusionExclusionScheduledItemPositionTitleTypes.Where(Function(x) x.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId AndAlso x.InclusionExclusionScheduledItemPositionTitleTypeId = inclusionExclusionScheduledItemPositionTitleTypeId).FirstOrDefault
		End Function
#End Region

#Region "InclusionExclusionScheduledItemPropertyType"
		''' <summary>
		''' Get a InclusionExclusionScheduledItemPropertyType in the InclusionExclusionScheduledItemPropertyType collection by the public class key on the InclusionExclusionScheduledItemPropertyType
		''' </summary>
		''' <param name="inclusionExclusionScheduledItemPropertyTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInclusionExclusionScheduledItemPropertyType(inclusionExclusionScheduledItemPropertyTypeId As Integer) As InclusionExclusionScheduledItemPropertyType
			Return InclusionExclusionScheduledItemPropertyTypes.Where(Function(x) x.InclusionExclusionScheduledItemPropertyTypeId = inclusionExclusionScheduledItemPropertyTypeId).FirstOrDefault
		End Function
#End Region

#Region "InclusionExclusionScheduledItemPropertyExclusionType"
		''' <summary>
		''' Get a InclusionExclusionScheduledItemPropertyExclusionType in the InclusionExclusionScheduledItemPropertyExclusionType collection by the public class key on the InclusionExclusionScheduledItemPropertyExclusionType
		''' </summary>
		''' <param name="inclusionExclusionScheduledItemPropertyExclusionTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInclusionExclusionScheduledItemPropertyExclusionType(inclusionExclusionScheduledItemPropertyExclusionTypeId As Integer) As InclusionExclusionScheduledItemPropertyExclusionType
			Return InclusionExclusionScheduledItemPropertyExclusionTypes.Where(Function(x) x.InclusionExclusionScheduledItemPropertyExclusionTypeId = inclusionExclusionScheduledItemPropertyExclusionTypeId).FirstOrDefault
		End Function

#End Region

#Region "InclusionExclusionScheduledItemType"
		''' <summary>
		''' Get the collection of InclusionExclusionScheduledItemTypes in the InclusionExclusionScheduledItemType by the foreign class key and optionally the public class key on the InclusionExclusionScheduledItemType
		''' </summary>
		''' <param name="inclusionExclusionCategoryTypeId">Is equivalent to the LiabilityLine CategoryType.Value.</param>
		''' <returns cref="InclusionExclusionScheduledItemType">Returns the collection of InclusionExclusionScheduledItemTypes</returns>
		''' <remarks>Special Function Code</remarks>

		Public Function GetInclusionExclusionScheduledItemTypeListByInclusionExclusionCategoryType(inclusionExclusionCategoryTypeId As Integer) As List(Of InclusionExclusionScheduledItemType)
			' Only the category is filtered, so scheduled item types for all forms are returned
			' together. Use the form overload to narrow the list to one form.
			Return InclusionExclusionScheduledItemTypes.Where(Function(x) x.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId).ToList
		End Function

		''' <summary>
		''' Get the collection of InclusionExclusionScheduledItemTypes in the InclusionExclusionScheduledItemType by the foreign class key and the form on the InclusionExclusionScheduledItemType
		''' </summary>
		''' <param name="inclusionExclusionCategoryTypeId">Is equivalent to the LiabilityLine CategoryType.Value.</param>
		''' <param name="formId"></param>
		''' <returns cref="InclusionExclusionScheduledItemType">Returns the collection of InclusionExclusionScheduledItemTypes</returns>
		''' <remarks>Special Function Code</remarks>

		Public Function GetInclusionExclusionScheduledItemTypeListByInclusionExclusionCategoryTypeAndForm(inclusionExclusionCategoryTypeId As Integer, formId As Integer) As List(Of InclusionExclusionScheduledItemType)
			' FormId must match exactly. Unlike the inland marine coverage code lookup, no default
			' or wildcard form ids are added, so items stored with another FormId are left out.
			Return InclusionExclusionScheduledItemTypes.Where(Function(x) x.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId AndAlso x.FormId = formId).ToList
		End Function

		''' <summary>
		''' Get the collection of InclusionExclusionScheduledItemTypes in the InclusionExclusionScheduledItemType by the foreign class key and optionally the public class key on the InclusionExclusionScheduledItemType
		''' </summary>
		''' <param name="inclusionExclusionCategoryTypeId">Is equivalent to the LiabilityLine CategoryType.Value.</param>
		''' <param name="inclusionExclusionScheduledItemTypeId"></param>
		''' <returns cref="InclusionExclusionScheduledItemType">Returns the collection of InclusionExclusionScheduledItemTypes</returns>
		''' <remarks>Special Function Code</remarks>

		Public Function GetInclusionExclusionScheduledItemTypeListByInclusionExclusionCategoryType(inclusionExclusionCategoryTypeId As Integer, inclusionExclusionScheduledItemTypeId As Integer) As List(Of InclusionExclusionScheduledItemType)
			' Although this returns a list, it filters on the category together with the scheduled
			' item type id. It usually yields zero or one item, and more than one only if that key
			' pair appears more than once in the collection.
			Return InclusionExclusionScheduledItemTypes.Where(Function(x) x.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId AndAlso x.InclusionExclusionScheduledItemTypeId = inclusionExclusionScheduledItemTypeId).ToList
		End Function

		''' <summary>
		''' Get the collection of InclusionExclusionScheduledItemTypes in the InclusionExclusionScheduledItemType by the foreign class key and optionally the public class key on the InclusionExclusionScheduledItemType
		''' </summary>
		''' <param name="inclusionExclusionCategoryTypeId">Is equivalent to the LiabilityLine CategoryType.Value.</param>
		''' <param name="inclusionExclusionScheduledItemTypeId"></param>
		''' <param name="formId"></param>
		''' <returns cref="InclusionExclusionScheduledItemType">Returns the collection of InclusionExclusionScheduledItemTypes</returns>
		''' <remarks>Special Function Code</remarks>

		Public Function GetInclusionExclusionScheduledItemTypeListByInclusionExclusionCategoryType(inclusionExclusionCategoryTypeId As Integer, inclusionExclusionScheduledItemTypeId As Integer, formId As Integer) As List(Of InclusionExclusionScheduledItemType)
			' All three values must match. Passing a formId that differs from the one stored on
			' the item gives an empty list even when the category and item type match.
			Return InclusionExclusionScheduledItemTypes.Where(Function(x) x.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId AndAlso x.InclusionExclusionScheduledItemTypeId = inclusionExclusionScheduledItemTypeId AndAlso x.FormId = formId).ToList
		End Function
#End Region

#Region "InclusionExclusionScheduledItemWaiverOfSubrogationAmountType"
		''' <summary>
		''' Get a InclusionExclusionScheduledItemWaiverOfSubrogationAmountType in the InclusionExclusionScheduledItemWaiverOfSubrogationAmountType collection by the public class key on the InclusionExclusionScheduledItemWaiverOfSubrogationAmountType
		''' </summary>
		''' <param name="inclusionExclusionCategoryTypeId">Essentially the same as CategoryType and LineType.</param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInclusionExclusionScheduledItemWaiverOfSubrogationAmountType(inclusionExclusionCategoryTypeId As Integer) As InclusionExclusionScheduledItemWaiverOfSubrogationAmountType
			' Only the category is matched, so the first amount type in collection order is
			' returned when a category has several. Use the two-key overload to pick a specific
			' one.
			Return InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypes.Where(Function(x) x.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId).FirstOrDefault
		End Function


		''' <summary>
		''' Get a InclusionExclusionScheduledItemWaiverOfSubrogationAmountType in the InclusionExclusionScheduledItemWaiverOfSubrogationAmountType collection by the public class keys on the InclusionExclusionScheduledItemWaiverOfSubrogationAmountType
		''' </summary>
		''' <param name="inclusionExclusionCategoryTypeId">Essentially the same as CategoryType and LineType.</param>
		''' <param name="inclusionExclusionScheduledItemWaiverOfSubrogationAmountTypeId">Sub category type for to provide further breakdown of inclusion exclusion.</param>
		''' <returns>The InclusionExclusionScheduledItemWaiverOfSubrogationAmountType object keyed by the InclusionExclusionCategoryTypeId and InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypeId parameters.</returns>
		''' <remarks></remarks>

		Public Function GetInclusionExclusionScheduledItemWaiverOfSubrogationAmountType(inclusionExclusionCategoryTypeId As Integer, inclusionExclusionScheduledItemWaiverOfSubrogationAmountTypeId As Integer) As InclusionExclusionScheduledItemWaiverOfSubrogationAmountType
			' Both the category and the amount type id must match. The same amount type id under a
			' different category is not returned.
			Return InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypes.Where(Function(x) x.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId AndAlso x.InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypeId = inclusionExclusionScheduledItemWaiverOfSubrogationAmountTypeId).FirstOrDefault
		End Function
#End Region

#Region "InclusionExclusionType"
		''' <summary>
		''' Get the collection of InclusionExclusionTypes in the InclusionExclusionType by the foreign class key and optionally the public class key on the InclusionExclusionType
		''' </summary>
		''' <param name="inclusionExclusionCategoryTypeId">Is equivalent to the LiabilityLine CategoryType.Value.</param>
		''' <returns cref="InclusionExclusionType">Returns the collection of InclusionExclusionTypes</returns>
		''' <remarks>Special Function Code</remarks>

		Public Function GetInclusionExclusionTypeListByInclusionExclusionCategoryType(inclusionExclusionCategoryTypeId As Integer) As List(Of InclusionExclusionType)
			' All inclusion/exclusion types for the category are returned, in collection order. An
			' empty list means the category has none or the id is unknown.
			Return InclusionExclusionTypes.Where(Function(x) x.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId).ToList
		End Function

		''' <summary>
		''' Get the collection of InclusionExclusionTypes in the InclusionExclusionType by the foreign class key and optionally the public class key on the InclusionExclusionType
		''' </summary>
		''' <param name="inclusionExclusionCategoryTypeId">Is equivalent to the LiabilityLine CategoryType.Value.</param>
		''' <param name="id"></param>
		''' <returns cref="InclusionExclusionType">Returns the collection of InclusionExclusionTypes</returns>
		''' <remarks>Special Function Code</remarks>

		Public Function GetInclusionExclusionTypeListByInclusionExclusionCategoryType(inclusionExclusionCategoryTypeId As Integer, id As Integer) As List(Of InclusionExclusionType)
			' The second key is compared with the record's Id property. Like the other
			' composite-key list methods, this gives an empty list rather than Nothing when there
			' is no match.
			Return InclusionExclusionTypes.Where(Function(x) x.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId AndAlso x.InclusionExclusionTypeId = id).ToList
		End Function
#End Region

#Region "IncreasedCostOfLoss"
		''' <summary>
		''' Get a IncreasedCostOfLoss in the IncreasedCostOfLoss collection by the public class key on the IncreasedCostOfLoss
		''' </summary>
		''' <param name="increasedCostOfLossId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetIncreasedCostOfLoss(increasedCostOfLossId As Integer) As IncreasedCostOfLoss
			Return IncreasedCostOfLosses.Where(Function(x) x.IncreasedCostOfLossId = increasedCostOfLossId).FirstOrDefault
		End Function
#End Region

#Region "IncreasedLimit"
		''' <summary>
		''' Get a IncreasedLimit in the IncreasedLimit collection by the public class key on the IncreasedLimit
		''' </summary>
		''' <param name="increasedLimitId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetIncreasedLimit(increasedLimitId As Integer) As IncreasedLimit
			Return IncreasedLimits.Where(Function(x) x.IncreasedLimitId = increasedLimitId).FirstOrDefault
		End Function
#End Region

#Region "IncreaseVacantPremiumType"
		''' <summary>
		''' Get a IncreaseVacantPremiumType in the IncreaseVacantPremiumType collection by the public class key on the IncreaseVacantPremiumType
		''' </summary>
		''' <param name="increaseVacantPremiumTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetIncreaseVacantPremiumType(increaseVacantPremiumTypeId As Integer) As IncreaseVacantPremiumType
			Return IncreaseVacantPremiumTypes.Where(Function(x) x.IncreaseVacantPremiumTypeId = increaseVacantPremiumTypeId).FirstOrDefault
		End Function
#End Region

#Region "IndemnityOptionType"
		''' <summary>
		''' Get a IndemnityOptionType in the IndemnityOptionType collection by the public class key on the IndemnityOptionType
		''' </summary>
		''' <param name="indemnityOptionTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetIndemnityOptionType(indemnityOptionTypeId As Integer) As IndemnityOptionType
			Return IndemnityOptionTypes.Where(Function(x) x.IndemnityOptionTypeId = indemnityOptionTypeId).FirstOrDefault
		End Function
#End Region

#Region "InlandMarineType"
		''' <summary>
		''' Get a InlandMarineType in the InlandMarineType collection by the public class key on the InlandMarineType
		''' </summary>
		''' <param name="inlandMarineTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInlandMarineType(inlandMarineTypeId As Integer) As InlandMarineType
			' Only InlandMarineTypeId is compared. CoverageCodeId is not considered here; use
			' GetInlandMarineTypeListByCoverageCode for lookups by coverage code.
			Return InlandMarineTypes.Where(Function(x) x.InlandMarineTypeId = inlandMarineTypeId).FirstOrDefault
		End Function

		''' <summary>
		''' Get the collection of InlandMarineTypes in the InlandMarineType by the public class key and optionally the foreign class key on the InlandMarineType
		''' </summary>
		''' <param name="coverageCodeId">This represents a coverage type designed for bridging this code or an existing coverage type to be used and mapped.</param>
		''' <returns cref="InlandMarineType">Returns the collection of InlandMarineTypes</returns>
		Public Function GetInlandMarineTypeListByCoverageCode(coverageCodeId As Integer) As List(Of InlandMarineType)
			' Records whose CoverageCodeId is 0 or -1 are always included, whatever code is
			' passed, so the list is never limited to exact matches. For example, with records
			' coded 5, 0, -1 and 7, a call with 5 returns the first three and a call with 7
			' returns the last three. Because `Or` is used rather than `OrElse`, all three
			' comparisons are run for every record; they have no side effects, so only the result
			' matters. Callers that need exact matches must filter the returned list again.
			Return InlandMarineTypes.Where(Function(x) x.CoverageCodeId = coverageCodeId Or x.CoverageCodeId = 0 Or x.CoverageCodeId = -1).ToList
		End Function
#End Region

#Region "InflationGuardType"
		''' <summary>
		''' Get a InflationGuardType in the InflationGuardType collection by the public class key on the InflationGuardType
		''' </summary>
		''' <param name="inflationGuardTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInflationGuardType(inflationGuardTypeId As Integer) As InflationGuardType
			Return InflationGuardTypes.Where(Function(x) x.InflationGuardTypeId = inflationGuardTypeId).FirstOrDefault
		End Function
#End Region

#Region "InspectionFeeType"
		''' <summary>
		''' Get a InspectionFeeType in the InspectionFeeType collection by the public class key on the InspectionFeeType
		''' </summary>
		''' <param name="inspectionFeeTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInspectionFeeType(inspectionFeeTypeId As Integer) As InspectionFeeType
			Return InspectionFeeTypes.Where(Function(x) x.InspectionFeeTypeId = inspectionFeeTypeId).FirstOrDefault
		End Function
#End Region

#Region "InsuranceLapsedType"
		''' <summary>
		''' Get a InsuranceLapsedType in the InsuranceLapsedType collection by the public class key on the InsuranceLapsedType
		''' </summary>
		''' <param name="insuranceLapsedTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInsuranceLapsedType(insuranceLapsedTypeId As Integer) As InsuranceLapsedType
			Return InsuranceLapsedTypes.Where(Function(x) x.InsuranceLapsedTypeId = insuranceLapsedTypeId).FirstOrDefault
		End Function
#End Region

#Region "InsuranceRiskServicesInspectionType"
		''' <summary>
		''' Get a InsuranceRiskServicesInspectionType in the InsuranceRiskServicesInspectionType collection by the public class key on the InsuranceRiskServicesInspectionType
		''' </summary>
		''' <param name="insuranceRiskServicesInspectionTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInsuranceRiskServicesInspectionType(insuranceRiskServicesInspectionTypeId As Integer) As InsuranceRiskServicesInspectionType
			Return InsuranceRiskServicesInspectionTypes.Where(Function(x) x.InsuranceRiskServicesInspectionTypeId = insuranceRiskServicesInspectionTypeId).FirstOrDefault
		End Function
#End Region

#Region "InsuranceScoreType"
		''' <summary>
		''' Get a InsuranceScoreType in the InsuranceScoreType collection by the public class key on the InsuranceScoreType
		''' </summary>
		''' <param name="insuranceScoreTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInsuranceScoreType(insuranceScoreTypeId As Integer) As InsuranceScoreType
			Return InsuranceScoreTypes.Where(Function(x) x.InsuranceScoreTypeId = insuranceScoreTypeId).FirstOrDefault
		End Function
#End Region

#Region "InsuranceScoreCreditType"
		''' <summary>
		''' Get a InsuranceScoreCreditType in the InsuranceScoreCreditType collection by the public class key on the InsuranceScoreCreditType
		''' </summary>
		''' <param name="insuranceScoreCreditTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInsuranceScoreCreditType(insuranceScoreCreditTypeId As Integer) As InsuranceScoreCreditType
			Return InsuranceScoreCreditTypes.Where(Function(x) x.InsuranceScoreCreditTypeId = insuranceScoreCreditTypeId).FirstOrDefault
		End Function
#End Region

#Region "InsuredIsType"
		''' <summary>
		''' Get a InsuredIsType in the InsuredIsType collection by the public class key on the InsuredIsType
		''' </summary>
		''' <param name="insuredIsTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInsuredIsType(insuredIsTypeId As Integer) As InsuredIsType
			Return InsuredIsTypes.Where(Function(x) x.InsuredIsTypeId = insuredIsTypeId).FirstOrDefault
		End Function
#End Region

#Region "InterfaceXslMaps"
		''' <summary>
		''' Get a InterfaceXslMaps in the InterfaceXslMaps collection by the public class key on the InterfaceXslMaps
		''' </summary>
		''' <param name="interfaceXslMapsId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetInterfaceXslMaps(interfaceXslMapsId As Integer) As InterfaceXslMaps
			' InterfaceXslMaps here is the collection property, not the type of the same name.
			' Renaming either one means updating this line.
			Return InterfaceXslMaps.Where(Function(x) x.InterfaceXslMapsId = interfaceXslMapsId).FirstOrDefault
		End Function
#End Region

#Region "IssueException"
		''' <summary>
		''' Get a IssueException in the IssueException collection by the public class key on the IssueException
		''' </summary>
		''' <param name="issueExceptionId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetIssueException(issueExceptionId As Integer) As IssueException
			Return IssueExceptions.Where(Function(x) x.IssueExceptionId = issueExceptionId).FirstOrDefault
		End Function
#End Region

#Region "IssueStatus"
		''' <summary>
		''' Get a IssueStatus in the IssueStatus collection by the public class key on the IssueStatus
		''' </summary>
		''' <param name="issueStatusId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetIssueStatus(issueStatusId As Integer) As IssueStatus
			Return IssueStatuses.Where(Function(x) x.IssueStatusId = issueStatusId).FirstOrDefault
		End Function
#End Region

#Region "KeroseneHeaterType"
		''' <summary>
		''' Get a KeroseneHeaterType in the KeroseneHeaterType collection by the public class key on the KeroseneHeaterType
		''' </summary>
		''' <param name="keroseneHeaterTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetKeroseneHeaterType(keroseneHeaterTypeId As Integer) As KeroseneHeaterType
			Return KeroseneHeaterTypes.Where(Function(x) x.KeroseneHeaterTypeId = keroseneHeaterTypeId).FirstOrDefault
		End Function
#End Region

#Region "LengthType"
		''' <summary>
		''' Get a LengthType in the LengthType collection by the public class key on the LengthType
		''' </summary>
		''' <param name="lengthTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetLengthType(lengthTypeId As Integer) As LengthType
			Return LengthTypes.Where(Function(x) x.LengthTypeId = lengthTypeId).FirstOrDefault
		End Function
#End Region

#Region "LessorsLiabilityType"
		''' <summary>
		''' Get a LessorsLiabilityType in the LessorsLiabilityType collection by the public class key on the LessorsLiabilityType
		''' </summary>
		''' <param name="lessorsLiabilityTypeId"></param>
		''' <returns></returns>
		''' <remarks></remarks>

		Public Function GetLessorsLiabilityType(lessorsLiabilityTypeId As Integer) As LessorsLiabilityType
			Return LessorsLiabilityTypes.Where(Function(x) x.LessorsLiabilityTypeId = lessorsLiabilityTypeId).FirstOrDefault
		End Function
#End Region

#Region "LiabilityDetailGroupType"
		''' <summary>
		''' Get the collection of LiabilityDetailGroupTypes in the LiabilityDetailGroupType by the foreign class key on the LiabilityDetailGroupType
		''' </summary>
		''' <returns cref="LiabilityDetailGroupType">Returns the collection of LiabilityDetailGroupTypes</returns>
		''' <remarks>Special Function Code</remarks>

		Public Function GetLiabilityDetailGroupTypeListByLiabilityDetailCategoryType(liabilityDetailCategoryTypeId As Integer) As List(Of Objects.VersionData.LiabilityDetailGroupType)
			' Every group type under the detail category is returned. The result is a new list, so
			' sorting or trimming it does not affect the cached collection.
			Return LiabilityDetailGroupTypes.Where(Function(x) x.LiabilityDetailCategoryTypeId = liabilityDetailCategoryTypeId).ToList
		End Function


		''' <summary>
		''' Get the collection of LiabilityDetailGroupType in the LiabilityDetailGroupType by the foreign class key and optionally the public class key on the LiabilityDetailGroupType
		''' </summary>
		''' <returns cref="LiabilityDetailGroupType">Returns the collection of LiabilityDetailGroupType</returns>
		''' <remarks>Special Function Code</remarks>

		Public Function GetLiabilityDetailGroupTypeListByLiabilityDetailCategoryType(liabilityDetailCategoryTypeId As Integer, liabilityDetailGroupTypeId As Integer) As List(Of Objects.VersionData.LiabilityDetailGroupType)
			' Both the category and the group type id must match. A group type id that exists only
			' under a different category gives an empty list.
			Return LiabilityDetailGroupTypes.Where(Function(x) x.LiabilityDetailCategoryTypeId = liabilityDetailCategoryTypeId AndAlso x.LiabilityDetailGroupTypeId = liabilityDetailGroupTypeId).ToList
		End Function
#End Region


#End Region

	End Class
End Namespace
