' Fills the SystemData reference collections for tables whose names start with A through C,
' reading each one from a DataSet through the generic LoadData helper. LoadData_A_C runs a fixed
' list of calls from top to bottom with no branches. Each call gives four things: the element type
' as the generic argument, the table name as a string, the SystemData member that receives the
' rows, and Nothing as the last argument. The DataSet passed in is the only input all the calls
' share. Because the method is Protected, only SystemData and classes derived from it can call it.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.StaticDataManager.Objects.SystemData.Administration
Imports Diamond.Common.StaticDataManager.Objects.SystemData.Billing
Imports Diamond.Common.Objects.Enums


Namespace Global.Diamond.Common.StaticDataManager
Partial Public Class SystemData
    Inherits DataObjectBase

    ''' <summary>
    ''' Loads every table in this letter range from sourceData, one LoadData call per table, in the
    ''' order written. No Try block is present, so an exception from any call stops the method:
    ''' collections loaded by earlier calls keep their data, and the tables after the failing call
    ''' are not loaded. To add a table, add one line with its element type, its table name, and its
    ''' target member. The table name string is passed exactly as typed.
    ''' </summary>
    Protected Sub LoadData_A_C(ByVal sourceData As DataSet)

    ' Worked example of the pattern: the element type is ACDAppraiserType, the table name is
    ' "ACDAppraiserType" and the target is ACDAppraiserTypes. Every line in this method passes a
    ' table name string equal to the simple name of its generic type, give or take letter case.
    LoadData(Of ACDAppraiserType)(sourceData, "ACDAppraiserType", ACDAppraiserTypes, Nothing)
    LoadData(Of ACDAssignmentType)(sourceData, "ACDAssignmentType", ACDAssignmentTypes, Nothing)
    LoadData(Of ACDClaimAppraisalStatus)(sourceData, "ACDClaimAppraisalStatus", ACDClaimAppraisalStatuses, Nothing)
    LoadData(Of ACDClaimType)(sourceData, "ACDClaimType", ACDClaimTypes, Nothing)
    LoadData(Of ActLossConditionCode)(sourceData, "ActLossConditionCode", ActLossConditionCodes, Nothing)
    LoadData(Of AddFormsVersion)(sourceData, "AddFormsVersion", AddFormsVersions, Nothing)
    LoadData(Of AdditionalInterestGroupType)(sourceData, "AdditionalInterestGroupType", AdditionalInterestGroupTypes, Nothing)
    LoadData(Of AdditionalInterestListHistoryType)(sourceData, "AdditionalInterestListHistoryType", AdditionalInterestListHistoryTypes, Nothing)
    LoadData(Of Affiliation)(sourceData, "Affiliation", Affiliations, Nothing)
    LoadData(Of AgencyBookTransferType)(sourceData, "AgencyBookTransferType", AgencyBookTransferTypes, Nothing)
    LoadData(Of AgencyCommissionDetailType)(sourceData, "AgencyCommissionDetailType", AgencyCommissionDetailTypes, Nothing)
    LoadData(Of AgencyCommissionType)(sourceData, "AgencyCommissionType", AgencyCommissionTypes, Nothing)
    LoadData(Of AgencyInsideSalesRepresentative)(sourceData, "AgencyInsideSalesRepresentative", AgencyInsideSalesRepresentatives, Nothing)
    LoadData(Of AgencyKeyMarketingAreaType)(sourceData, "AgencyKeyMarketingAreaType", AgencyKeyMarketingAreaTypes, Nothing)
    LoadData(Of AgencyLookup)(sourceData, "AgencyLookup", AgencyLookups, Nothing)
    ' The type path is written out in full because the class has a member named
    ' AgencyManagementSystems. Unqualified, that name would resolve to the member rather than to
    ' the type in Objects.SystemData.
    LoadData(Of Objects.SystemData.AgencyManagementSystems)(sourceData, "AgencyManagementSystems", AgencyManagementSystems, Nothing)
    LoadData(Of AgencyPaymentType)(sourceData, "AgencyPaymentType", AgencyPaymentTypes, Nothing)
    LoadData(Of AgencyProfileType)(sourceData, "AgencyProfileType", AgencyProfileTypes, Nothing)
    LoadData(Of AgencyTerritoryType)(sourceData, "AgencyTerritoryType", AgencyTerritoryTypes, Nothing)
    LoadData(Of AgencyType)(sourceData, "AgencyType", AgencyTypes, Nothing)
    ' AircraftMakes is called with False, and the value it returns is what LoadData receives as
    ' the target. This differs from the plain member references on most other lines. The same
    ' False argument is used for AircraftTypes, BillingPayPlans and BillingPayPlanInstallments.
    LoadData(Of AircraftMake)(sourceData, "AircraftMake", AircraftMakes(False), Nothing)
    LoadData(Of AircraftType)(sourceData, "AircraftType", AircraftTypes(False), Nothing)
    LoadData(Of APlusMatchType)(sourceData, "APlusMatchType", APlusMatchTypes, Nothing)
    LoadData(Of ArticleFlagType)(sourceData, "ArticleFlagType", ArticleFlagTypes, Nothing)
    LoadData(Of ArticlePriorityType)(sourceData, "ArticlePriorityType", ArticlePriorityTypes, Nothing)
    LoadData(Of ArticleType)(sourceData, "ArticleType", ArticleTypes, Nothing)
    ' ASL is a short name used as it stands. It follows the same pattern as the other lines: type
    ' ASL, table "ASL", target ASLs.
    LoadData(Of ASL)(sourceData, "ASL", ASLs, Nothing)
    LoadData(Of AuctionDeliveryType)(sourceData, "AuctionDeliveryType", AuctionDeliveryTypes, Nothing)
    LoadData(Of AuctionPickupLocationType)(sourceData, "AuctionPickupLocationType", AuctionPickupLocationTypes, Nothing)
    LoadData(Of AuctionStatusType)(sourceData, "AuctionStatusType", AuctionStatusTypes, Nothing)
    LoadData(Of AuctionType)(sourceData, "AuctionType", AuctionTypes, Nothing)
    LoadData(Of Authority)(sourceData, "Authority", Authorities, Nothing)
    LoadData(Of AuthorityGroup)(sourceData, "AuthorityGroup", AuthorityGroups, Nothing)
    LoadData(Of AttachmentLevel)(sourceData, "AttachmentLevel", AttachmentLevels, Nothing)
    LoadData(Of AutoCheckActivityCode)(sourceData, "AutoCheckActivityCode", AutoCheckActivityCodes, Nothing)
    LoadData(Of AutoDiscoveryRejectReasonType)(sourceData, "AutoDiscoveryRejectReasonType", AutoDiscoveryRejectReasonTypes, Nothing)
    ' As with AgencyManagementSystems, the target member has the same name as the type
    ' AutomaticRenewalOptions. The Objects.SystemData prefix makes sure the generic argument binds
    ' to the type.
    LoadData(Of Objects.SystemData.AutomaticRenewalOptions)(sourceData, "AutomaticRenewalOptions", AutomaticRenewalOptions, Nothing)
    LoadData(Of AutoSymbolType)(sourceData, "AutoSymbolType", AutoSymbolTypes, Nothing)
    LoadData(Of AverageWeeklyWageCode)(sourceData, "AverageWeeklyWageCode", AverageWeeklyWageCodes, Nothing)

    ' The B group starts here. It uses the same four-argument pattern as the A group, so a failure
    ' in any call above means none of these run.
    LoadData(Of BankAccountType)(sourceData, "BankAccountType", BankAccountTypes, Nothing)
    LoadData(Of BaseFormCategoryType)(sourceData, "BaseFormCategoryType", BaseFormCategoryTypes, Nothing)
    ' The full Objects.SystemData path fixes the type to that namespace. Otherwise the name would
    ' resolve through the imported namespaces and the class's own members.
    LoadData(Of Objects.SystemData.BaseValidationTypeLevel)(sourceData, "BaseValidationTypeLevel", BaseValidationTypeLevels, Nothing)
    LoadData(Of BenefitOffsetCode)(sourceData, "BenefitOffsetCode", BenefitOffsetCodes, Nothing)
    LoadData(Of BenefitPaymentToType)(sourceData, "BenefitPaymentToType", BenefitPaymentToTypes, Nothing)
    ' The Billing namespace is already imported, but the target member is also named
    ' BillingInformationSettings. Spelling out the whole path keeps the generic argument pointing
    ' at the type and not at that member.
    LoadData(Of Objects.SystemData.Billing.BillingInformationSettings)(sourceData, "BillingInformationSettings", BillingInformationSettings, Nothing)
    ' BillingPayPlans takes False here, like AircraftMakes. The collection returned for that
    ' argument is what gets loaded.
    LoadData(Of BillingPayPlan)(sourceData, "BillingPayPlan", BillingPayPlans(False), Nothing)
    LoadData(Of BillingPayPlanAgencyType)(sourceData, "BillingPayPlanAgencyType", BillingPayPlanAgencyTypes, Nothing)
    LoadData(Of BillingPayPlanHideForUserCategory)(sourceData, "BillingPayPlanHideForUserCategory", BillingPayPlanHideForUserCategories, Nothing)
    ' Installments are loaded through BillingPayPlanInstallments(False), matching the False
    ' argument passed to BillingPayPlans two lines above.
    LoadData(Of BillingPayPlanInstallment)(sourceData, "BillingPayPlanInstallment", BillingPayPlanInstallments(False), Nothing)
    LoadData(Of BillingPayPlanUsageType)(sourceData, "BillingPayPlanUsageType", BillingPayPlanUsageTypes, Nothing)
    LoadData(Of BreakoutDetailType)(sourceData, "BreakoutDetailType", BreakoutDetailTypes, Nothing)
    LoadData(Of BreakoutDetailTypeVersion)(sourceData, "BreakoutDetailTypeVersion", BreakoutDetailTypeVersions, Nothing)
    LoadData(Of BreakoutLevel)(sourceData, "BreakoutLevel", BreakoutLevels, Nothing)
    LoadData(Of BreakoutLevelType)(sourceData, "BreakoutLevelType", BreakoutLevelTypes, Nothing)
    LoadData(Of BreakoutType)(sourceData, "BreakoutType", BreakoutTypes, Nothing)
    LoadData(Of BufferType)(sourceData, "BufferType", BufferTypes, Nothing)

    ' The C group starts here and is the longest. Most of its lines load claim-related tables that
    ' share the Claim prefix.
    LoadData(Of CategoryType)(sourceData, "CategoryType", CategoryTypes, Nothing)
    LoadData(Of CertificationCategory)(sourceData, "CertificationCategory", CertificationCategories, Nothing)
    ' The type identifier ends in lowercase "type", while the string uses "Type". VB identifiers
    ' ignore case, so the generic argument still binds to the same type, but the string is passed
    ' to LoadData exactly as written.
    LoadData(Of CheckRulesPremiumRefundtype)(sourceData, "CheckRulesPremiumRefundType", CheckRulesPremiumRefundTypes, Nothing)
    LoadData(Of CheckStatus)(sourceData, "CheckStatus", CheckStatuses, Nothing)
    LoadData(Of CheckType)(sourceData, "CheckType", CheckTypes, Nothing)
    LoadData(Of CheckVoidType)(sourceData, "CheckVoidType", CheckVoidTypes, Nothing)
    LoadData(Of ClaimActivityCode)(sourceData, "ClaimActivityCode", ClaimActivityCodes, Nothing)
    LoadData(Of ClaimAdjusterType)(sourceData, "ClaimAdjusterType", ClaimAdjusterTypes, Nothing)
    LoadData(Of ClaimAggravatorMitigatorType)(sourceData, "ClaimAggravatorMitigatorType", ClaimAggravatorMitigatorTypes, Nothing)
    LoadData(Of ClaimAOBType)(sourceData, "ClaimAOBType", ClaimAOBTypes, Nothing)
    LoadData(Of ClaimantCauseOfInjuryCategoryType)(sourceData, "ClaimantCauseOfInjuryCategoryType", ClaimantCauseOfInjuryCategoryTypes, Nothing)
    LoadData(Of ClaimantCauseOfInjuryType)(sourceData, "ClaimantCauseOfInjuryType", ClaimantCauseOfInjuryTypes, Nothing)
    LoadData(Of ClaimantInjuredBodyPartCategory)(sourceData, "ClaimantInjuredBodyPartCategory", ClaimantInjuredBodyPartCategories, Nothing)
    LoadData(Of ClaimantInjuredBodyPart)(sourceData, "ClaimantInjuredBodyPart", ClaimantInjuredBodyParts, Nothing)
    ' ClaimantNatureOfInjuryCategorys and ClaimantNatureOfInjurys are used as they stand. The
    ' target must be the member's exact name, whatever its plural form.
    LoadData(Of ClaimantNatureOfInjuryCategory)(sourceData, "ClaimantNatureOfInjuryCategory", ClaimantNatureOfInjuryCategorys, Nothing)
    LoadData(Of ClaimantNatureOfInjury)(sourceData, "ClaimantNatureOfInjury", ClaimantNatureOfInjurys, Nothing)
    LoadData(Of ClaimAppraisalDeduct)(sourceData, "ClaimAppraisalDeduct", ClaimAppraisalDeducts, Nothing)
    LoadData(Of ClaimRepairShopRatingType)(sourceData, "ClaimRepairShopRatingType", ClaimRepairShopRatingTypes, Nothing)
    LoadData(Of ClaimAppraisalRental)(sourceData, "ClaimAppraisalRental", ClaimAppraisalRentals, Nothing)
    LoadData(Of ClaimBenefitTypeCode)(sourceData, "ClaimBenefitTypeCode", ClaimBenefitTypeCodes, Nothing)
    LoadData(Of ClaimBusinessType)(sourceData, "ClaimBusinessType", ClaimBusinessTypes, Nothing)
    LoadData(Of ClaimCatastropheType)(sourceData, "ClaimCatastropheType", ClaimCatastropheTypes, Nothing)
    LoadData(Of ClaimCatastropheTypeClaimLossTypeLink)(sourceData, "ClaimCatastropheTypeClaimLossTypeLink", ClaimCatastropheTypeClaimLossTypeLinks, Nothing)
    LoadData(Of ClaimCheckType)(sourceData, "ClaimCheckType", ClaimCheckTypes, Nothing)
    LoadData(Of ClaimCloseReason)(sourceData, "ClaimCloseReason", ClaimCloseReasons, Nothing)
    LoadData(Of ClaimClueDisp)(sourceData, "ClaimClueDisp", ClaimClueDisps, Nothing)
    LoadData(Of ClaimClueFault)(sourceData, "ClaimClueFault", ClaimClueFaults, Nothing)
    LoadData(Of ClaimClueOperator)(sourceData, "ClaimClueOperator", ClaimClueOperators, Nothing)
    LoadData(Of ClaimCollectionWithType)(sourceData, "ClaimCollectionWithType", ClaimCollectionWithTypes, Nothing)
    ' ClaimControlStatuss is the target member's name as declared. The table name string is still
    ' the singular "ClaimControlStatus".
    LoadData(Of ClaimControlStatus)(sourceData, "ClaimControlStatus", ClaimControlStatuss, Nothing)
    LoadData(Of ClaimCourtType)(sourceData, "ClaimCourtType", ClaimCourtTypes, Nothing)
    LoadData(Of ClaimDigitalPaymentPayeeSubType)(sourceData, "ClaimDigitalPaymentPayeeSubType", ClaimDigitalPaymentPayeeSubTypes, Nothing)
    LoadData(Of ClaimDigitalPaymentStatus)(sourceData, "ClaimDigitalPaymentStatus", ClaimDigitalPaymentStatuses, Nothing)
    LoadData(Of ClaimDigitalPaymentType)(sourceData, "ClaimDigitalPaymentType", ClaimDigitalPaymentTypes, Nothing)
    LoadData(Of ClaimDOIType)(sourceData, "ClaimDOIType", ClaimDOITypes, Nothing)
    LoadData(Of ClaimFeatureCloseAction)(sourceData, "ClaimFeatureCloseAction", ClaimFeatureCloseActions, Nothing)
    LoadData(Of ClaimFeatureCloseReason)(sourceData, "ClaimFeatureCloseReason", ClaimFeatureCloseReasons, Nothing)
    LoadData(Of ClaimFinancialCategory)(sourceData, "ClaimFinancialCategory", ClaimFinancialCategories, Nothing)
    LoadData(Of ClaimFinancialLevel)(sourceData, "ClaimFinancialLevel", ClaimFinancialLevels, Nothing)
    LoadData(Of ClaimFinancialsType)(sourceData, "ClaimFinancialsType", ClaimFinancialsTypes, Nothing)
    LoadData(Of ClaimFirmType)(sourceData, "ClaimFirmType", ClaimFirmTypes, Nothing)
    LoadData(Of ClaimFirstPartySubroFileStatus)(sourceData, "ClaimFirstPartySubroFileStatus", ClaimFirstPartySubroFileStatuses, Nothing)
    LoadData(Of ClaimFormGroup)(sourceData, "ClaimFormGroup", ClaimFormGroups, Nothing)
    LoadData(Of ClaimFormLevel)(sourceData, "ClaimFormLevel", ClaimFormLevels, Nothing)
    LoadData(Of ClaimFormType)(sourceData, "ClaimFormType", ClaimFormTypes, Nothing)
    LoadData(Of ClaimImpactSeverityType)(sourceData, "ClaimImpactSeverityType", ClaimImpactSeverityTypes, Nothing)
    LoadData(Of ClaimLiabilityDecisionType)(sourceData, "ClaimLiabilityDecisionType", ClaimLiabilityDecisionTypes, Nothing)
    LoadData(Of ClaimLitigationClosureType)(sourceData, "ClaimLitigationClosureType", ClaimLitigationClosureTypes, Nothing)
    LoadData(Of ClaimLitigationCode)(sourceData, "ClaimLitigationCode", ClaimLitigationCodes, Nothing)
    LoadData(Of ClaimLitigationCounty)(sourceData, "ClaimLitigationCounty", ClaimLitigationCounties, Nothing)
    LoadData(Of ClaimLitigationCourtType)(sourceData, "ClaimLitigationCourtType", ClaimLitigationCourtTypes, Nothing)
    LoadData(Of ClaimLitigationStatus)(sourceData, "ClaimLitigationStatus", ClaimLitigationStatuses, Nothing)
    LoadData(Of ClaimLocationOfLossType)(sourceData, "ClaimLocationOfLossType", ClaimLocationOfLossTypes, Nothing)
    LoadData(Of ClaimLossTypeQuestion)(sourceData, "ClaimLossTypeQuestion", ClaimLossTypeQuestions, Nothing)
    LoadData(Of ClaimNegligenceType)(sourceData, "ClaimNegligenceType", ClaimNegligenceTypes, Nothing)
    LoadData(Of ClaimNotifyUwLevel)(sourceData, "ClaimNotifyUwLevel", ClaimNotifyUwLevels, Nothing)
    LoadData(Of ClaimNumberFieldType)(sourceData, "ClaimNumberFieldType", ClaimNumberFieldTypes, Nothing)
    LoadData(Of ClaimOffice)(sourceData, "ClaimOffice", ClaimOffices, Nothing)
    LoadData(Of ClaimPayCycle)(sourceData, "ClaimPayCycle", ClaimPayCycles, Nothing)
    LoadData(Of ClaimPayeeChangeReason)(sourceData, "ClaimPayeeChangeReason", ClaimPayeeChangeReasons, Nothing)
    LoadData(Of ClaimPayeeLevyType)(sourceData, "ClaimPayeeLevyType", ClaimPayeeLevyTypes, Nothing)
    LoadData(Of ClaimPayeeMultiplePartyPayeeRole)(sourceData, "ClaimPayeeMultiplePartyPayeeRole", ClaimPayeeMultiplePartyPayeeRoles, Nothing)
    LoadData(Of ClaimPayeePhrase)(sourceData, "ClaimPayeePhrase", ClaimPayeePhrases, Nothing)
    LoadData(Of ClaimPayeeQueryType)(sourceData, "ClaimPayeeQueryType", ClaimPayeeQueryTypes, Nothing)
    LoadData(Of ClaimPayeeStatus)(sourceData, "ClaimPayeeStatus", ClaimPayeeStatuss, Nothing)
    LoadData(Of ClaimPayeeSubtype)(sourceData, "ClaimPayeeSubtype", ClaimPayeeSubtypes, Nothing)
    LoadData(Of ClaimPayeeType)(sourceData, "ClaimPayeeType", ClaimPayeeTypes, Nothing)
    LoadData(Of ClaimPaymentFormType)(sourceData, "ClaimPaymentFormType", ClaimPaymentFormTypes, Nothing)
    LoadData(Of ClaimPayType)(sourceData, "ClaimPayType", ClaimPayTypes, Nothing)
    ' ClaimAssignmentLevel sits among the ClaimPay entries rather than in alphabetical position.
    ' Only the order of execution depends on where a line is placed, and no call in this method
    ' reads the result of another.
    LoadData(Of ClaimAssignmentLevel)(sourceData, "ClaimAssignmentLevel", ClaimAssignmentLevels, Nothing)
    LoadData(Of ClaimPersonnelType)(sourceData, "ClaimPersonnelType", ClaimPersonnelTypes, Nothing)
    LoadData(Of ClaimPolicyLimitCode)(sourceData, "ClaimPolicyLimitCode", ClaimPolicyLimitCodes, Nothing)
    LoadData(Of ClaimRecoveryType)(sourceData, "ClaimRecoveryType", ClaimRecoveryTypes, Nothing)
    LoadData(Of ClaimReverseStopPaymentReason)(sourceData, "ClaimReverseStopPaymentReason", ClaimReverseStopPaymentReasons, Nothing)
    LoadData(Of ClaimsDashboardColumnType)(sourceData, "ClaimsDashboardColumnType", ClaimsDashboardColumnTypes, Nothing)
    LoadData(Of ClaimScheduledPaymentCycleStatus)(sourceData, "ClaimScheduledPaymentCycleStatus", ClaimScheduledPaymentCycleStatuses, Nothing)
    LoadData(Of ClaimSubroPotentialType)(sourceData, "ClaimSubroPotentialType", ClaimSubroPotentialTypes, Nothing)
    LoadData(Of ClaimStopPaymentReason)(sourceData, "ClaimStopPaymentReason", ClaimStopPaymentReasons, Nothing)
    LoadData(Of ClaimStopPaymentStatus)(sourceData, "ClaimStopPaymentStatus", ClaimStopPaymentStatuses, Nothing)
    LoadData(Of ClaimSubroFileType)(sourceData, "ClaimSubroFileType", ClaimSubroFileTypes, Nothing)
    LoadData(Of ClaimSubrogationType)(sourceData, "ClaimSubrogationType", ClaimSubrogationTypes, Nothing)
    LoadData(Of ClaimTransactionBenefitTypeCode)(sourceData, "ClaimTransactionBenefitTypeCode", ClaimTransactionBenefitTypeCodes, Nothing)
    LoadData(Of ClaimTransactionPayeePayToTheOrderOfItem)(sourceData, "ClaimTransactionPayeePayToTheOrderOfItem", ClaimTransactionPayeePayToTheOrderOfItems, Nothing)
    LoadData(Of ClaimTransactionPaymentCorrectionReason)(sourceData, "ClaimTransactionPaymentCorrectionReason", ClaimTransactionPaymentCorrectionReasons, Nothing)
    LoadData(Of ClaimTransactionStatus)(sourceData, "ClaimTransactionStatus", ClaimTransactionStatuss, Nothing)
    LoadData(Of ClaimTransactionType)(sourceData, "ClaimTransactionType", ClaimTransactionTypes, Nothing)
    LoadData(Of ClaimTransactionVoidReason)(sourceData, "ClaimTransactionVoidReason", ClaimTransactionVoidReasons, Nothing)
    LoadData(Of ClaimType)(sourceData, "ClaimType", ClaimTypes, Nothing)
    LoadData(Of ClaimVehicleImpactPointType)(sourceData, "ClaimVehicleImpactPointType", ClaimVehicleImpactPointTypes, Nothing)
    LoadData(Of ClassificationTypeCategory)(sourceData, "ClassificationTypeCategory", ClassificationTypeCategories, Nothing)
    LoadData(Of CLMRatingBase)(sourceData, "CLMRatingBase", CLMRatingBases, Nothing)
    LoadData(Of CLMSubsection)(sourceData, "CLMSubsection", CLMSubsections, Nothing)
    LoadData(Of ClueAutoValidation)(sourceData, "ClueAutoValidation", ClueAutoValidations, Nothing)
    LoadData(Of CommunityMappingType)(sourceData, "CommunityMappingType", CommunityMappingTypes, Nothing)
    ' Company is both the target member and the type name, so the type carries the
    ' Objects.SystemData prefix. The target is the singular Company, not a plural like the others.
    LoadData(Of Objects.SystemData.Company)(sourceData, "Company", Company, Nothing)
    ' CompanyLOB is qualified with Objects.SystemData, which pins the generic argument to the type
    ' in that namespace.
    LoadData(Of Objects.SystemData.CompanyLOB)(sourceData, "CompanyLOB", CompanyLOBs, Nothing)
    ' The target is written CompanyStatelobs. Because VB ignores case in identifiers, it binds to
    ' the member however that member's name is cased.
    LoadData(Of Objects.SystemData.CompanyStateLOB)(sourceData, "CompanyStateLOB", CompanyStatelobs, Nothing)
    LoadData(Of CompanyState)(sourceData, "CompanyState", CompanyStates, Nothing)
    LoadData(Of ComparativeRaterType)(sourceData, "ComparativeRaterType", ComparativeRaterTypes, Nothing)
    LoadData(Of ConnectionType)(sourceData, "ConnectionType", ConnectionTypes, Nothing)
    LoadData(Of County)(sourceData, "County", Counties, Nothing)
    ' Countries is called with Nothing instead of False, and LoadData receives whatever that call
    ' returns as the target.
    LoadData(Of Country)(sourceData, "Country", Countries(Nothing), Nothing)
    LoadData(Of CoverageCodeControlTypeLink)(sourceData, "CoverageCodeControlTypeLink", CoverageCodeControlTypeLinks, Nothing)
    LoadData(Of CoverageExposure)(sourceData, "CoverageExposure", CoverageExposures, Nothing)
    LoadData(Of CreditCardType)(sourceData, "CreditCardType", CreditCardTypes, Nothing)
    ' CustomerValidationTypeLevel is qualified the same way as BaseValidationTypeLevel. This is
    ' the last load in the method, so it runs only if every call above has completed without
    ' throwing.
    LoadData(Of Objects.SystemData.CustomerValidationTypeLevel)(sourceData, "CustomerValidationTypeLevel", CustomerValidationTypeLevels, Nothing)

    End Sub
End Class
End Namespace
