' Gives read-only lookups over reference lists that VersionData keeps in its m_ fields, running
' alphabetically from deductibles to education types. Most groups pair a plural property, which
' returns the stored collection as is, with a singular one that finds one item by its id through
' ItemByKey on that collection. Deductibles and dependent coverages add Filter-based narrowing by
' coverage code, category, percentage or parent id. The base-coverage-code variants first turn a
' base id into a coverage code id, then reuse the coverage-code filter, which the
' single-deductible lookup also searches. None of these properties assign the fields; they only
' read them.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace Global.Diamond.Common.StaticDataManager

	Partial Public Class VersionData
		Inherits DataObjectBase

#Region " Data of Interest "

		''' <summary>
		''' Root of every deductible lookup in this file. Each narrower deductible property ends up
		''' filtering the collection returned here, so a change to what this returns changes all of
		''' them.
		''' </summary>
		Public ReadOnly Property Deductibles(Optional editMode As Boolean = False) As InsCollection(Of Deductible)
			Get
				Return m_Deductibles
			End Get
		End Property

		''' <summary>
		''' Keeps only the deductibles whose CoverageCodeId equals the argument. Deductible and the
		''' category-type, other-than-collision and base-coverage-code lookups all build on this
		''' result.
		''' </summary>
		Public ReadOnly Property Deductibles(coverageCodeId As Integer, Optional editMode As Boolean = False) As InsCollection(Of Deductible)
			Get
				Return Deductibles(editMode).Filter(Function(x) x.CoverageCodeId = coverageCodeId)
			End Get
		End Property

		''' <summary>
		''' Takes a base coverage code id rather than a coverage code id. The id is converted before
		''' filtering, so callers that already hold a coverage code id should use the plain
		''' Deductibles(coverageCodeId) overload instead.
		''' </summary>
		Public ReadOnly Property DeductiblesUsingBaseCoverageCode(baseCoverageCodeId As Integer, Optional editMode As Boolean = False) As InsCollection(Of Deductible)
			Get
				' The converted id is passed straight on to the filter with no check, so whatever
				' value comes back here decides which deductibles match.
				Dim coverageCodeId As Integer = CoverageCodeIdUsingBaseCoverageCode(baseCoverageCodeId, Nothing)
				Return Deductibles(coverageCodeId, editMode)
			End Get
		End Property

		''' <summary>
		''' Searches only within the deductibles of the given coverage code, so the pair (coverage
		''' code, deductible id) is the real key. A deductible id stored under coverage code 3 is
		''' not found when coverage code 4 is passed, even though the id matches.
		''' </summary>
		Public ReadOnly Property Deductible(coverageCodeId As Integer, deductibleId As Integer) As Deductible
			Get
				Return Deductibles(coverageCodeId).ItemByKey(Function(x) x.DeductibleId = deductibleId)
			End Get
		End Property

		''' <summary>
		''' Same two-step lookup as DeductiblesUsingBaseCoverageCode: it converts the base coverage
		''' code id, then does the single-item search scoped to the resulting coverage code.
		''' </summary>
		Public ReadOnly Property DeductibleUsingBaseCoverageCodeId(baseCoverageCodeId As Integer, deductibleId As Integer) As Deductible
			Get
				Dim coverageCodeId As Integer = CoverageCodeIdUsingBaseCoverageCode(baseCoverageCodeId, Nothing)
				Return Deductible(coverageCodeId, deductibleId)
			End Get
		End Property

		''' <summary>
		''' Narrows twice, first by coverage code and then by DeductibleCategoryTypeId. Only items
		''' that pass both filters are returned.
		''' </summary>
		Public ReadOnly Property DeductiblesFilteredByCoverageCodeIdAndDeductibleCategoryTypeId(coverageCodeId As Integer, deductibleCategoryTypeId As Integer, Optional editMode As Boolean = False) As InsCollection(Of Deductible)
			Get
				Return Deductibles(coverageCodeId, editMode).Filter(Function(x) x.DeductibleCategoryTypeId = deductibleCategoryTypeId)
			End Get
		End Property

		''' <summary>
		''' Same two-stage narrowing as the category-type variant, with OtherThanCollisionTypeId as
		''' the second key.
		''' </summary>
		Public ReadOnly Property DeductiblesFilteredByCoverageCodeIdAndOtherThanCollisionTypeId(coverageCodeId As Integer, otherThanCollisionTypeId As Integer, Optional editMode As Boolean = False) As InsCollection(Of Deductible)
			Get
				Return Deductibles(coverageCodeId, editMode).Filter(Function(x) x.OtherThanCollisionTypeId = otherThanCollisionTypeId)
			End Get
		End Property

		''' <summary>
		''' Tests coverage code and IsPercentage in one predicate over the full list instead of
		''' going through the coverage-code overload. The result holds the same items: those that
		''' match both conditions.
		''' </summary>
		Public ReadOnly Property DeductiblesFilteredByCoverageCodeIdAndIsPercentage(coverageCodeId As Integer, isPercentage As Boolean, Optional editMode As Boolean = False) As InsCollection(Of Deductible)
			Get
				Return Deductibles(editMode).Filter(Function(x) x.CoverageCodeId = coverageCodeId AndAlso x.IsPercentage = isPercentage)
			End Get
		End Property

		''' <summary>
		''' Returns one deductible per DeductibleId across all coverage codes. Where an id appears
		''' several times, the first one met in collection order is kept. For example, with items in
		''' the order id 5 (coverage 1), id 7, id 5 (coverage 2), the result is id 5 (coverage 1)
		''' followed by id 7.
		''' </summary>
		Public ReadOnly Property DeductiblesFilteredByDistinctDeductibleId(Optional editMode As Boolean = False) As InsCollection(Of Deductible)
			Get
				Dim returnCollection As New InsCollection(Of Deductible)()

				For Each deductibleItem As Deductible In Deductibles()
					Dim deductibleId As Integer = deductibleItem.DeductibleId
					' The check rescans everything collected so far for each item, so the work
					' grows with the square of the list length. This is acceptable for small
					' reference lists but matters if the list becomes large.
					Dim filteredCollection = returnCollection.Filter(Function(x) x.DeductibleId = deductibleId)

					' may not be necessary, but it doesn't appear super inefficient at first glance. I don't want to mess with what is working.
					If filteredCollection.Count = 0 Then
						' Adding only when no match was found is what keeps the first occurrence
						' and drops later duplicates.
						returnCollection.Add(deductibleItem)
					End If
				Next

				Return returnCollection
			End Get
		End Property

		Public ReadOnly Property DeductibleCategoryTypes(Optional editMode As Boolean = False) As InsCollection(Of DeductibleCategoryType)
			Get
				Return m_DeductibleCategoryTypes
			End Get
		End Property

		''' <summary>
		''' Looks only among category types whose CoverageCodeId is 0. A category type tied to a
		''' specific coverage code, such as id 12 under coverage code 5, is not found here; use
		''' DeductibleCategoryTypeFilteredByCoverageCode(5, 12) for that case.
		''' </summary>
		Public ReadOnly Property DeductibleCategoryType(deductibleCategoryTypeId As Integer) As DeductibleCategoryType
			Get
				Return DeductibleCategoryTypesFilteredByCoverageCode(0).ItemByKey(Function(x) x.DeductibleCategoryTypeId = deductibleCategoryTypeId)
			End Get
		End Property

		''' <summary>
		''' Exact match on CoverageCodeId. Passing 0 returns the entries that have no specific
		''' coverage code, which is how DeductibleCategoryType above uses it.
		''' </summary>
		Public ReadOnly Property DeductibleCategoryTypesFilteredByCoverageCode(coverageCodeId As Integer, Optional editMode As Boolean = False) As InsCollection(Of DeductibleCategoryType)
			Get
				Return DeductibleCategoryTypes().Filter(Function(x) x.CoverageCodeId = coverageCodeId)
			End Get
		End Property

		''' <summary>
		''' Id lookup scoped to one coverage code, so the same DeductibleCategoryTypeId may resolve
		''' to different entries under different coverage codes.
		''' </summary>
		Public ReadOnly Property DeductibleCategoryTypeFilteredByCoverageCode(coverageCodeId As Integer, deductibleCategoryTypeId As Integer, Optional editMode As Boolean = False) As DeductibleCategoryType
			Get
				Return DeductibleCategoryTypesFilteredByCoverageCode(coverageCodeId).ItemByKey(Function(x) x.DeductibleCategoryTypeId = deductibleCategoryTypeId)
			End Get
		End Property

		Public ReadOnly Property DeductiblePerTypes(Optional editMode As Boolean = False) As InsCollection(Of DeductiblePerType)
			Get
				Return m_DeductiblePerTypes
			End Get
		End Property

		Public ReadOnly Property DeductiblePerType(deductiblePerTypeId As Integer) As DeductiblePerType
			Get
				Return DeductiblePerTypes().ItemByKey(Function(x) x.DeductiblePerTypeId = deductiblePerTypeId)
			End Get
		End Property

		Public ReadOnly Property DeductibleTypes(Optional editMode As Boolean = False) As InsCollection(Of DeductibleType)
			Get
				Return m_DeductibleTypes
			End Get
		End Property

		Public ReadOnly Property DeductibleType(deductibleTypeId As Integer) As DeductibleType
			Get
				Return DeductibleTypes().ItemByKey(Function(x) x.DeductibleTypeId = deductibleTypeId)
			End Get
		End Property

		Public ReadOnly Property DependentCoverages(Optional editMode As Boolean = False) As InsCollection(Of DependentCoverage)
			Get
				Return m_DependentCoverages
			End Get
		End Property

		Public ReadOnly Property DependentCoverage(dependentCoverageId As Integer) As DependentCoverage
			Get
				Return DependentCoverages().ItemByKey(Function(x) x.DependentCoverageId = dependentCoverageId)
			End Get
		End Property

		Public ReadOnly Property DependentCoverageConditions(Optional editMode As Boolean = False) As InsCollection(Of DependentCoverageCondition)
			Get
				Return m_DependentCoverageConditions
			End Get
		End Property

		''' <summary>
		''' Reads the backing field directly rather than going through
		''' DependentCoverageConditions(). Returns every condition whose DependentCoverageId
		''' matches, so one dependent coverage can have several conditions.
		''' </summary>
		Public ReadOnly Property DependentCoverageConditionsFilteredByDependentCoverage(dependentCoverageId As Integer) As InsCollection(Of DependentCoverageCondition)
			Get
				Return m_DependentCoverageConditions.Filter(Function(x) x.DependentCoverageId = dependentCoverageId)
			End Get
		End Property

		Public ReadOnly Property DependentCoverageCondition(dependentCoverageConditionId As Integer) As DependentCoverageCondition
			Get
				Return DependentCoverageConditions().ItemByKey(Function(x) x.DependentCoverageConditionId = dependentCoverageConditionId)
			End Get
		End Property

		Public ReadOnly Property DependentCoverageTargets(Optional editMode As Boolean = False) As InsCollection(Of DependentCoverageTarget)
			Get
				Return m_DependentCoverageTargets
			End Get
		End Property

		''' <summary>
		''' Same pattern as the conditions filter: every target that belongs to the given dependent
		''' coverage, taken straight from the field.
		''' </summary>
		Public ReadOnly Property DependentCoverageTargetsFilteredByDependentCoverage(dependentCoverageId As Integer) As InsCollection(Of DependentCoverageTarget)
			Get
				Return m_DependentCoverageTargets.Filter(Function(x) x.DependentCoverageId = dependentCoverageId)
			End Get
		End Property

		Public ReadOnly Property DependentCoverageTarget(dependentCoverageTargetId As Integer) As DependentCoverageTarget
			Get
				Return DependentCoverageTargets().ItemByKey(Function(x) x.DependentCoverageTargetId = dependentCoverageTargetId)
			End Get
		End Property

		Public ReadOnly Property DescriptionOfOperationsTypes(Optional editMode As Boolean = False) As InsCollection(Of DescriptionOfOperationsType)
			Get
				Return m_DescriptionOfOperationsTypes
			End Get
		End Property

		Public ReadOnly Property DescriptionOfOperationsType(descriptionOfOperationsTypeId As Integer) As DescriptionOfOperationsType
			Get
				Return DescriptionOfOperationsTypes().ItemByKey(Function(x) x.DescriptionOfOperationsTypeId = descriptionOfOperationsTypeId)
			End Get
		End Property

		''' <summary>
		''' Unlike its neighbours, this property has no editMode parameter, which is why
		''' DiagramCodeType below calls it without parentheses.
		''' </summary>
		Public ReadOnly Property DiagramCodeTypes As InsCollection(Of DiagramCodeType)
			Get
				Return m_DiagramCodeTypes
			End Get
		End Property

		Public ReadOnly Property DiagramCodeType(diagramCodeTypeId As Integer) As DiagramCodeType
			Get
				Return DiagramCodeTypes.ItemByKey(Function(x) x.DiagramCodeTypeId = diagramCodeTypeId)
			End Get
		End Property

		Public ReadOnly Property DiscountSurchargeOverrideFactorTypes(Optional editMode As Boolean = False) As InsCollection(Of DiscountSurchargeOverrideFactorType)
			Get
				Return m_DiscountSurchargeOverrideFactorTypes
			End Get
		End Property

		Public ReadOnly Property DiscountSurchargeOverrideFactorType(discountSurchargeOverrideFactorTypeId As Integer) As DiscountSurchargeOverrideFactorType
			Get
				Return DiscountSurchargeOverrideFactorTypes().ItemByKey(Function(x) x.DiscountSurchargeOverrideFactorTypeId = discountSurchargeOverrideFactorTypeId)
			End Get
		End Property

		Public ReadOnly Property DistanceBandTypes(Optional editMode As Boolean = False) As InsCollection(Of DistanceBandType)
			Get
				Return m_DistanceBandTypes
			End Get
		End Property

		''' <summary>
		''' The key is declared as Byte, so only values 0 to 255 can be passed. Callers holding an
		''' Integer id must convert it before calling.
		''' </summary>
		Public ReadOnly Property DistanceBandType(distanceBandTypeId As Byte) As DistanceBandType
			Get
				Return DistanceBandTypes().ItemByKey(Function(x) x.DistanceBandTypeId = distanceBandTypeId)
			End Get
		End Property

		Public ReadOnly Property DistanceToWaters(Optional editMode As Boolean = False) As InsCollection(Of DistanceToWater)
			Get
				Return m_DistanceToWaters
			End Get
		End Property

		Public ReadOnly Property DistanceToWater(distanceToWaterId As Integer) As DistanceToWater
			Get
				Return DistanceToWaters().ItemByKey(Function(x) x.DistanceToWaterId = distanceToWaterId)
			End Get
		End Property

		Public ReadOnly Property DistanceTypes(Optional editMode As Boolean = False) As InsCollection(Of DistanceType)
			Get
				Return m_DistanceTypes
			End Get
		End Property

		''' <summary>
		''' The id parameter is compared with DistanceId, not with a DistanceTypeId member.
		''' </summary>
		Public ReadOnly Property DistanceType(distanceId As Integer) As DistanceType
			Get
				Return DistanceTypes().ItemByKey(Function(x) x.DistanceId = distanceId)
			End Get
		End Property

		Public ReadOnly Property DivingBoardTypes(Optional editMode As Boolean = False) As InsCollection(Of DivingBoardType)
			Get
				Return m_DivingBoardTypes
			End Get
		End Property

		Public ReadOnly Property DivingBoardType(divingBoardTypeId As Integer) As DivingBoardType
			Get
				Return DivingBoardTypes().ItemByKey(Function(x) x.DivingBoardTypeId = divingBoardTypeId)
			End Get
		End Property

		Public ReadOnly Property DoesYardRateApplyTypes(Optional editMode As Boolean = False) As InsCollection(Of DoesYardRateApply)
			Get
				Return m_DoesYardRateApplyTypes
			End Get
		End Property

		''' <summary>
		''' VB names are not case-sensitive, but the left side is qualified by x, so it reads the
		''' item's member while the right side reads the parameter.
		''' </summary>
		Public ReadOnly Property DoesYardRateApplyType(DoesYardRateApplyTypeID As Integer) As DoesYardRateApply
			Get
				Return DoesYardRateApplyTypes().ItemByKey(Function(x) x.DoesYardRateApplyTypeId = DoesYardRateApplyTypeID)
			End Get
		End Property

		Public ReadOnly Property DoorTypes(Optional editMode As Boolean = False) As InsCollection(Of DoorType)
			Get
				Return m_DoorTypes
			End Get
		End Property

		Public ReadOnly Property DoorType(doorTypeId As Integer) As DoorType
			Get
				Return DoorTypes().ItemByKey(Function(x) x.DoorTypeId = doorTypeId)
			End Get
		End Property

		Public ReadOnly Property DriverTypes(Optional editMode As Boolean = False) As InsCollection(Of DriverType)
			Get
				Return m_DriverTypes
			End Get
		End Property

		Public ReadOnly Property DriverType(driverTypeId As Integer) As DriverType
			Get
				Return DriverTypes().ItemByKey(Function(x) x.DriverTypeId = driverTypeId)
			End Get
		End Property

		Public ReadOnly Property DrivecamContractTypes(Optional editMode As Boolean = False) As InsCollection(Of DrivecamContractType)
			Get
				Return m_DrivecamContractTypes
			End Get
		End Property

		Public ReadOnly Property DrivecamContractType(drivecamContractTypeId As Integer) As DrivecamContractType
			Get
				Return DrivecamContractTypes().ItemByKey(Function(x) x.DrivecamContractTypeId = drivecamContractTypeId)
			End Get
		End Property

		Public ReadOnly Property DriveTypes(Optional editMode As Boolean = False) As InsCollection(Of DriveType)
			Get
				Return m_DriveTypes
			End Get
		End Property

		Public ReadOnly Property DriveType(driveTypeId As Integer) As DriveType
			Get
				Return DriveTypes().ItemByKey(Function(x) x.DriveTypeId = driveTypeId)
			End Get
		End Property

		Public ReadOnly Property DriverExcludeReasons(Optional editMode As Boolean = False) As InsCollection(Of DriverExcludeReason)
			Get
				Return m_DriverExcludeReasons
			End Get
		End Property

		Public ReadOnly Property DriverExcludeReason(driverExcludeReasonId As Integer) As DriverExcludeReason
			Get
				Return DriverExcludeReasons().ItemByKey(Function(x) x.DriverExcludeReasonId = driverExcludeReasonId)
			End Get
		End Property

		Public ReadOnly Property DriverExcludeTypes(Optional editMode As Boolean = False) As InsCollection(Of DriverExcludeType)
			Get
				Return m_DriverExcludeTypes
			End Get
		End Property

		Public ReadOnly Property DriverExcludeType(driverExcludeTypeId As Integer) As DriverExcludeType
			Get
				Return DriverExcludeTypes().ItemByKey(Function(x) x.DriverExcludeTypeId = driverExcludeTypeId)
			End Get
		End Property

		Public ReadOnly Property DriverOccupationTypes(Optional editMode As Boolean = False) As InsCollection(Of DriverOccupationType)
			Get
				Return m_DriverOccupationTypes
			End Get
		End Property

		''' <summary>
		''' Matches on the item's OccupationTypeId member, so the argument must be that id, not a
		''' driver-specific one.
		''' </summary>
		Public ReadOnly Property DriverOccupationType(driverOccupationTypeId As Integer) As DriverOccupationType
			Get
				Return DriverOccupationTypes().ItemByKey(Function(x) x.OccupationTypeId = driverOccupationTypeId)
			End Get
		End Property

		Public ReadOnly Property DriverTrainingProgramTypes(Optional editMode As Boolean = False) As InsCollection(Of DriverTrainingProgramType)
			Get
				Return m_DriverTrainingProgramTypes
			End Get
		End Property

		Public ReadOnly Property DriverTrainingProgramType(driverTrainingProgramTypeId As Integer) As DriverTrainingProgramType
			Get
				Return DriverTrainingProgramTypes().ItemByKey(Function(x) x.DriverTrainingProgramTypeId = driverTrainingProgramTypeId)
			End Get
		End Property

		Public ReadOnly Property DuplicateRecordsTypes(Optional editMode As Boolean = False) As InsCollection(Of DuplicateRecordsType)
			Get
				Return m_DuplicateRecordsTypes
			End Get
		End Property

		Public ReadOnly Property DuplicateRecordsType(duplicateRecordsTypeId As Integer) As DuplicateRecordsType
			Get
				Return DuplicateRecordsTypes().ItemByKey(Function(x) x.DuplicateRecordsTypeId = duplicateRecordsTypeId)
			End Get
		End Property

		Public ReadOnly Property DwellingLocationTypes(Optional editMode As Boolean = False) As InsCollection(Of DwellingLocationType)
			Get
				Return m_DwellingLocationTypes
			End Get
		End Property

		Public ReadOnly Property DwellingLocationType(dwellingLocationTypeId As Integer) As DwellingLocationType
			Get
				Return DwellingLocationTypes().ItemByKey(Function(x) x.DwellingLocationTypeId = dwellingLocationTypeId)
			End Get
		End Property

		Public ReadOnly Property DwellingTypes(Optional editMode As Boolean = False) As InsCollection(Of DwellingType)
			Get
				Return m_DwellingTypes
			End Get
		End Property

		Public ReadOnly Property DwellingType(dwellingTypeId As Integer) As DwellingType
			Get
				Return DwellingTypes().ItemByKey(Function(x) x.DwellingTypeId = dwellingTypeId)
			End Get
		End Property

		Public ReadOnly Property DwellingUseTypes(Optional editMode As Boolean = False) As InsCollection(Of DwellingUseType)
			Get
				Return m_DwellingUseTypes
			End Get
		End Property

		''' <summary>
		''' Compares against DwellingUseId, not a DwellingUseTypeId member.
		''' </summary>
		Public ReadOnly Property DwellingUseType(dwellinguseId As Integer) As DwellingUseType
			Get
				Return DwellingUseTypes().ItemByKey(Function(x) x.DwellingUseId = dwellinguseId)
			End Get
		End Property

		Public ReadOnly Property EarthquakeBuildingClassificationTypes(Optional editMode As Boolean = False) As InsCollection(Of EarthquakeBuildingClassificationType)
			Get
				Return m_EarthquakeBuildingClassificationTypes
			End Get
		End Property

		''' <summary>
		''' The parameter has the same name as the item member. Inside the lambda,
		''' x.EarthquakeBuildingClassificationTypeId is the member and the bare name is the
		''' parameter, so the comparison is between the two.
		''' </summary>
		Public ReadOnly Property EarthquakeBuildingClassificationType(EarthquakeBuildingClassificationTypeId As Integer) As EarthquakeBuildingClassificationType
			Get
				Return EarthquakeBuildingClassificationTypes().ItemByKey(Function(x) x.EarthquakeBuildingClassificationTypeId = EarthquakeBuildingClassificationTypeId)
			End Get
		End Property

		Public ReadOnly Property EarthquakeDeductibles(Optional editMode As Boolean = False) As InsCollection(Of EarthquakeDeductible)
			Get
				Return m_EarthquakeDeductibles
			End Get
		End Property

		''' <summary>
		''' Id lookup over the whole earthquake deductible list. Unlike Deductible, it does not
		''' narrow by coverage code first.
		''' </summary>
		Public ReadOnly Property EarthquakeDeductible(earthquakeDeductibleId As Integer) As EarthquakeDeductible
			Get
				Return EarthquakeDeductibles().ItemByKey(Function(x) x.EarthquakeDeductibleId = earthquakeDeductibleId)
			End Get
		End Property

		Public ReadOnly Property EarthquakeZones(Optional editMode As Boolean = False) As InsCollection(Of EarthquakeZone)
			Get
				Return m_EarthquakeZones
			End Get
		End Property

		Public ReadOnly Property EarthquakeZone(earthquakeZoneId As Integer) As EarthquakeZone
			Get
				Return EarthquakeZones().ItemByKey(Function(x) x.EarthquakeZoneId = earthquakeZoneId)
			End Get
		End Property

		Public ReadOnly Property ECTypes(Optional editMode As Boolean = False) As InsCollection(Of ECType)
			Get
				Return m_ECTypes
			End Get
		End Property

		Public ReadOnly Property ECType(ecTypeId As Integer) As ECType
			Get
				Return ECTypes().ItemByKey(Function(x) x.ECTypeId = ecTypeId)
			End Get
		End Property

		Public ReadOnly Property EducationTypes(Optional editMode As Boolean = False) As InsCollection(Of EducationType)
			Get
				Return m_EducationTypes
			End Get
		End Property

		''' <summary>
		''' As with the earthquake classification lookup, the parameter shares the member's name.
		''' The x-qualified side reads the item and the unqualified side reads the argument.
		''' </summary>
		Public ReadOnly Property EducationType(EducationTypeId As Integer) As EducationType
			Get
				Return EducationTypes().ItemByKey(Function(x) x.EducationTypeId = EducationTypeId)
			End Get
		End Property

#End Region

	End Class

End Namespace
