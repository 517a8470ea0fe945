Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace Global.Diamond.Common.StaticDataManager
  Partial Public Class VersionData
    Inherits DataObjectBase

    ''' <summary>
    ''' Fills the cached lookup collections for types from R to Z. Each call names the generic type,
    ''' the table to read from sourceData, and the field that receives the rows. The fourth argument
    ''' is the language; here it is always Nothing. Per-language loading goes through the overload
    ''' below instead.
    ''' </summary>
    Protected Sub LoadData_R_Z(ByVal sourceData As DataSet)
      ' Rows from the "RadiusType" table land in m_RadiusTypes, which the RadiusTypes property
      ' later returns as is and RadiusType(id) searches. Every call below follows that same path,
      ' from the table in sourceData to a field and then to the properties in the Static Data
      ' region.
      LoadData(Of RadiusType)(sourceData, "RadiusType", m_RadiusTypes, Nothing)
      ' Each call names its own type, table and field. A row set reaches a given collection only
      ' through the field written on its line, not through the line's position.
      LoadData(Of RateInformationType)(sourceData, "RateInformationType", m_RateInformationTypes, Nothing)
      LoadData(Of RateStatusType)(sourceData, "RateStatusType", m_RateStatusTypes, Nothing)
      LoadData(Of RatingConstructionProtectionCodeType)(sourceData, "RatingConstructionProtectionCodeType", m_RatingConstructionProtectionCodeTypes, Nothing)
      LoadData(Of RatingProcedureType)(sourceData, "RatingProcedureType", m_RatingProcedureTypes, Nothing)
      ' m_RatingTypes is read by three properties further down: RatingTypes, RatingType and
      ' RatingTypesFilteredByCoverageCodeId. Whatever LoadData leaves in this field is therefore
      ' what all three of them see.
      LoadData(Of RatingType)(sourceData, "RatingType", m_RatingTypes, Nothing)
      LoadData(Of RecreationalVehicleType)(sourceData, "RecreationalVehicleType", m_RecreationalVehicleTypes, Nothing)
      ' The field appends "s" to the whole type name, giving m_ReferralApprovedBys, while the
      ' table string keeps the singular type name.
      LoadData(Of ReferralApprovedBy)(sourceData, "ReferralApprovedBy", m_ReferralApprovedBys, Nothing)
      LoadData(Of ReferralReasonType)(sourceData, "ReferralReasonType", m_ReferralReasonTypes, Nothing)
      LoadData(Of ReferralType)(sourceData, "ReferralType", m_ReferralTypes, Nothing)
      LoadData(Of RegisteredOwnerType)(sourceData, "RegisteredOwnerType", m_RegisteredOwnerTypes, Nothing)
      LoadData(Of ReinstateFeeType)(sourceData, "ReinstateFeeType", m_ReinstateFeeTypes, Nothing)
      ' The type and the table are singular while the field takes an "es" plural. Only the table
      ' string has to match sourceData, and the field name only has to match the declared field.
      LoadData(Of RejectionPIPWorkLoss)(sourceData, "RejectionPIPWorkLoss", m_RejectionPIPWorkLosses, Nothing)
      ' Relationship types are the only table in this file that the language overload below also
      ' loads, so changes to this line's table string may need the same change there.
      LoadData(Of RelationshipType)(sourceData, "RelationshipType", m_RelationshipTypes, Nothing)
      LoadData(Of RentalFrequencyType)(sourceData, "RentalFrequencyType", m_RentalFrequencyTypes, Nothing)
      LoadData(Of RentedToOthersType)(sourceData, "RentedToOthersType", m_RentedToOthersTypes, Nothing)
      LoadData(Of ReplacementValue)(sourceData, "ReplacementValue", m_ReplacementValues, Nothing)
      LoadData(Of ReportAgencyType)(sourceData, "ReportAgencyType", m_ReportAgencyTypes, Nothing)
      LoadData(Of ReportingPeriodType)(sourceData, "ReportingPeriodType", m_ReportingPeriodTypes, Nothing)

      LoadData(Of ResidenceInfoDetailType)(sourceData, "ResidenceInfoDetailType", m_ResidenceInfoDetailTypes, Nothing)
      LoadData(Of ResidentialBusinessType)(sourceData, "ResidentialBusinessType", m_ResidentialBusinessTypes, Nothing)
      ' The table name is plural ("RestorationMonths") while the type is singular. The string must
      ' match the table in sourceData, so it cannot be derived from the type name.
      LoadData(Of RestorationMonth)(sourceData, "RestorationMonths", m_RestorationMonths, Nothing)
      LoadData(Of RestraintType)(sourceData, "RestraintType", m_RestraintTypes, Nothing)
      LoadData(Of RewriteFeeType)(sourceData, "RewriteFeeType", m_RewriteFeeTypes, Nothing)
      LoadData(Of RiskCharacteristicType)(sourceData, "RiskCharacteristicType", m_RiskCharacteristicTypes, Nothing)
      LoadData(Of RiskGradeDefinitionType)(sourceData, "RiskGradeDefinitionType", m_RiskGradeDefinitionTypes, Nothing)
      LoadData(Of RiskGradeSelectionType)(sourceData, "RiskGradeSelectionType", m_RiskGradeSelectionTypes, Nothing)
      LoadData(Of RiskType)(sourceData, "RiskType", m_RiskTypes, Nothing)
      LoadData(Of RoofCoverType)(sourceData, "RoofCoverType", m_RoofCoverTypes, Nothing)
      ' RoofDeckAttachment and RoofDeckAttachmentType are separate types, tables and fields. Keep
      ' each line's three names paired as written rather than merging the two.
      LoadData(Of RoofDeckAttachment)(sourceData, "RoofDeckAttachment", m_RoofDeckAttachments, Nothing)
      LoadData(Of RoofDeckAttachmentType)(sourceData, "RoofDeckAttachmentType", m_RoofDeckAttachmentTypes, Nothing)
      LoadData(Of RoofDeckConstruction)(sourceData, "RoofDeckConstruction", m_RoofDeckConstructions, Nothing)
      LoadData(Of RoofingMaterialType)(sourceData, "RoofingMaterialType", m_RoofingMaterialTypes, Nothing)
      LoadData(Of RoofShapeType)(sourceData, "RoofShapeType", m_RoofShapeTypes, Nothing)
      LoadData(Of RoofType)(sourceData, "RoofType", m_RoofTypes, Nothing)
      LoadData(Of RoofWallConnectionType)(sourceData, "RoofWallConnectionType", m_RoofWallConnectionTypes, Nothing)
      ' The RV types sort ahead of ScheduledItems because the run is ordered by type name without
      ' regard to case.
      LoadData(Of RVDeductibleType)(sourceData, "RVDeductibleType", m_RVDeductibleTypes, Nothing)
      LoadData(Of RVWatercraftType)(sourceData, "RVWatercraftType", m_RVWatercraftTypes, Nothing)
      LoadData(Of ScheduledItemsCategory)(sourceData, "ScheduledItemsCategory", m_ScheduledItemsCategories, Nothing)
      LoadData(Of ScheduledItemsCombo)(sourceData, "ScheduledItemsCombo", m_ScheduledItemsCombos, Nothing)
      LoadData(Of ScheduledItemsType)(sourceData, "ScheduledItemsType", m_ScheduledItemsTypes, Nothing)
      LoadData(Of ScheduledRatingType)(sourceData, "ScheduledRatingType", m_ScheduledRatingTypes, Nothing)
      ' This sits after ScheduledRatingType rather than in strict alphabetical order. Since the
      ' call is self-contained, its position only decides when it runs within this method.
      LoadData(Of ScheduledRatingReasonType)(sourceData, "ScheduledRatingReasonType", m_ScheduledRatingReasonTypes, Nothing)
      LoadData(Of SeatingCapacityType)(sourceData, "SeatingCapacityType", m_SeatingCapacityTypes, Nothing)
      LoadData(Of SecondaryClassType)(sourceData, "SecondaryClassType", m_SecondaryClassTypes, Nothing)
      LoadData(Of SecondaryClassUsageType)(sourceData, "SecondaryClassUsageType", m_SecondaryClassUsageTypes, Nothing)
      LoadData(Of SecondaryHeatingType)(sourceData, "SecondaryHeatingType", m_SecondaryHeatingTypes, Nothing)
      LoadData(Of SecuredCommunityType)(sourceData, "SecuredCommunityType", m_SecuredCommunityTypes, Nothing)
      LoadData(Of ShutterType)(sourceData, "ShutterType", m_ShutterTypes, Nothing)
      LoadData(Of SizeType)(sourceData, "SizeType", m_SizeTypes, Nothing)
      LoadData(Of SnowballError)(sourceData, "SnowballError", m_SnowballErrors, Nothing)
      LoadData(Of SnowplowOperationsType)(sourceData, "SnowplowOperationsType", m_SnowplowOperationsTypes, Nothing)
      LoadData(Of SpaceHeaterType)(sourceData, "SpaceHeaterType", m_SpaceHeaterTypes, Nothing)
      LoadData(Of SpecialClassCodeType)(sourceData, "SpecialClassCodeType", m_SpecialClassCodeTypes, Nothing)
      LoadData(Of SpeciesType)(sourceData, "SpeciesType", m_SpeciesTypes, Nothing)
      LoadData(Of SpecifiedPerilsType)(sourceData, "SpecifiedPerilsType", m_SpecifiedPerilsTypes, Nothing)
      LoadData(Of SprinklerType)(sourceData, "SprinklerType", m_SprinklerTypes, Nothing)
      LoadData(Of SR22Type)(sourceData, "SR22Type", m_SR22Types, Nothing)
      LoadData(Of SR50FilingRequiredType)(sourceData, "SR50FilingRequiredType", m_SR50FilingRequiredTypes, Nothing)
      LoadData(Of StabilityType)(sourceData, "StabilityType", m_StabilityTypes, Nothing)
      LoadData(Of StateActType)(sourceData, "StateActType", m_StateActTypes, Nothing)
      LoadData(Of SteelType)(sourceData, "SteelType", m_SteelTypes, Nothing)
      LoadData(Of StorageContainerType)(sourceData, "StorageContainerType", m_StorageContainerTypes, Nothing)
      LoadData(Of StorageType)(sourceData, "StorageType", m_StorageTypes, Nothing)
      LoadData(Of StormShutterType)(sourceData, "StormShutterType", m_StormShutterTypes, Nothing)
      LoadData(Of StructureType)(sourceData, "StructureType", m_StructureTypes, Nothing)
      LoadData(Of StructureUsage)(sourceData, "StructureUsage", m_StructureUsages, Nothing)
      ' The field is spelled m_StudentMiless, with the doubled s, and has to be written that way
      ' wherever it is used. The table string stays "StudentMiles".
      LoadData(Of StudentMiles)(sourceData, "StudentMiles", m_StudentMiless, Nothing)
      LoadData(Of StudentType)(sourceData, "StudentType", m_StudentTypes, Nothing)
      LoadData(Of SubLineCodeType)(sourceData, "SubLineCodeType", m_SubLineCodeTypes, Nothing)
      LoadData(Of SubTypeType)(sourceData, "SubTypeType", m_SubTypeTypes, Nothing)
      LoadData(Of SuperiorRiskType)(sourceData, "SuperiorRiskType", m_SuperiorRiskTypes, Nothing)
      LoadData(Of SwimmingPoolLocationType)(sourceData, "SwimmingPoolLocationType", m_SwimmingPoolLocationTypes, Nothing)
      ' TerritoryExposure, TerritoryGroup and TerritoryType each come from their own table and go
      ' into their own field. No one of them is built from another here.
      LoadData(Of TerritoryExposure)(sourceData, "TerritoryExposure", m_TerritoryExposures, Nothing)
      LoadData(Of TerritoryGroup)(sourceData, "TerritoryGroup", m_TerritoryGroups, Nothing)
      LoadData(Of TerritoryType)(sourceData, "TerritoryType", m_TerritoryTypes, Nothing)
      LoadData(Of TheftInstallationType)(sourceData, "TheftInstallationType", m_TheftInstallationTypes, Nothing)
      ' TheftLiabilityLimit is its own type and table, distinct from the "TheftLimit" table that
      ' is loaded into m_TheftLimitTypes just after it.
      LoadData(Of TheftLiabilityLimit)(sourceData, "TheftLiabilityLimit", m_TheftLiabilityLimits, Nothing)
      ' This table is "TheftLimit", not "TheftLimitType". Keep the string as the data set names
      ' it.
      LoadData(Of TheftLimitType)(sourceData, "TheftLimit", m_TheftLimitTypes, Nothing)
      ' TheftRate follows the plain pattern again: the table string is identical to the type name.
      LoadData(Of TheftRate)(sourceData, "TheftRate", m_TheftRates, Nothing)
      LoadData(Of ThirdPartyDesigneeType)(sourceData, "ThirdPartyDesigneeType", m_ThirdPartyDesigneeTypes, Nothing)
      LoadData(Of TierType)(sourceData, "TierType", m_TierTypes, Nothing)
      LoadData(Of TimePeriodType)(sourceData, "TimePeriodType", m_TimePeriodTypes, Nothing)
      LoadData(Of TortType)(sourceData, "TortType", m_TortTypes, Nothing)
      LoadData(Of TownshipCodeType)(sourceData, "TownshipCodeType", m_TownshipCodeTypes, Nothing)
      LoadData(Of TrailerType)(sourceData, "TrailerType", m_TrailerTypes, Nothing)

      LoadData(Of TransactionReason)(sourceData, "TransactionReason", m_TransactionReasons, Nothing)
      LoadData(Of TransportType)(sourceData, "TransportType", m_TransportTypes, Nothing)
      ' The field m_TypeOfLosses pluralises the "Loss" inside the name rather than adding a suffix
      ' at the end.
      LoadData(Of TypeOfLoss)(sourceData, "TypeOfLoss", m_TypeOfLosses, Nothing)
      ' This table is "TypeOfStorage", without the "Type" suffix the class carries.
      LoadData(Of TypeOfStorageType)(sourceData, "TypeOfStorage", m_TypeOfStorageTypes, Nothing)
      ' ULClassificationType and USCitizenType keep their capitals in the type, the table and the
      ' field alike, so all three strings must be copied exactly.
      LoadData(Of ULClassificationType)(sourceData, "ULClassificationType", m_ULClassificationTypes, Nothing)
      LoadData(Of UnderwritingTabControlType)(sourceData, "UnderwritingTabControlType", m_UnderwritingTabControlTypes, Nothing)
      LoadData(Of UnitFloorType)(sourceData, "UnitFloorType", m_UnitFloorTypes, Nothing)
      LoadData(Of UsageType)(sourceData, "UsageType", m_UsageTypes, Nothing)
      LoadData(Of USCitizenType)(sourceData, "USCitizenType", m_USCitizenTypes, Nothing)
      LoadData(Of UseCodeType)(sourceData, "UseCodeType", m_UseCodeTypes, Nothing)
      LoadData(Of ValuationMethodType)(sourceData, "ValuationMethodType", m_ValuationMethodTypes, Nothing)
      LoadData(Of ValueCodeType)(sourceData, "ValueCodeType", m_ValueCodeTypes, Nothing)
      LoadData(Of VaultDoorType)(sourceData, "VaultDoorType", m_VaultDoorTypes, Nothing)
      LoadData(Of VaultDoorType)(sourceData, "VaultDoorType", m_VaultDoorTypes, Nothing)
      LoadData(Of VehicleAnnualMilesType)(sourceData, "VehicleAnnualMilesType", m_VehicleAnnualMilesTypes, Nothing)
      LoadData(Of VehicleInfoLookupType)(sourceData, "VehicleInfoLookupType", m_VehicleInfoLookupTypes, Nothing)
      LoadData(Of VehicleNonownedCode)(sourceData, "VehicleNonownedCode", m_VehicleNonownedCodes, Nothing)
      LoadData(Of VehicleRatingType)(sourceData, "VehicleRatingType", m_VehicleRatingTypes, Nothing)
      LoadData(Of VehicleTitleStatusType)(sourceData, "VehicleTitleStatusType", m_VehicleTitleStatusTypes, Nothing)
      LoadData(Of VehicleType)(sourceData, "VehicleType", m_VehicleTypes, Nothing)
      LoadData(Of VehicleUseType)(sourceData, "VehicleUseType", m_VehicleUseTypes, Nothing)
      LoadData(Of VehicleValueType)(sourceData, "VehicleValueType", m_VehicleValueTypes, Nothing)
      LoadData(Of ViolationClassType)(sourceData, "ViolationClassType", m_ViolationClassTypes, Nothing)
      LoadData(Of ViolationCodeType)(sourceData, "ViolationCodeType", m_ViolationCodeTypes, Nothing)
      LoadData(Of ViolationConvictionType)(sourceData, "ViolationConvictionType", m_ViolationConvictionTypes, Nothing)
      LoadData(Of ViolationSource)(sourceData, "ViolationSource", m_ViolationSources, Nothing)
      LoadData(Of VMMType)(sourceData, "VMMType", m_VMMTypes, Nothing)

      ' The W group starts here. Its table strings match the type names except for the two
      ' warehouse lines noted below.
      LoadData(Of WaitingPeriodType)(sourceData, "WaitingPeriodType", m_WaitingPeriodTypes, Nothing)
      LoadData(Of WaiveVehicleInspectionReason)(sourceData, "WaiveVehicleInspectionReason", m_WaiveVehicleInspectionReasons, Nothing)
      LoadData(Of WallMaterialType)(sourceData, "WallMaterialType", m_WallMaterialTypes, Nothing)
      ' The warehouse tables are named without the "Type" suffix. This applies to this line and
      ' the next.
      LoadData(Of WarehouseConstructionType)(sourceData, "WarehouseConstruction", m_WarehouseConstructionTypes, Nothing)
      LoadData(Of WarehouseProtectionClassType)(sourceData, "WarehouseProtectionClass", m_WarehouseProtectionClassTypes, Nothing)
      LoadData(Of WatchmanServiceType)(sourceData, "WatchmanServiceType", m_WatchmanServiceTypes, Nothing)
      ' Class II is listed before Class I. Each names its own table and field, so the order of
      ' these two lines does not decide which collection a table fills.
      LoadData(Of WatercraftHullClassIIType)(sourceData, "WatercraftHullClassIIType", m_WatercraftHullClassIITypes, Nothing)
      LoadData(Of WatercraftHullClassIType)(sourceData, "WatercraftHullClassIType", m_WatercraftHullClassITypes, Nothing)
      LoadData(Of WatercraftHullDesignType)(sourceData, "WatercraftHullDesignType", m_WatercraftHullDesignTypes, Nothing)
      LoadData(Of WatercraftHullFuelTankType)(sourceData, "WatercraftHullFuelTankType", m_WatercraftHullFuelTankTypes, Nothing)
      LoadData(Of WatercraftHullMaterialType)(sourceData, "WatercraftHullMaterialType", m_WatercraftHullMaterialTypes, Nothing)
      LoadData(Of WatercraftHullType)(sourceData, "WatercraftHullType", m_WatercraftHullTypes, Nothing)
      LoadData(Of WatercraftType)(sourceData, "WatercraftType", m_WatercraftTypes, Nothing)
      LoadData(Of WatercraftUseType)(sourceData, "WatercraftUseType", m_WatercraftUseTypes, Nothing)
      LoadData(Of WaterDamageLimitType)(sourceData, "WaterDamageLimitType", m_WaterDamageLimitTypes, Nothing)
      LoadData(Of WaterSupplyType)(sourceData, "WaterSupplyType", m_WaterSupplyTypes, Nothing)
      LoadData(Of WindBorneDebrisType)(sourceData, "WindBorneDebrisType", m_WindBorneDebrisTypes, Nothing)
      LoadData(Of WindClassType)(sourceData, "WindClassType", m_WindClassTypes, Nothing)
      ' WindowProtection has no "Type" suffix in its type, table or field, so it is one of the
      ' lines whose names are all bare.
      LoadData(Of WindowProtection)(sourceData, "WindowProtection", m_WindowProtections, Nothing)
      LoadData(Of WindPoolType)(sourceData, "WindPoolType", m_WindPoolTypes, Nothing)
      LoadData(Of WindProtectiveDevicesType)(sourceData, "WindProtectiveDevicesType", m_WindProtectiveDevicesTypes, Nothing)
      LoadData(Of WindResistiveType)(sourceData, "WindResistiveType", m_WindResistiveTypes, Nothing)
      LoadData(Of WindStormConstructionType)(sourceData, "WindStormConstructionType", m_WindStormConstructionTypes, Nothing)
      LoadData(Of WindStormCoverageType)(sourceData, "WindStormCoverageType", m_WindStormCoverageTypes, Nothing)
      LoadData(Of WoodStoveType)(sourceData, "WoodStoveType", m_WoodStoveTypes, Nothing)
      LoadData(Of WorkLossExclusion)(sourceData, "WorkLossExclusion", m_WorkLossExclusions, Nothing)
      LoadData(Of YearType)(sourceData, "YearType", m_YearTypes, Nothing)
      ' ZoneType ends the run. A new type from R to Z takes one more call of this form, along with
      ' a matching field and properties in the Static Data region.
      LoadData(Of ZoneType)(sourceData, "ZoneType", m_ZoneTypes, Nothing)

    End Sub

    ''' <summary>
    ''' Language-specific reload. Only relationship types are loaded per language here; every other
    ''' table keeps the data from the language-less overload.
    ''' </summary>
    Protected Sub LoadData_R_Z(ByVal sourceData As DataSet, ByVal language As String)
      ' The target is the collection that RelationshipTypes returns for this language, rather than
      ' m_RelationshipTypes. That property's two-argument overload decides which collection gets
      ' filled.
      LoadData(Of RelationshipType)(sourceData, "RelationshipType", RelationshipTypes(False, language), language)
    End Sub

