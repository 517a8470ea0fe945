' Serves reference-data collections held on VersionData, and fills a large block of those
' collections from a DataSet. LoadData_M_Q passes each named table of the supplied DataSet, with
' its element type and its backing m_ field, to the shared LoadData routine. The read-only
' properties then read those same fields. Collection properties return the backing field directly.
' Each single-item property hands an id predicate to ItemByKey on that collection, so a lookup
' sees whatever the field holds at the moment it is called, and runs no query of its own.
Imports Diamond.Common.StaticDataManager.Objects
Imports Ralrolor.RuleEngine.Common
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace Global.Diamond.Common.StaticDataManager

    Partial Public Class VersionData
        Inherits DataObjectBase

#Region " Fields "

#End Region

#Region " Constructors "

#End Region

#Region " Properties "

        ''' <summary>
        ''' Unlike the other single-item lookups here, this one reads
        ''' m_LossHistoryViolationCodeTypes directly rather than through a collection property, and
        ''' that field is not among those LoadData_M_Q fills. In the predicate,
        ''' x.LossHistoryViolationCodeTypeId is the item's member. The bare
        ''' LossHistoryViolationCodeTypeId resolves to the parameter, because the item's member is
        ''' reached only through x. For example, an argument of 4 asks ItemByKey for the item whose
        ''' id is 4.
        ''' </summary>
        Public ReadOnly Property LossHistoryViolationCodeType(ByVal LossHistoryViolationCodeTypeId As Integer) As Objects.VersionData.LossHistoryViolationCodeType
            Get
                Return m_LossHistoryViolationCodeTypes.ItemByKey(Function(x As Objects.VersionData.LossHistoryViolationCodeType) x.LossHistoryViolationCodeTypeId = LossHistoryViolationCodeTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the m_MajorConvictionLevelOneTypes field itself, which LoadData_M_Q fills from
        ''' the "MajorConvictionLevelOneType" table. The single-item lookup below reads through this
        ''' property, so both always see the same collection.
        ''' </summary>
        Public ReadOnly Property MajorConvictionLevelOneTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MajorConvictionLevelOneType)
            Get
                Return m_MajorConvictionLevelOneTypes
            End Get
        End Property

        ''' <summary>
        ''' Finds one entry by id. An argument of 2 selects the item whose
        ''' MajorConvictionLevelOneTypeId equals 2. ItemByKey decides the result when no item, or
        ''' more than one item, satisfies the predicate.
        ''' </summary>
        Public ReadOnly Property MajorConvictionLevelOneType(ByVal majorConvictionLevelOneTypeId As Integer) As Objects.VersionData.MajorConvictionLevelOneType
            Get
                Return MajorConvictionLevelOneTypes(False).ItemByKey(Function(x As Objects.VersionData.MajorConvictionLevelOneType) x.MajorConvictionLevelOneTypeId = majorConvictionLevelOneTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns m_MajorConvictionLevelTwoTypes, filled by LoadData_M_Q from the
        ''' "MajorConvictionLevelTwoType" table. The lookup that follows depends on this property
        ''' for its data.
        ''' </summary>
        Public ReadOnly Property MajorConvictionLevelTwoTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MajorConvictionLevelTwoType)
            Get
                Return m_MajorConvictionLevelTwoTypes
            End Get
        End Property

        ''' <summary>
        ''' Id lookup over the level-two collection. The comparison uses
        ''' MajorConvictionLevelTwoTypeId, so ids from the level-one collection are not
        ''' interchangeable with these.
        ''' </summary>
        Public ReadOnly Property MajorConvictionLevelTwoType(ByVal majorConvictionLevelTwoTypeId As Integer) As Objects.VersionData.MajorConvictionLevelTwoType
            Get
                Return MajorConvictionLevelTwoTypes(False).ItemByKey(Function(x As Objects.VersionData.MajorConvictionLevelTwoType) x.MajorConvictionLevelTwoTypeId = majorConvictionLevelTwoTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns m_MajorSurchargeTypes, which LoadData_M_Q fills from a table literally named
        ''' "MajorSurcharge", not "MajorSurchargeType".
        ''' </summary>
        Public ReadOnly Property MajorSurchargeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MajorSurchargeType)
            Get
                Return m_MajorSurchargeTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches on MajorSurchargeTypeId. As with the other id lookups, the outcome for an
        ''' unknown id is whatever ItemByKey gives.
        ''' </summary>
        Public ReadOnly Property MajorSurchargeType(ByVal majorSurchargeTypeId As Integer) As Objects.VersionData.MajorSurchargeType
            Get
                Return MajorSurchargeTypes(False).ItemByKey(Function(x As Objects.VersionData.MajorSurchargeType) x.MajorSurchargeTypeId = majorSurchargeTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns m_ManualReviews, loaded from the "ManualReview" table.
        ''' </summary>
        Public ReadOnly Property ManualReviews(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ManualReview)
            Get
                Return m_ManualReviews
            End Get
        End Property

        ''' <summary>
        ''' Finds the manual review whose ManualReviewId equals the argument, using ItemByKey over
        ''' the collection above.
        ''' </summary>
        Public ReadOnly Property ManualReview(ByVal manualReviewId As Integer) As Objects.VersionData.ManualReview
            Get
                Return ManualReviews(False).ItemByKey(Function(x As Objects.VersionData.ManualReview) x.ManualReviewId = manualReviewId)
            End Get
        End Property

        ''' <summary>
        ''' Returns m_ManuscriptEndorsementCoverageTypes. Three lookups below read through it: one
        ''' by row id, one by coverage code and one by a set of endorsement types.
        ''' </summary>
        Public ReadOnly Property ManuscriptEndorsementCoverageTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ManuscriptEndorsementCoverageType)
            Get
                Return m_ManuscriptEndorsementCoverageTypes
            End Get
        End Property

        ''' <summary>
        ''' The parameter shares its name with the item member. Inside the lambda,
        ''' x.ManuscriptEndorsementCoverageTypeId is the item's value and the unqualified name is
        ''' the argument, so the comparison is item against argument, not item against itself.
        ''' </summary>
        Public ReadOnly Property ManuscriptEndorsementCoverageType(ByVal ManuscriptEndorsementCoverageTypeId As Integer) As Objects.VersionData.ManuscriptEndorsementCoverageType
            Get
                Return ManuscriptEndorsementCoverageTypes(False).ItemByKey(Function(x As Objects.VersionData.ManuscriptEndorsementCoverageType) x.ManuscriptEndorsementCoverageTypeId = ManuscriptEndorsementCoverageTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Keys on CoverageCodeId rather than the row id, so a coverage code of 15 returns the
        ''' entry whose CoverageCodeId is 15. If several entries share that code, ItemByKey decides
        ''' which one comes back.
        ''' </summary>
        Public ReadOnly Property ManuscriptEndorsementCoverageTypeFilteredByCoverageCodeId(ByVal coverageCodeId As Integer) As Objects.VersionData.ManuscriptEndorsementCoverageType
            Get
                Return ManuscriptEndorsementCoverageTypes(False).ItemByKey(Function(x As Objects.VersionData.ManuscriptEndorsementCoverageType) x.CoverageCodeId = coverageCodeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns a filtered InsCollection instead of one item. Each entry is kept when its
        ''' ManuscriptEndorsementTypeId appears in the array, so passing {3, 7} keeps entries of
        ''' type 3 or 7. An empty array matches nothing. A Nothing array makes Contains throw once
        ''' the predicate runs. The editMode argument is handed on to
        ''' ManuscriptEndorsementCoverageTypes.
        ''' </summary>
        Public ReadOnly Property ManuscriptEndorsementCoverageTypesFilteredByManuscriptEndorsementTypes(ByVal manuscriptEndorsementTypeId As Integer(), Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ManuscriptEndorsementCoverageType)
            Get
                Return ManuscriptEndorsementCoverageTypes(editMode).Filter(Function(x As Objects.VersionData.ManuscriptEndorsementCoverageType) manuscriptEndorsementTypeId.Contains(x.ManuscriptEndorsementTypeId))
            End Get
        End Property

        ''' <summary>
        ''' Returns m_MasonryTypes, loaded from the "MasonryType" table.
        ''' </summary>
        Public ReadOnly Property MasonryTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MasonryType)
            Get
                Return m_MasonryTypes
            End Get
        End Property

        ''' <summary>
        ''' In the lambda, the MasonryTypeId parameter and x.MasonryTypeId differ only in
        ''' qualification. The bare name is the argument, so renaming the parameter needs no other
        ''' change in the predicate.
        ''' </summary>
        Public ReadOnly Property MasonryType(ByVal MasonryTypeId As Integer) As Objects.VersionData.MasonryType
            Get
                Return MasonryTypes(False).ItemByKey(Function(x As Objects.VersionData.MasonryType) x.MasonryTypeId = MasonryTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns m_MasonryVeneerLimitationPercentageTypes, loaded from the
        ''' "MasonryVeneerLimitationPercentageType" table. No single-item lookup for this collection
        ''' appears in this file.
        ''' </summary>
        Public ReadOnly Property MasonryVeneerLimitationPercentageTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MasonryVeneerLimitationPercentageType)
            Get
                Return m_MasonryVeneerLimitationPercentageTypes
            End Get
        End Property

