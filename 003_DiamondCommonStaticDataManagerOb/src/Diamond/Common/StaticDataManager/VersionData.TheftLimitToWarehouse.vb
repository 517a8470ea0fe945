' Gives read-only access to version data lookup lists, from theft limits through warehouse
' protection classes, each held in an m_ field of this partial VersionData class. Every list
' property returns its field unchanged. Most single-item properties take an integer id and pass a
' predicate on that id to the list property's ItemByKey, so a lookup searches the same collection
' that callers of the list receive. A few properties narrow a list with Filter on a related id,
' and one gives a yes/no answer by counting matches. No property here fills or alters the fields,
' so they must be set before a lookup runs; only ValuationMethodType checks for Nothing before
' searching.
Imports Diamond.Common.StaticDataManager.Objects
Namespace Global.Diamond.Common.StaticDataManager

    Partial Public Class VersionData
        Inherits DataObjectBase

        ''' <summary>
        ''' Returns m_TheftLimitTypes as stored. TheftLimitType below searches this same collection,
        ''' so whatever fills the field decides what both can find.
        ''' </summary>
        Public ReadOnly Property TheftLimitTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.TheftLimitType)
            Get
                Return Me.m_TheftLimitTypes
            End Get
        End Property

        Public ReadOnly Property TheftLimitType(ByVal theftLimitId As Integer) As Objects.VersionData.TheftLimitType
            Get
                ' Calls TheftLimitTypes with no argument, so editMode takes its default of False.
                ' The lambda picks the item whose TheftLimitId equals the requested id, and
                ' ItemByKey decides the result for an absent or repeated id.
                Return TheftLimitTypes.ItemByKey(Function(piItem) piItem.TheftLimitId = theftLimitId)
            End Get
        End Property

        ''' <summary>
        ''' Theft rate list returned from m_TheftRates with no filtering; TheftRate searches it and
        ''' no other source.
        ''' </summary>
        Public ReadOnly Property TheftRates(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.TheftRate)
            Get
                Return Me.m_TheftRates
            End Get
        End Property

        ''' <summary>
        ''' The parameter and the item member share the name TheftRateId. In the lambda the bare
        ''' name binds to the parameter and piItem.TheftRateId to the item, so the test compares the
        ''' argument with each item's id.
        ''' </summary>
        Public ReadOnly Property TheftRate(ByVal TheftRateId As Integer) As Objects.VersionData.TheftRate
            Get
                Return TheftRates.ItemByKey(Function(piItem) piItem.TheftRateId = TheftRateId)
            End Get
        End Property

        ''' <summary>
        ''' Third-party designee list from m_ThirdPartyDesigneeTypes, read by ThirdPartyDesigneeType
        ''' below.
        ''' </summary>
        Public ReadOnly Property ThirdPartyDesigneeTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.ThirdPartyDesigneeType)
            Get
                Return Me.m_ThirdPartyDesigneeTypes
            End Get
        End Property

        Public ReadOnly Property ThirdPartyDesigneeType(ByVal thirdPartyDesigneeTypeId As Integer) As Objects.VersionData.ThirdPartyDesigneeType
            Get
                ' Matches on ThirdPartyDesigneeTypeId. For example, passing 3 returns what
                ' ItemByKey yields for the item whose ThirdPartyDesigneeTypeId is 3.
                Return ThirdPartyDesigneeTypes.ItemByKey(Function(piItem) piItem.ThirdPartyDesigneeTypeId = thirdPartyDesigneeTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Tier list returned from m_TierTypes. TierType depends on this field being set, because
        ''' calling ItemByKey on Nothing raises NullReferenceException.
        ''' </summary>
        Public ReadOnly Property TierTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.TierType)
            Get
                Return Me.m_TierTypes
            End Get
        End Property

        Public ReadOnly Property TierType(ByVal tierTypeId As Integer) As Objects.VersionData.TierType
            Get
                ' Searches by TierTypeId through the TierTypes property, so a change to that
                ' getter also changes what this lookup sees.
                Return TierTypes.ItemByKey(Function(piItem) piItem.TierTypeId = tierTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Time period list from m_TimePeriodTypes, the source for TimePeriodType.
        ''' </summary>
        Public ReadOnly Property TimePeriodTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.TimePeriodType)
            Get
                Return Me.m_TimePeriodTypes
            End Get
        End Property

        Public ReadOnly Property TimePeriodType(ByVal timePeriodTypeId As Integer) As Objects.VersionData.TimePeriodType
            Get
                ' The key is TimePeriodTypeId, compared with the argument by plain integer
                ' equality, so a zero or negative id is searched for like any other.
                Return TimePeriodTypes.ItemByKey(Function(piItem) piItem.TimePeriodTypeId = timePeriodTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Tort list from m_TortTypes. TortType below reads it through this property rather than
        ''' the field.
        ''' </summary>
        Public ReadOnly Property TortTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.TortType)
            Get
                Return Me.m_TortTypes
            End Get
        End Property

        Public ReadOnly Property TortType(ByVal tortTypeId As Integer) As Objects.VersionData.TortType
            Get
                Return TortTypes.ItemByKey(Function(piItem) piItem.TortTypeId = tortTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Township code list from m_TownshipCodeTypes, the collection that TownshipCodeType
        ''' searches.
        ''' </summary>
        Public ReadOnly Property TownshipCodeTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.TownshipCodeType)
            Get
                Return Me.m_TownshipCodeTypes
            End Get
        End Property

        Public ReadOnly Property TownshipCodeType(ByVal townshipCodeTypeId As Integer) As Objects.VersionData.TownshipCodeType
            Get
                Return TownshipCodeTypes.ItemByKey(Function(piItem) piItem.TownshipCodeTypeId = townshipCodeTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Trailer list held in m_TrailerTypes; TrailerType reads it through this property.
        ''' </summary>
        Public ReadOnly Property TrailerTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.TrailerType)
            Get
                Return Me.m_TrailerTypes
            End Get
        End Property

        Public ReadOnly Property TrailerType(ByVal trailerTypeId As Integer) As Objects.VersionData.TrailerType
            Get
                Return TrailerTypes.ItemByKey(Function(piItem) piItem.TrailerTypeId = trailerTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Transport list from m_TransportTypes, searched by TransportType.
        ''' </summary>
        Public ReadOnly Property TransportTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.TransportType)
            Get
                Return Me.m_TransportTypes
            End Get
        End Property

        Public ReadOnly Property TransportType(ByVal transportTypeId As Integer) As Objects.VersionData.TransportType
            Get
                Return TransportTypes.ItemByKey(Function(piItem) piItem.TransportTypeId = transportTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Type-of-loss list from m_TypeOfLosses, searched by TypeOfLoss using each item's
        ''' TypeOfLossId.
        ''' </summary>
        Public ReadOnly Property TypeOfLosses(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.TypeOfLoss)
            Get
                Return Me.m_TypeOfLosses
            End Get
        End Property

        Public ReadOnly Property TypeOfLoss(ByVal typeOfLossId As Integer) As Objects.VersionData.TypeOfLoss
            Get
                Return TypeOfLosses.ItemByKey(Function(piItem) piItem.TypeOfLossId = typeOfLossId)
            End Get
        End Property

        Public ReadOnly Property TypeOfStorageTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.TypeOfStorageType)
            Get
                Return Me.m_TypeOfStorageTypes
            End Get
        End Property

        ''' <summary>
        ''' The key member here is TypeOfStorageId, not a name ending in TypeId, so callers pass the
        ''' storage id the items carry under that member.
        ''' </summary>
        Public ReadOnly Property TypeOfStorageType(ByVal typeOfStorageId As Integer) As Objects.VersionData.TypeOfStorageType
            Get
                Return TypeOfStorageTypes.ItemByKey(Function(piItem) piItem.TypeOfStorageId = typeOfStorageId)
            End Get
        End Property

        ''' <summary>
        ''' UL classification list from m_ULClassificationTypes.
        ''' </summary>
        Public ReadOnly Property ULClassificationTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.ULClassificationType)
            Get
                Return Me.m_ULClassificationTypes
            End Get
        End Property

        ''' <summary>
        ''' As with TheftRate, the parameter and the member share a name. VB resolves the bare
        ''' ULClassificationTypeId to the parameter, and piItem qualifies the item's value.
        ''' </summary>
        Public ReadOnly Property ULClassificationType(ByVal ULClassificationTypeId As Integer) As Objects.VersionData.ULClassificationType
            Get
                Return ULClassificationTypes.ItemByKey(Function(piItem) piItem.ULClassificationTypeId = ULClassificationTypeId)
            End Get
        End Property

        ''' <summary>
        ''' US citizen list from m_USCitizenTypes, the source for USCitizenType.
        ''' </summary>
        Public ReadOnly Property USCitizenTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.USCitizenType)
            Get
                Return Me.m_USCitizenTypes
            End Get
        End Property

        Public ReadOnly Property USCitizenType(ByVal uscitizenTypeId As Integer) As Objects.VersionData.USCitizenType
            Get
                ' Compares each item's USCitizenTypeId with uscitizenTypeId; the difference in
                ' letter case does not matter in VB.
                Return USCitizenTypes.ItemByKey(Function(piItem) piItem.USCitizenTypeId = uscitizenTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Usage list from m_UsageTypes, searched by UsageType.
        ''' </summary>
        Public ReadOnly Property UsageTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.UsageType)
            Get
                Return Me.m_UsageTypes
            End Get
        End Property

        Public ReadOnly Property UsageType(ByVal usageTypeId As Integer) As Objects.VersionData.UsageType
            Get
                Return UsageTypes.ItemByKey(Function(piItem) piItem.UsageTypeId = usageTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Use code list from m_UseCodeTypes. Both UseCodeType and the vehicle-rating filter below
        ''' start from this collection.
        ''' </summary>
        Public ReadOnly Property UseCodeTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.UseCodeType)
            Get
                Return Me.m_UseCodeTypes
            End Get
        End Property

        ''' <summary>
        ''' Narrows the use code list to items tied to one vehicle rating type and returns the
        ''' InsCollection that Filter produces.
        ''' </summary>
        Public ReadOnly Property UseCodeTypesFilteredByVehicleRatingType(ByVal vehicleRatingTypeId As Integer, _
                     Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.UseCodeType)
            Get
                ' Passes editMode on to UseCodeTypes, which the other filter properties here do
                ' not do. It then keeps items whose VehicleRatingTypeId equals the argument; for
                ' example, an id of 2 keeps only use codes under rating type 2.
                Return UseCodeTypes(editMode).Filter(Function(piItem) piItem.VehicleRatingTypeId = vehicleRatingTypeId)
            End Get
        End Property

        Public ReadOnly Property UseCodeType(ByVal useCodeTypeId As Integer) As Objects.VersionData.UseCodeType
            Get

                ' Searches the full use code list, not the vehicle-rating subset, so the id is
                ' matched across all rating types.
                Return UseCodeTypes.ItemByKey(Function(piItem) piItem.UseCodeTypeId = useCodeTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Underwriting tab control list from m_UnderwritingTabControlTypes. Two lookups share it:
        ''' one by type id and one by tab id.
        ''' </summary>
        Public ReadOnly Property UnderwritingTabControlTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.UnderwritingTabControlType)
            Get
                Return Me.m_UnderwritingTabControlTypes
            End Get
        End Property

        Public ReadOnly Property UnderwritingTabControlType(ByVal underwritingTabControlTypeId As Integer) As Objects.VersionData.UnderwritingTabControlType
            Get
                Return UnderwritingTabControlTypes.ItemByKey(Function(piItem) piItem.UnderwritingTabControlTypeId = underwritingTabControlTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Reads the same collection as UnderwritingTabControlType but keys on TabId, so a caller
        ''' holding only a tab id can reach its control type. If several items share a TabId,
        ''' ItemByKey decides which one is returned.
        ''' </summary>
        Public ReadOnly Property UnderwritingTabControlByTabId(ByVal tabId As Integer) As Objects.VersionData.UnderwritingTabControlType
            Get
                Return UnderwritingTabControlTypes.ItemByKey(Function(piItem) piItem.TabId = tabId)
            End Get
        End Property

        ''' <summary>
        ''' Unit floor list from m_UnitFloorTypes, searched by UnitFloorType.
        ''' </summary>
        Public ReadOnly Property UnitFloorTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.UnitFloorType)
            Get
                Return Me.m_UnitFloorTypes
            End Get
        End Property

        Public ReadOnly Property UnitFloorType(ByVal unitFloorTypeId As Integer) As Objects.VersionData.UnitFloorType
            Get
                Return UnitFloorTypes.ItemByKey(Function(piItem) piItem.UnitFloorTypeId = unitFloorTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Valuation method list from m_ValuationMethodTypes. The guarded lookup and the
        ''' coverage-code filter below both read it.
        ''' </summary>
        Public ReadOnly Property ValuationMethodTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.ValuationMethodType)
            Get
                Return Me.m_ValuationMethodTypes
            End Get
        End Property

        Public ReadOnly Property ValuationMethodType(ByVal valuationMethodTypeId As Integer) As Objects.VersionData.ValuationMethodType
            Get
                ' Reads the list once into vmtList, so the Nothing test, the count test and the
                ' search all act on the same reference.
                Dim vmtList As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.ValuationMethodType) = ValuationMethodTypes
                ' AndAlso short-circuits, so Count is never read when the list is Nothing. An
                ' empty list also skips the search.
                If Not vmtList Is Nothing AndAlso vmtList.Count > 0 Then
                    Return vmtList.ItemByKey(Function(piItem) piItem.ValuationMethodTypeId = valuationMethodTypeId)
                End If
                ' Reached when the list is Nothing or empty, and gives Nothing instead of an
                ' exception or an ItemByKey call. For example, with zero valuation methods loaded,
                ' any id yields Nothing.
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Returns the valuation methods that belong to one coverage code.
        ''' </summary>
        Public ReadOnly Property ValuationMethodTypesFilteredByCoverageCodeId(ByVal coverageCodeId As Integer, Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.ValuationMethodType)
            Get
                ' Calls ValuationMethodTypes without editMode and keeps items whose CoverageCodeId
                ' equals the argument. This path has no Nothing check, so the list must be set
                ' before it runs.
                Return ValuationMethodTypes.Filter(Function(piItem) piItem.CoverageCodeId = coverageCodeId)
            End Get
        End Property

        ''' <summary>
        ''' Takes no editMode argument, unlike most list properties here, and returns
        ''' m_ValueCodeTypes.
        ''' </summary>
        Public ReadOnly Property ValueCodeTypes() As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.ValueCodeType)
            Get
                Return m_ValueCodeTypes
            End Get
        End Property

        Public ReadOnly Property ValueCodeType(ByVal valueCodeTypeId As Integer) As Objects.VersionData.ValueCodeType
            Get
                ' Searches m_ValueCodeTypes directly instead of going through ValueCodeTypes, so
                ' it does not depend on that getter.
                Return m_ValueCodeTypes.ItemByKey(Function(piItem) piItem.ValueCodeTypeId = valueCodeTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Vault door list from m_VaultDoorTypes.
        ''' </summary>
        Public ReadOnly Property VaultDoorTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.VaultDoorType)
            Get
                Return Me.m_VaultDoorTypes
            End Get
        End Property

        Public ReadOnly Property VaultDoorType(ByVal VaultDoorTypeId As Integer) As Objects.VersionData.VaultDoorType
            Get
                ' The bare VaultDoorTypeId in the lambda is the argument, and
                ' piItem.VaultDoorTypeId is the item's id.
                Return VaultDoorTypes.ItemByKey(Function(piItem) piItem.VaultDoorTypeId = VaultDoorTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Annual miles list from m_VehicleAnnualMilesTypes.
        ''' </summary>
        Public ReadOnly Property VehicleAnnualMilesTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.VehicleAnnualMilesType)
            Get
                Return Me.m_VehicleAnnualMilesTypes
            End Get
        End Property

        Public ReadOnly Property VehicleAnnualMilesType(ByVal vehicleAnnualMilesTypeId As Integer) As Objects.VersionData.VehicleAnnualMilesType
            Get
                Return VehicleAnnualMilesTypes.ItemByKey(Function(piItem) piItem.VehicleAnnualMilesTypeId = vehicleAnnualMilesTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Vehicle info lookup list from m_VehicleInfoLookupTypes.
        ''' </summary>
        Public ReadOnly Property VehicleInfoLookupTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.VehicleInfoLookupType)
            Get
                Return Me.m_VehicleInfoLookupTypes
            End Get
        End Property

        Public ReadOnly Property VehicleInfoLookupType(ByVal vehicleInfoLookupTypeId As Integer) As Objects.VersionData.VehicleInfoLookupType
            Get
                Return VehicleInfoLookupTypes.ItemByKey(Function(piItem) piItem.VehicleInfoLookupTypeId = vehicleInfoLookupTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Non-owned vehicle code list from m_VehicleNonownedCodes, searched by
        ''' VehicleNonownedCodeId.
        ''' </summary>
        Public ReadOnly Property VehicleNonownedCodes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.VehicleNonownedCode)
            Get
                Return Me.m_VehicleNonownedCodes
            End Get
        End Property

        Public ReadOnly Property VehicleNonownedCode(ByVal vehicleNonownedCodeId As Integer) As Objects.VersionData.VehicleNonownedCode
            Get
                Return VehicleNonownedCodes.ItemByKey(Function(piItem) piItem.VehicleNonownedCodeId = vehicleNonownedCodeId)
            End Get
        End Property

        ''' <summary>
        ''' Vehicle rating list from m_VehicleRatingTypes. VehicleRatingType and the category test
        ''' below both read it.
        ''' </summary>
        Public ReadOnly Property VehicleRatingTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.VehicleRatingType)
            Get
                Return Me.m_VehicleRatingTypes
            End Get
        End Property

        Public ReadOnly Property VehicleRatingType(ByVal vehicleRatingTypeId As Integer) As Objects.VersionData.VehicleRatingType
            Get
                Return VehicleRatingTypes.ItemByKey(Function(piItem) piItem.VehicleRatingTypeId = vehicleRatingTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Tests whether a vehicle rating type id belongs to the given category by counting the
        ''' items that match both values.
        ''' </summary>
        Public ReadOnly Property VehicleRatingTypeIsCategoryType(ByVal vehicleRatingTypeId As Integer, ByVal categoryTypeId As Enums.CategoryType) As Boolean
            Get
                ' True only when exactly one item matches both the id and the category. Zero
                ' matches give False, and so do two items sharing id 5 and the category, because
                ' the count is then 2.
                Return VehicleRatingTypes.Filter(Function(piItem) piItem.VehicleRatingTypeId = vehicleRatingTypeId AndAlso piItem.CategoryTypeId = categoryTypeId).Count = 1
            End Get
        End Property

        ''' <summary>
        ''' Title status list from m_VehicleTitleStatusTypes.
        ''' </summary>
        Public ReadOnly Property VehicleTitleStatusTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.VehicleTitleStatusType)
            Get
                Return Me.m_VehicleTitleStatusTypes
            End Get
        End Property

        Public ReadOnly Property VehicleTitleStatusType(ByVal vehicleTitleStatusTypeId As Integer) As Objects.VersionData.VehicleTitleStatusType
            Get
                Return VehicleTitleStatusTypes.ItemByKey(Function(piItem) piItem.VehicleTitleStatusTypeId = vehicleTitleStatusTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Vehicle type list from m_VehicleTypes, searched by VehicleTypeId below.
        ''' </summary>
        Public ReadOnly Property VehicleTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.VehicleType)
            Get
                Return Me.m_VehicleTypes
            End Get
        End Property

        Public ReadOnly Property VehicleType(ByVal vehicleTypeId As Integer) As Objects.VersionData.VehicleType
            Get
                Return VehicleTypes.ItemByKey(Function(piItem) piItem.VehicleTypeId = vehicleTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Vehicle use list from m_VehicleUseTypes.
        ''' </summary>
        Public ReadOnly Property VehicleUseTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.VehicleUseType)
            Get
                Return Me.m_VehicleUseTypes
            End Get
        End Property

        Public ReadOnly Property VehicleUseType(ByVal vehicleUseTypeId As Integer) As Objects.VersionData.VehicleUseType
            Get
                Return VehicleUseTypes.ItemByKey(Function(piItem) piItem.VehicleUseTypeId = vehicleUseTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Vehicle value list from m_VehicleValueTypes.
        ''' </summary>
        Public ReadOnly Property VehicleValueTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.VehicleValueType)
            Get
                Return Me.m_VehicleValueTypes
            End Get
        End Property

        Public ReadOnly Property VehicleValueType(ByVal vehicleValueTypeId As Integer) As Objects.VersionData.VehicleValueType
            Get
                Return VehicleValueTypes.ItemByKey(Function(piItem) piItem.VehicleValueTypeId = vehicleValueTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Violation class list from m_ViolationClassTypes.
        ''' </summary>
        Public ReadOnly Property ViolationClassTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.ViolationClassType)
            Get
                Return Me.m_ViolationClassTypes
            End Get
        End Property

        Public ReadOnly Property ViolationClassType(ByVal violationClassTypeId As Integer) As Objects.VersionData.ViolationClassType
            Get
                Return ViolationClassTypes.ItemByKey(Function(piItem) piItem.ViolationClassTypeId = violationClassTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Violation code list from m_ViolationCodeTypes.
        ''' </summary>
        Public ReadOnly Property ViolationCodeTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.ViolationCodeType)
            Get
                Return Me.m_ViolationCodeTypes
            End Get
        End Property

        Public ReadOnly Property ViolationCodeType(ByVal violationCodeTypeId As Integer) As Objects.VersionData.ViolationCodeType
            Get
                Return ViolationCodeTypes.ItemByKey(Function(piItem) piItem.ViolationCodeTypeId = violationCodeTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Conviction type list from m_ViolationConvictionTypes.
        ''' </summary>
        Public ReadOnly Property ViolationConvictionTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.ViolationConvictionType)
            Get
                Return Me.m_ViolationConvictionTypes
            End Get
        End Property

        Public ReadOnly Property ViolationConvictionType(ByVal violationConvictionTypeId As Integer) As Objects.VersionData.ViolationConvictionType
            Get
                Return ViolationConvictionTypes.ItemByKey(Function(piItem) piItem.ViolationConvictionTypeId = violationConvictionTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Violation source list from m_ViolationSources.
        ''' </summary>
        Public ReadOnly Property ViolationSources(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.ViolationSource)
            Get
                Return Me.m_ViolationSources
            End Get
        End Property

        Public ReadOnly Property ViolationSource(ByVal ViolationSourceId As Integer) As Objects.VersionData.ViolationSource
            Get
                ' The bare ViolationSourceId is the argument and piItem.ViolationSourceId is the
                ' item's id, so the shared name does not turn the test into a self-comparison.
                Return ViolationSources.ItemByKey(Function(piItem) piItem.ViolationSourceId = ViolationSourceId)
            End Get
        End Property

        ''' <summary>
        ''' List held in m_VMMTypes, searched by VMMType.
        ''' </summary>
        Public ReadOnly Property VMMTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.VMMType)
            Get
                Return Me.m_VMMTypes
            End Get
        End Property

        Public ReadOnly Property VMMType(ByVal vmmTypeId As Integer) As Objects.VersionData.VMMType
            Get
                Return VMMTypes.ItemByKey(Function(piItem) piItem.VMMTypeId = vmmTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Waiting period list from m_WaitingPeriodTypes. The lookup and the coverage-code filter
        ''' below both read it.
        ''' </summary>
        Public ReadOnly Property WaitingPeriodTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.WaitingPeriodType)
            Get
                Return Me.m_WaitingPeriodTypes
            End Get
        End Property

        Public ReadOnly Property WaitingPeriodType(ByVal waitingPeriodTypeId As Integer) As Objects.VersionData.WaitingPeriodType
            Get
                Return WaitingPeriodTypes.ItemByKey(Function(piItem) piItem.WaitingPeriodTypeId = waitingPeriodTypeId)
            End Get
        End Property

        Public ReadOnly Property WaitingPeriodTypesFilteredByCoverageCodeId(ByVal coverageCodeId As Integer, Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.WaitingPeriodType)
            Get
                ' Keeps waiting periods whose CoverageCodeId equals the argument, calling
                ' WaitingPeriodTypes with its default editMode. No Nothing check is made, so an
                ' unset list raises NullReferenceException.
                Return WaitingPeriodTypes.Filter(Function(piItem) piItem.CoverageCodeId = coverageCodeId)
            End Get
        End Property

        ''' <summary>
        ''' Inspection-waiver reason list from m_WaiveVehicleInspectionReasons.
        ''' </summary>
        Public ReadOnly Property WaiveVehicleInspectionReasons(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.WaiveVehicleInspectionReason)
            Get
                Return Me.m_WaiveVehicleInspectionReasons
            End Get
        End Property

        Public ReadOnly Property WaiveVehicleInspectionReason(ByVal WaiveVehicleInspectionReasonId As Integer) As Objects.VersionData.WaiveVehicleInspectionReason
            Get
                ' The bare name is the argument and the qualified name is the item's; matching is
                ' by WaiveVehicleInspectionReasonId.
                Return WaiveVehicleInspectionReasons.ItemByKey(Function(piItem) piItem.WaiveVehicleInspectionReasonId = WaiveVehicleInspectionReasonId)
            End Get
        End Property

        ''' <summary>
        ''' Has no editMode parameter and returns m_WallMaterialTypes as stored.
        ''' </summary>
        Public ReadOnly Property WallMaterialTypes() As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.WallMaterialType)
            Get
                Return m_WallMaterialTypes
            End Get
        End Property

        Public ReadOnly Property WallMaterialType(ByVal wallMaterialTypeId As Integer) As Objects.VersionData.WallMaterialType
            Get
                ' Reads m_WallMaterialTypes directly, as ValueCodeType does, rather than going
                ' through the WallMaterialTypes property.
                Return m_WallMaterialTypes.ItemByKey(Function(piItem) piItem.WallMaterialTypeId = wallMaterialTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Warehouse construction list from m_WarehouseConstructionTypes.
        ''' </summary>
        Public ReadOnly Property WarehouseConstructionTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.WarehouseConstructionType)
            Get
                Return Me.m_WarehouseConstructionTypes
            End Get
        End Property

        Public ReadOnly Property WarehouseConstructionType(ByVal wareHouseConstructionTypeId As Integer) As Objects.VersionData.WarehouseConstructionType
            Get
                ' The parameter is spelled wareHouseConstructionTypeId. Letter case does not
                ' matter in VB, and each item's WarehouseConstructionTypeId is compared with it.
                Return WarehouseConstructionTypes.ItemByKey(Function(piItem) piItem.WarehouseConstructionTypeId = wareHouseConstructionTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Warehouse protection class list, returned from m_WarehouseProtectionClassTypes as
        ''' stored.
        ''' </summary>
        Public ReadOnly Property WarehouseProtectionClassTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.WarehouseProtectionClassType)
            Get
                Return Me.m_WarehouseProtectionClassTypes
            End Get
        End Property

    End Class

End Namespace