#Region "Static Data"

    ''' <summary>
    ''' editMode does not affect the result. Every call returns the m_RadiusTypes field itself, so
    ''' all callers share one collection instance. Each list property in this region follows the
    ''' same pattern.
    ''' </summary>
    Public ReadOnly Property RadiusTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of RadiusType)
      Get
        ' The field's current value is returned with no check. A call made before LoadData_R_Z has
        ' run gets whatever m_RadiusTypes held at that moment.
        Return m_RadiusTypes
      End Get
    End Property

    ''' <summary>
    ''' Searches the shared cached list through RadiusTypes(False), matching on RadiusTypeId. The
    ''' other single-item properties work the same way for their own id.
    ''' </summary>
    Public ReadOnly Property RadiusType(ByVal radiusTypeId As Integer) As RadiusType
      Get
        ' ItemByKey applies the lambda to the items of the cached list, so RadiusType(4) picks the
        ' item whose RadiusTypeId is 4. What comes back when no item, or more than one item, has
        ' that id is decided by ItemByKey, not here.
        Return RadiusTypes(False).ItemByKey(Function(p) p.RadiusTypeId = radiusTypeId)
      End Get
    End Property

    ''' <summary>
    ''' A caller may pass True for editMode and still receive the cached m_RateInformationTypes
    ''' instance. Anything done to that instance is seen by every other reader.
    ''' </summary>
    Public ReadOnly Property RateInformationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of RateInformationType)
      Get
        Return m_RateInformationTypes
      End Get
    End Property

    Public ReadOnly Property RateInformationType(ByVal rateInformationTypeId As Integer) As RateInformationType
      Get
        ' The argument is compared with each item's RateInformationTypeId. For example, 2 selects
        ' the item whose id is 2 from the same list that RateInformationTypes returns.
        Return RateInformationTypes(False).ItemByKey(Function(p) p.RateInformationTypeId = rateInformationTypeId)
      End Get
    End Property

    Public ReadOnly Property RateStatusTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of RateStatusType)
      Get
        ' This returns the field filled by the "RateStatusType" call in LoadData_R_Z, with no copy
        ' made here.
        Return m_RateStatusTypes
      End Get
    End Property

    Public ReadOnly Property RateStatusType(ByVal rateStatusTypeId As Integer) As RateStatusType
      Get
        ' Going through RateStatusTypes(False) gives the same list as reading m_RateStatusTypes
        ' directly, because that property ignores its argument.
        Return RateStatusTypes(False).ItemByKey(Function(p) p.RateStatusTypeId = rateStatusTypeId)
      End Get
    End Property

    Public ReadOnly Property RatingConstructionProtectionCodeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of RatingConstructionProtectionCodeType)
      Get
        ' The list comes from the "RatingConstructionProtectionCodeType" table, and the property
        ' name, type and field all carry the same long name.
        Return m_RatingConstructionProtectionCodeTypes
      End Get
    End Property

    Public ReadOnly Property RatingConstructionProtectionCodeType(ByVal ratingConstructionProtectionCodeTypeId As Integer) As RatingConstructionProtectionCodeType
      Get
        ' The lambda matches on RatingConstructionProtectionCodeTypeId only; no other field of the
        ' item takes part in the lookup.
        Return RatingConstructionProtectionCodeTypes(False).ItemByKey(Function(p) p.RatingConstructionProtectionCodeTypeId = ratingConstructionProtectionCodeTypeId)
      End Get
    End Property

    Public ReadOnly Property RatingProcedureTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of RatingProcedureType)
      Get
        ' The list returned here is the same one that RatingProcedureType(id) searches below.
        Return m_RatingProcedureTypes
      End Get
    End Property

    Public ReadOnly Property RatingProcedureType(ByVal ratingProcedureTypeId As Integer) As RatingProcedureType
      Get
        ' For example, RatingProcedureType(1) yields the entry whose RatingProcedureTypeId is 1,
        ' taken from the shared cached list.
        Return RatingProcedureTypes(False).ItemByKey(Function(p) p.RatingProcedureTypeId = ratingProcedureTypeId)
      End Get
    End Property

    Public ReadOnly Property RatingTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of RatingType)
      Get
        ' This is the list that RatingType(id) searches. RatingTypesFilteredByCoverageCodeId reads
        ' the same field without going through this property.
        Return m_RatingTypes
      End Get
    End Property

    ''' <summary>
    ''' Reads m_RatingTypes directly instead of going through RatingTypes. The result is the same
    ''' list, because editMode is ignored there. Only rating types whose CoverageCodeId equals the
    ''' argument are kept.
    ''' </summary>
    Public ReadOnly Property RatingTypesFilteredByCoverageCodeId(ByVal coverageCodeId As Integer) As InsCollection(Of RatingType)
      Get
        ' The filter runs again over the current m_RatingTypes on every call, so the result
        ' follows any reload. For example, with items whose CoverageCodeId values are 1, 2 and 1,
        ' an argument of 1 keeps the first and third. What Filter returns when nothing matches
        ' depends on InsCollection.
        Return m_RatingTypes.Filter(Function(p) p.CoverageCodeId = coverageCodeId)
      End Get
    End Property

    ''' <summary>
    ''' Looks up by RatingTypeId across all rating types, regardless of coverage code. Use
    ''' RatingTypesFilteredByCoverageCodeId when the coverage must also match.
    ''' </summary>
    Public ReadOnly Property RatingType(ByVal ratingTypeId As Integer) As RatingType
      Get
        ' For example, RatingType(7) returns the item whose RatingTypeId is 7 even when its
        ' CoverageCodeId differs from what a caller expects.
        Return RatingTypes(False).ItemByKey(Function(p) p.RatingTypeId = ratingTypeId)
      End Get
    End Property

    Public ReadOnly Property RecreationalVehicleTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of RecreationalVehicleType)
      Get
        ' This returns the collection filled from the "RecreationalVehicleType" table, shared in
        ' the same way as the other list properties in this region.
        Return m_RecreationalVehicleTypes
      End Get
    End Property

#End Region

  End Class
End Namespace