#End Region

#Region " Methods "

#Region " Load Data "

        ''' <summary>
        ''' Loads every reference table in this block from one DataSet, one LoadData call per table,
        ''' and returns nothing. The results land in the m_ fields that the properties above and
        ''' other members read. The list of tables is fixed here; only sourceData varies from call
        ''' to call.
        ''' </summary>
        Protected Sub LoadData_M_Q(ByVal sourceData As DataSet)
            ' Each call supplies the element type, the table name string, the field that receives
            ' the data, and Nothing as the last argument. Every call in this method passes Nothing
            ' there.
            Me.LoadData(Of Objects.VersionData.MajorConvictionLevelOneType)(sourceData, "MajorConvictionLevelOneType", m_MajorConvictionLevelOneTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MajorConvictionLevelTwoType)(sourceData, "MajorConvictionLevelTwoType", m_MajorConvictionLevelTwoTypes, Nothing)
            ' The table literal is not always the type name. MajorSurchargeType reads
            ' "MajorSurcharge", so renaming the type or the field leaves this string untouched,
            ' and the string has to be changed on its own.
            Me.LoadData(Of Objects.VersionData.MajorSurchargeType)(sourceData, "MajorSurcharge", m_MajorSurchargeTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.ManualReview)(sourceData, "ManualReview", m_ManualReviews, Nothing)
            Me.LoadData(Of Objects.VersionData.ManuscriptEndorsementCoverageType)(sourceData, "ManuscriptEndorsementCoverageType", m_ManuscriptEndorsementCoverageTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MasonryType)(sourceData, "MasonryType", m_MasonryTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MasonryVeneerLimitationPercentageType)(sourceData, "MasonryVeneerLimitationPercentageType", m_MasonryVeneerLimitationPercentageTypes, Nothing)
            ' From here on, the loaded fields have no accessor in this file. Only the seven
            ' collections from MajorConvictionLevelOneTypes to
            ' MasonryVeneerLimitationPercentageTypes are exposed by properties here.
            Me.LoadData(Of Objects.VersionData.MedicalPaymentsType)(sourceData, "MedicalPaymentsType", m_MedicalPaymentsTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MetroRequestType)(sourceData, "MetroRequestType", m_MetroRequestTypes, Nothing)
            ' The MIB pair goes into two separate fields, m_MIBReportTypes and
            ' m_MIBSupplementTypes, one call each.
            Me.LoadData(Of Objects.VersionData.MIBReportType)(sourceData, "MIBReportType", m_MIBReportTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MIBSupplementType)(sourceData, "MIBSupplementType", m_MIBSupplementTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MileageRangeType)(sourceData, "MileageRangeType", m_MileageRangeTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MilitaryType)(sourceData, "MilitaryType", m_MilitaryTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MinimumPercentageRentedUsedType)(sourceData, "MinimumPercentageRentedUsedType", m_MinimumPercentageRentedUsedTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MiningPropertiesBusinessIncomeType)(sourceData, "MiningPropertiesBusinessIncomeType", m_MiningPropertiesBusinessIncomeTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MinorSurchargeType)(sourceData, "MinorSurchargeType", m_MinorSurchargeTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MiscellaneousLiabilityType)(sourceData, "MiscellaneousLiabilityType", m_MiscellaneousLiabilityTypes, Nothing)
            ' Another literal without the Type suffix: MobileFarmType reads from "MobileFarm".
            Me.LoadData(Of Objects.VersionData.MobileFarmType)(sourceData, "MobileFarm", m_MobileFarmTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MobileHomeContentsCoverageType)(sourceData, "MobileHomeContentsCoverageType", m_MobileHomeContentsCoverageTypes, Nothing)
            ' The mobile home tables that follow each get their own element type and field, so a
            ' change to one does not carry over to the others.
            Me.LoadData(Of Objects.VersionData.MobileHomeCookingLocation)(sourceData, "MobileHomeCookingLocation", m_MobileHomeCookingLocations, Nothing)
            Me.LoadData(Of Objects.VersionData.MobileHomeExteriorConstructionType)(sourceData, "MobileHomeExteriorConstructionType", m_MobileHomeExteriorConstructionTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MobileHomeFoundationConstructionType)(sourceData, "MobileHomeFoundationConstuctionType", m_MobileHomeFoundationConstructionTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MobileHomeSkirtType)(sourceData, "MobileHomeSkirtType", m_MobileHomeSkirtTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MobileHomeTieDownType)(sourceData, "MobileHomeTieDownType", m_MobileHomeTieDownTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MobileHomeWiringType)(sourceData, "MobileHomeWiringType", m_MobileHomeWiringTypes, Nothing)
            ' ModifierOption and ModifierType load into distinct fields, m_ModifierOptions and
            ' m_ModifierTypes, even though their names are close.
            Me.LoadData(Of Objects.VersionData.ModifierOption)(sourceData, "ModifierOption", m_ModifierOptions, Nothing)
            Me.LoadData(Of Objects.VersionData.ModifierType)(sourceData, "ModifierType", m_ModifierTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MonthlyPeriodType)(sourceData, "MonthlyPeriodType", m_MonthlyPeriodTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MotorType)(sourceData, "MotorType", m_MotorTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MotorUseType)(sourceData, "MotorUseType", m_MotorUseTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.MultipleInsuranceCoverageType)(sourceData, "MultipleInsuranceCoverageType", m_MultipleInsuranceCoverageTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.NamedInsuredsBusinessType)(sourceData, "NamedInsuredsBusinessType", m_NamedInsuredsBusinessTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.NavigationalLimitType)(sourceData, "NavigationalLimitType", m_NavigationalLimitTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.NCIUAType)(sourceData, "NCIUAType", m_NCIUATypes, Nothing)
            Me.LoadData(Of Objects.VersionData.NonBoundError)(sourceData, "NonBoundError", m_NonBoundErrors, Nothing)
            Me.LoadData(Of Objects.VersionData.NumberInHouseholdType)(sourceData, "NumberInHouseholdType", m_NumberInHouseholdTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.NumberOfChimneysType)(sourceData, "NumberOfChimneysType", m_NumberOfChimneysTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.NumberOfDaysType)(sourceData, "NumberOfDaysType", m_NumberOfDaysTypes, Nothing)
            ' Field names here end in a doubled s: m_NumberOfFamiliess, and below
            ' m_NumberOfLossess and m_NumberOfUnitss. These are the real field names and must be
            ' used exactly as spelled.
            Me.LoadData(Of Objects.VersionData.NumberOfFamilies)(sourceData, "NumberOfFamilies", m_NumberOfFamiliess, Nothing)
            Me.LoadData(Of Objects.VersionData.NumberOfLosses)(sourceData, "NumberOfLosses", m_NumberOfLossess, Nothing)
            Me.LoadData(Of Objects.VersionData.NumberOfPoolTablesType)(sourceData, "NumberOfPoolTablesType", m_NumberOfPoolTablesTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.NumberOfStoriesType)(sourceData, "NumberOfStoriesType", m_NumberOfStoriesTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.NumberOfUnits)(sourceData, "NumberOfUnits", m_NumberOfUnitss, Nothing)
            Me.LoadData(Of Objects.VersionData.OccupancyCode)(sourceData, "OccupancyCode", m_OccupancyCodes, Nothing)
            ' OccupancyStatus fills m_OccupancyStatuses, so the field's plural does not simply
            ' append s to the type name.
            Me.LoadData(Of Objects.VersionData.OccupancyStatus)(sourceData, "OccupancyStatus", m_OccupancyStatuses, Nothing)
            Me.LoadData(Of Objects.VersionData.OccupancyType)(sourceData, "OccupancyType", m_OccupancyTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.OccupationType)(sourceData, "OccupationType", m_OccupationTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.OpeningProtectionType)(sourceData, "OpeningProtectionType", m_OpeningProtectionTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.OperationType)(sourceData, "OperationType", m_OperationTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.OperatorAgeType)(sourceData, "OperatorAgeType", m_OperatorAgeTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.OperatorType)(sourceData, "OperatorType", m_OperatorTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.OperatorUseType)(sourceData, "OperatorUseType", m_OperatorUseTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.OrdinaryPayrollType)(sourceData, "OrdinaryPayrollType", m_OrdinaryPayrollTypes, Nothing)
            ' The element type is OtherCoveragesType but the table literal is "OtherCoverages",
            ' again without the suffix.
            Me.LoadData(Of Objects.VersionData.OtherCoveragesType)(sourceData, "OtherCoverages", m_OtherCoveragesTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.OtherInsuranceCarrierType)(sourceData, "OtherInsuranceCarrierType", m_OtherInsuranceCarrierTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.OtherThanCollisionSubType)(sourceData, "OtherThanCollisionSubType", m_OtherThanCollisionSubTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.OtherThanCollisionType)(sourceData, "OtherThanCollisionType", m_OtherThanCollisionTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.OverrideDepositPremiumReasonType)(sourceData, "OverrideDepositPremiumReasonType", m_OverrideDepositPremiumReasonTypes, Nothing)
            ' The element type OwnerInformation has no Type suffix, yet its field is
            ' m_OwnerInformationTypes. Searching by either name alone will not find the other.
            Me.LoadData(Of Objects.VersionData.OwnerInformation)(sourceData, "OwnerInformation", m_OwnerInformationTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.OwnerType)(sourceData, "OwnerType", m_OwnerTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PackageModificationAssignmentType)(sourceData, "PackageModificationAssignmentType", m_PackageModificationAssignmentTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PackageType)(sourceData, "PackageType", m_PackageTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PassengerLiabilityType)(sourceData, "PassengerLiabilityType", m_PassengerLiabilityTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PerformanceType)(sourceData, "PerformanceType", m_PerformanceTypes, Nothing)
            ' PersonalFloaterType is read from the "PersonalFloater" table.
            Me.LoadData(Of Objects.VersionData.PersonalFloaterType)(sourceData, "PersonalFloater", m_PersonalFloaterTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PersonalLiabilityType)(sourceData, "PersonalLiabilityType", m_PersonalLiabilityTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PersonalPropertyRateGradeType)(sourceData, "PersonalPropertyRateGradeType", m_PersonalPropertyRateGradeTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PersonalPropertyRateGroupType)(sourceData, "PersonalPropertyRateGroupType", m_PersonalPropertyRateGroupTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PersonalPropertyType)(sourceData, "PersonalPropertyType", m_PersonalPropertyTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PersonsInHousehold)(sourceData, "PersonsInHousehold", m_PersonsInHouseholds, Nothing)
            Me.LoadData(Of Objects.VersionData.PilotCertificationType)(sourceData, "PilotCertificationType", m_PilotCertificationTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PilotHistoryType)(sourceData, "PilotHistoryType", m_PilotHistoryTypes, Nothing)
            ' The option type is loaded before the plain deductible type. The two calls fill
            ' separate fields, m_PIPMedicalExpenseDeductibleOptions and
            ' m_PIPMedicalExpenseDeductibles.
            Me.LoadData(Of Objects.VersionData.PIPMedicalExpenseDeductibleOption)(sourceData, "PIPMedicalExpenseDeductibleOption", m_PIPMedicalExpenseDeductibleOptions, Nothing)
            Me.LoadData(Of Objects.VersionData.PIPMedicalExpenseDeductible)(sourceData, "PIPMedicalExpenseDeductible", m_PIPMedicalExpenseDeductibles, Nothing)
            Me.LoadData(Of Objects.VersionData.PIPType)(sourceData, "PIPType", m_PIPTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PIPWorkLossPerson)(sourceData, "PIPWorkLossPerson", m_PIPWorkLossPersons, Nothing)
            ' All three names differ here: the element type is PolicyAgencyFlag, the table literal
            ' is "PolicyAgencyFlagsCode", and the field is m_PolicyAgencyFlagsCodes.
            Me.LoadData(Of Objects.VersionData.PolicyAgencyFlag)(sourceData, "PolicyAgencyFlagsCode", m_PolicyAgencyFlagsCodes, Nothing)
            Me.LoadData(Of Objects.VersionData.PolicyAuditStatus)(sourceData, "PolicyAuditStatus", m_PolicyAuditStatuses, Nothing)
            Me.LoadData(Of Objects.VersionData.PolicyExceptionType)(sourceData, "PolicyExceptionType", m_PolicyExceptionTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PolicyModificationType)(sourceData, "PolicyModificationType", m_PolicyModificationTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PolicyTerm)(sourceData, "PolicyTerm", m_PolicyTerms, Nothing)
            Me.LoadData(Of Objects.VersionData.PolicyTermUserType)(sourceData, "PolicyTermUserType", m_PolicyTermUserTypes, Nothing)
            ' The version-link table is loaded ahead of PolicyType. Each call writes only its own
            ' field, as written here.
            Me.LoadData(Of Objects.VersionData.PolicyTypeCoverageCodeVersionLink)(sourceData, "PolicyTypeCoverageCodeVersionLink", m_PolicyTypeCoverageCodeVersionLinks, Nothing)
            Me.LoadData(Of Objects.VersionData.PolicyType)(sourceData, "PolicyType", m_PolicyTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PolicyUnderwritingCode)(sourceData, "PolicyUnderwritingCode", m_PolicyUnderwritingCodes, Nothing)
            ' A second version-link table, this one for underwriting code classifications, is
            ' loaded right after PolicyUnderwritingCode into
            ' m_PolicyUnderwritingCodeClassificationTypeVersionLinks.
            Me.LoadData(Of Objects.VersionData.PolicyUnderwritingCodeClassificationTypeVersionLink)(sourceData, "PolicyUnderwritingCodeClassificationTypeVersionLink", m_PolicyUnderwritingCodeClassificationTypeVersionLinks, Nothing)
            Me.LoadData(Of Objects.VersionData.PowerSupplyType)(sourceData, "PowerSupplyType", m_PowerSupplyTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PowerType)(sourceData, "PowerType", m_PowerTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PredictiveScoreGroupType)(sourceData, "PredictiveScoreGroupType", m_PredictiveScoreGroupTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PreferredPartner)(sourceData, "PreferredPartner", m_PreferredPartners, Nothing)
            Me.LoadData(Of Objects.VersionData.PremisesType)(sourceData, "PremisesType", m_PremisesTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PremiumAdjustmentPeriodType)(sourceData, "PremiumAdjustmentPeriodType", m_PremiumAdjustmentPeriodTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PremiumChargeType)(sourceData, "PremiumChargeType", m_PremiumChargeTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PreviousEmploymentDurationType)(sourceData, "PreviousEmploymentDurationType", m_PreviousEmploymentDurationTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PreviousInsurer)(sourceData, "PreviousInsurer", m_PreviousInsurers, Nothing)
            Me.LoadData(Of Objects.VersionData.PriceNewType)(sourceData, "PriceNewType", m_PriceNewTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PrimaryHeatingType)(sourceData, "PrimaryHeatingType", m_PrimaryHeatingTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PriorCarrierDurationType)(sourceData, "PriorCarrierDurationType", m_PriorCarrierDurationTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PriorCarrierPreviousInsurer)(sourceData, "PriorCarrierPreviousInsurer", m_PriorCarrierPreviousInsurers, Nothing)
            Me.LoadData(Of Objects.VersionData.PriorCarrierRollover)(sourceData, "PriorCarrierRollover", m_PriorCarrierRollovers, Nothing)
            Me.LoadData(Of Objects.VersionData.PriorCarrierType)(sourceData, "PriorCarrierType", m_PriorCarrierTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.ProblemPolicyAccountReason)(sourceData, "ProblemPolicyAccountReason", m_ProblemPolicyAccountReasons, Nothing)
            Me.LoadData(Of Objects.VersionData.ProfessionalLiabilityType)(sourceData, "ProfessionalLiabilityType", m_ProfessionalLiabilityTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.ProfessionalType)(sourceData, "ProfessionalType", m_ProfessionalTypes, Nothing)
            ' The included-limit and limit tables for program type coverage codes fill two
            ' different fields and come before ProgramType itself.
            Me.LoadData(Of Objects.VersionData.ProgramTypeCoverageCodeVersionIncludedLimit)(sourceData, "ProgramTypeCoverageCodeVersionIncludedLimit", m_ProgramTypeCoverageCodeVersionIncludedLimits, Nothing)
            Me.LoadData(Of Objects.VersionData.ProgramTypeCoverageCodeVersionLimit)(sourceData, "ProgramTypeCoverageCodeVersionLimit", m_ProgramTypeCoverageCodeVersionLimits, Nothing)
            Me.LoadData(Of Objects.VersionData.ProgramType)(sourceData, "ProgramType", m_ProgramTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PropertyClassificationType)(sourceData, "PropertyClassificationType", m_PropertyClassificationTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PropertyInspectionConditionProblem)(sourceData, "PropertyInspectionConditionProblem", m_PropertyInspectionConditionProblems, Nothing)
            ' The literal writes ITV in capitals, as does the field
            ' m_PropertyInspectionITVProblems, while the element type is
            ' PropertyInspectionItvProblem. VB identifiers ignore case, but string literals do
            ' not, so the string is passed exactly as written.
            Me.LoadData(Of Objects.VersionData.PropertyInspectionItvProblem)(sourceData, "PropertyInspectionITVProblem", m_PropertyInspectionITVProblems, Nothing)
            Me.LoadData(Of Objects.VersionData.PropertyInspectionVacantSale)(sourceData, "PropertyInspectionVacantSale", m_PropertyInspectionVacantSales, Nothing)
            Me.LoadData(Of Objects.VersionData.PropertyInspectionVendor)(sourceData, "PropertyInspectionVendor", m_PropertyInspectionVendors, Nothing)
            Me.LoadData(Of Objects.VersionData.PropertyInterestType)(sourceData, "PropertyInterestType", m_PropertyInterestTypes, Nothing)
            ' ProtectionClass fills m_ProtectionClasses, another plural that adds es rather than
            ' s.
            Me.LoadData(Of Objects.VersionData.ProtectionClass)(sourceData, "ProtectionClass", m_ProtectionClasses, Nothing)
            Me.LoadData(Of Objects.VersionData.ProtectiveDeviceConnectionType)(sourceData, "ProtectiveDeviceConnectionType", m_ProtectiveDeviceConnectionTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.ProtectiveDeviceConstructionType)(sourceData, "ProtectiveDeviceConstructionType", m_ProtectiveDeviceConstructionTypes, Nothing)
            ' The protective device type classification is loaded before ProtectiveDeviceType;
            ' each goes to its own field.
            Me.LoadData(Of Objects.VersionData.ProtectiveDeviceTypeClassification)(sourceData, "ProtectiveDeviceTypeClassification", m_ProtectiveDeviceTypeClassifications, Nothing)
            Me.LoadData(Of Objects.VersionData.ProtectiveDeviceType)(sourceData, "ProtectiveDeviceType", m_ProtectiveDeviceTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PublicProtectionType)(sourceData, "PublicProtectionType", m_PublicProtectionTypes, Nothing)
            Me.LoadData(Of Objects.VersionData.PurchaseType)(sourceData, "PurchaseType", m_PurchaseTypes, Nothing)
            ' QuestionnaireRiskType is the last table this method loads. Tables not listed above
            ' are left to other load routines.
            Me.LoadData(Of Objects.VersionData.QuestionnaireRiskType)(sourceData, "QuestionnaireRiskType", m_QuestionnaireRiskTypes, Nothing)
        End Sub

#End Region

#End Region

    End Class

End Namespace
