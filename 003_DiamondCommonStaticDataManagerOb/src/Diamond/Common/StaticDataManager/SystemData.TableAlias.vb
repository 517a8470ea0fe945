Imports Diamond.Common.StaticDataManager.Objects
#Region "Imports"


Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.CacheManager

#End Region

Namespace Global.Diamond.Common.StaticDataManager

    Partial Public Class SystemData
        Inherits DataObjectBase

#Region "Table Alias Constants"

        ''' <summary>
        ''' Aliases that name each lookup table. The string value identifies the table, not the
        ''' constant's name. These are Const, so each value is copied into every assembly that
        ''' references it when that assembly compiles. A changed value only reaches a caller once
        ''' the caller is rebuilt. Order within the class has no effect, and the blank lines only
        ''' group entries roughly by first letter.
        ''' </summary>
        Public Class TableAlias
            ''' <summary>
            ''' Each member is a Const, so it is implicitly Shared and is read as
            ''' SystemData.TableAlias.AccountingSuspendedCashStatus without an instance of either
            ''' class. Passing the constant instead of a literal string means a misspelled name
            ''' fails to compile, while a misspelled literal compiles and only goes wrong when the
            ''' lookup runs. Because these are constant expressions, they can also serve as Select
            ''' Case labels and attribute arguments.
            ''' </summary>
            Public Const AccountingSuspendedCashStatus As String = "AccountingSuspendedCashStatus"
            ''' <summary>
            ''' The four ACD aliases share their names with the ACD lookup methods further down.
            ''' Those methods filter typed lists such as ACDAppraiserTypes directly and never read
            ''' these strings, so editing a value here leaves those lookups unchanged.
            ''' </summary>
            Public Const ACDAppraiserType As String = "ACDAppraiserType"
            Public Const ACDAssignmentType As String = "ACDAssignmentType"
            Public Const ACDClaimAppraisalStatus As String = "ACDClaimAppraisalStatus"
            Public Const ACDClaimType As String = "ACDClaimType"
            ''' <summary>
            ''' GetActLossConditionCodeById below reads the ActLossConditionCodes list rather than
            ''' this alias, so the constant and that method do not depend on each other.
            ''' </summary>
            Public Const ActLossConditionCode As String = "ActLossConditionCode"
            ''' <summary>
            ''' Visual Basic names are case-insensitive, so a new constant spelled Asl, or any other
            ''' casing of ASL, would clash with this one and stop the class compiling. The same
            ''' holds for every name here: a new alias needs a name that differs from all the others
            ''' in more than letter case.
            ''' </summary>
            Public Const ASL As String = "ASL"
            ''' <summary>
            ''' The three AddFormsVersion methods at the end of the class read the AddFormsVersions
            ''' list, not this alias, so the string and those methods can change independently.
            ''' </summary>
            Public Const AddFormsVersion As String = "AddFormsVersion"
            Public Const AdditionalInterestGroupType As String = "AdditionalInterestGroupType"
            Public Const AdditionalInterestListHistoryType As String = "AdditionalInterestListHistoryType"
            Public Const Affiliation As String = "Affiliation"
            Public Const AgencyActivityAdjustment As String = "AgencyActivityAdjustment"
            Public Const AgencyBillAdjustmentReasonType As String = "AgencyBillAdjustmentReasonType"
            Public Const AgencyBillAdjustmentType As String = "AgencyBillAdjustmentType"
            Public Const AgencyBookTransferType As String = "AgencyBookTransferType"
            Public Const AgencyCommissionType As String = "AgencyCommissionType"
            Public Const AgencyCommissionDetailType As String = "AgencyCommissionDetailType"
            Public Const AgencyInsideSalesRepresentative As String = "AgencyInsideSalesRepresentative"
            Public Const AgencyKeyMarketingAreaType As String = "AgencyKeyMarketingAreaType"
            Public Const AgencyLookup As String = "AgencyLookup"
            Public Const AgencyManagementSystems As String = "AgencyManagementSystems"
            Public Const AgencyPaymentType As String = "AgencyPaymentType"
            Public Const AgencyProfileType As String = "AgencyProfileType"
            Public Const AgencyTerritoryType As String = "AgencyTerritoryType"
            Public Const AgencyType As String = "AgencyType"
            Public Const AircraftMake As String = "AircraftMake"
            Public Const AircraftType As String = "AircraftType"
            Public Const AnnualAggregateCoverages As String = "AnnualAggregateCoverages"
            Public Const APlusMatchType As String = "APlusMatchType"
            Public Const ArticleFlagType As String = "ArticleFlagType"
            Public Const ArticlePriorityType As String = "ArticlePriorityType"
            Public Const ArticleType As String = "ArticleType"
            ''' <summary>
            ''' AssemblyVersions, ShellVersion, RatingVersion, UnderwritingVersion, FormVersion and
            ''' Version are separate constants with separate values. None of them resolves to
            ''' another, so a caller must pick the one whose exact string it needs.
            ''' </summary>
            Public Const AssemblyVersions As String = "AssemblyVersions"
            Public Const AttachmentLevel As String = "AttachmentLevel"
            Public Const AuctionDeliveryType As String = "AuctionDeliveryType"
            Public Const AuctionPickupLocationType As String = "AuctionPickupLocationType"
            Public Const AuctionStatusType As String = "AuctionStatusType"
            Public Const AuctionType As String = "AuctionType"
            Public Const Authority As String = "Authority"
            Public Const AuthorityGroup As String = "AuthorityGroup"
            Public Const AutoCheckActivityCode As String = "AutoCheckActivityCode"
            Public Const AutoDiscoveryRejectReasonType As String = "AutoDiscoveryRejectReasonType"
            Public Const AutomaticRenewalOptions As String = "AutomaticRenewalOptions"
            Public Const AutoSymbolType As String = "AutoSymbolType"
            Public Const AverageWeeklyWageCode As String = "AverageWeeklyWageCode"

            Public Const BankAccountType As String = "BankAccountType"
            Public Const BaseFormCategoryType As String = "BaseFormCategoryType"
            Public Const BaseValidationTypeLevel As String = "BaseValidationTypeLevel"
            Public Const BenefitOffsetCode As String = "BenefitOffsetCode"
            Public Const BenefitPaymentToType As String = "BenefitPaymentToType"
            Public Const BreakoutDetailType As String = "BreakoutDetailType"
            Public Const BreakoutDetailTypeVersion As String = "BreakoutDetailTypeVersion"
            Public Const BreakoutLevel As String = "BreakoutLevel"
            Public Const BreakoutLevelType As String = "BreakoutLevelType"
            Public Const BreakoutType As String = "BreakoutType"

            ''' <summary>
            ''' The Check entries sit in the same block as the Billing entries rather than after the
            ''' blank line that opens the C names. Moving them changes nothing at runtime, but a
            ''' moved line must stay inside TableAlias, because callers reach every alias through
            ''' that class name.
            ''' </summary>
            Public Const CheckRulesPremiumRefundType As String = "CheckRulesPremiumRefundType"
            Public Const CheckStatus As String = "CheckStatus"
            Public Const CheckType As String = "CheckType"
            Public Const CheckVoidType As String = "CheckVoidType"
            Public Const BillingAdjustment As String = "BillingAdjustment"
            Public Const BillingCashDetailType As String = "BillingCashDetailType"
            Public Const BillingCashType As String = "BillingCashType"
            Public Const BillingChargesCreditsType As String = "BillingChargesCreditsType"
            Public Const BillingInformationSettings As String = "BillingInformationSettings"
            Public Const BillingInstallmentDetailType As String = "BillingInstallmentDetailType"
            Public Const BillingInstallmentType As String = "BillingInstallmentType"
            Public Const BillingLocation As String = "BillingLocation"
            Public Const BillingNoticeType As String = "BillingNoticeType"
            Public Const BillingPayee As String = "BillingPayee"
            Public Const BillingPayPlan As String = "BillingPayPlan"
            Public Const BillingPayPlanAgencyLink As String = "BillingPayPlanAgencyLink"
            Public Const BillingPayPlanAgencyType As String = "BillingPayPlanAgencyType"
            Public Const BillingPayPlanHideForUserCategory As String = "BillingPayPlanHideForUserCategory"
            Public Const BillingPayPlanInstallment As String = "BillingPayPlanInstallment"
            Public Const BillingPayPlanType As String = "BillingPayPlanType"
            Public Const BillingPayPlanUsageType As String = "BillingPayPlanUsageType"
            Public Const BillingReason As String = "BillingReason"
            ''' <summary>
            ''' BillingCashInSourceCategory and the two BillingReceiptCashInSource entries after it
            ''' hold three different strings. A caller that wants the receipt source alias has to
            ''' use BillingReceiptCashInSource, since this value names a different table.
            ''' </summary>
            Public Const BillingCashInSourceCategory As String = "BillingCashInSourceCategory"
            Public Const BillingReceiptCashInSource As String = "BillingReceiptCashInSource"
            Public Const BillingReceiptCashInSourceUserType As String = "BillingReceiptCashInSourceUserType"
            Public Const BillingRefundOption As String = "BillingRefundOption"
            Public Const BillingStateFilingType As String = "BillingStateFilingType"
            Public Const BillingTransactionType As String = "BillingTransactionType"
            Public Const BufferType As String = "BufferType"

            Public Const CategoryType As String = "CategoryType"
            Public Const CertificationCategory As String = "CertificationCategory"
            Public Const ClaimActivityCode As String = "ClaimActivityCode"
            Public Const ClaimAdjusterType As String = "ClaimAdjusterType"
            Public Const ClaimAggravatorMitigatorType As String = "ClaimAggravatorMitigatorType"
            Public Const ClaimAOBType As String = "ClaimAOBType"
            Public Const ClaimAppraisalDeduct As String = "ClaimAppraisalDeduct"
            Public Const ClaimRepairShopRatingType As String = "ClaimRepairShopRatingType"
            Public Const ClaimAppraisalRental As String = "ClaimAppraisalRental"
            Public Const ClaimBenefitTypeCode As String = "ClaimBenefitTypeCode"
            Public Const ClaimBusinessType As String = "ClaimBusinessType"
            Public Const ClaimCatastropheType As String = "ClaimCatastropheType"
            ''' <summary>
            ''' Link-suffixed entries such as this one, CoverageCodeControlTypeLink and
            ''' RiskGradeLookupNAICSTypeLink are aliases in their own right. Nothing in this class
            ''' builds them by joining two other values, so each one is written out in full and must
            ''' be edited as a whole.
            ''' </summary>
            Public Const ClaimCatastropheTypeClaimLossTypeLink As String = "ClaimCatastropheTypeClaimLossTypeLink"
            Public Const ClaimCheckType As String = "ClaimCheckType"
            Public Const ClaimCloseReason As String = "ClaimCloseReason"
            Public Const ClaimClueDisp As String = "ClaimClueDisp"
            Public Const ClaimClueFault As String = "ClaimClueFault"
            Public Const ClaimClueOperator As String = "ClaimClueOperator"
            Public Const ClaimCollectionWithType As String = "ClaimCollectionWithType"
            Public Const ClaimControlStatus As String = "ClaimControlStatus"
            Public Const ClaimCourtType As String = "ClaimCourtType"
            Public Const ClaimDOIType As String = "ClaimDOIType"
            Public Const ClaimDigitalPaymentPayeeSubType As String = "ClaimDigitalPaymentPayeeSubType"
            Public Const ClaimDigitalPaymentStatus As String = "ClaimDigitalPaymentStatus"
            Public Const ClaimDigitalPaymentType As String = "ClaimDigitalPaymentType"
            Public Const ClaimFeatureCloseAction As String = "ClaimFeatureCloseAction"
            Public Const ClaimFeatureCloseReason As String = "ClaimFeatureCloseReason"
            Public Const ClaimFinancialCategory As String = "ClaimFinancialCategory"
            Public Const ClaimFinancialLevel As String = "ClaimFinancialLevel"
            Public Const ClaimFinancialsType As String = "ClaimFinancialsType"
            Public Const ClaimFirmType As String = "ClaimFirmType"
            Public Const ClaimFirstPartySubroFileStatus As String = "ClaimFirstPartySubroFileStatus"
            Public Const ClaimFormGroup As String = "ClaimFormGroup"
            Public Const ClaimFormLevel As String = "ClaimFormLevel"
            Public Const ClaimFormType As String = "ClaimFormType"
            Public Const ClaimImpactSeverityType As String = "ClaimImpactSeverityType"
            Public Const ClaimLiabilityDecisionType As String = "ClaimLiabilityDecisionType"
            Public Const ClaimLitigationCode As String = "ClaimLitigationCode"
            Public Const ClaimLitigationCounty As String = "ClaimLitigationCounty"
            Public Const ClaimLitigationCourtType As String = "ClaimLitigationCourtType"
            Public Const ClaimLitigationStatus As String = "ClaimLitigationStatus"
            Public Const ClaimLitigationClosureType As String = "ClaimLitigationClosureType"
            Public Const ClaimLocationOfLossType As String = "ClaimLocationOfLossType"
            Public Const ClaimLossTypeQuestion As String = "ClaimLossTypeQuestion"
            Public Const ClaimNegligenceType As String = "ClaimNegligenceType"
            Public Const ClaimNotifyUwLevel As String = "ClaimNotifyUwLevel"
            Public Const ClaimNumberFieldType As String = "ClaimNumberFieldType"
            Public Const ClaimOffice As String = "ClaimOffice"
            Public Const ClaimPayCycle As String = "ClaimPayCycle"
            Public Const ClaimPayType As String = "ClaimPayType"
            Public Const ClaimPayeeChangeReason As String = "ClaimPayeeChangeReason"
            Public Const ClaimPayeeLevyType As String = "ClaimPayeeLevyType"
            Public Const ClaimPayeeMultiplePartyPayeeRole As String = "ClaimPayeeMultiplePartyPayeeRole"
            Public Const ClaimPayeePhrase As String = "ClaimPayeePhrase"
            Public Const ClaimPayeeQueryType As String = "ClaimPayeeQueryType"
            Public Const ClaimPayeeStatus As String = "ClaimPayeeStatus"
            Public Const ClaimPayeeSubtype As String = "ClaimPayeeSubtype"
            Public Const ClaimPayeeType As String = "ClaimPayeeType"
            Public Const ClaimPaymentFormType As String = "ClaimPaymentFormType"
            Public Const ClaimAssignmentLevel As String = "ClaimAssignmentLevel"
            Public Const ClaimPersonnelType As String = "ClaimPersonnelType"
            Public Const ClaimPolicyLimitCode As String = "ClaimPolicyLimitCode"
            Public Const ClaimRecoveryType As String = "ClaimRecoveryType"
            Public Const ClaimReverseStopPaymentReason As String = "ClaimReverseStopPaymentReason"
            Public Const ClaimScheduledPaymentCycleStatus As String = "ClaimScheduledPaymentCycleStatus"
            Public Const ClaimSubroPotentialType As String = "ClaimSubroPotentialType"
            Public Const ClaimStopPaymentReason As String = "ClaimStopPaymentReason"
            Public Const ClaimStopPaymentStatus As String = "ClaimStopPaymentStatus"
            Public Const ClaimSubroFileType As String = "ClaimSubroFileType"
            Public Const ClaimSubrogationType As String = "ClaimSubrogationType"
            Public Const ClaimTransactionBenefitTypeCode As String = "ClaimTransactionBenefitTypeCode"
            Public Const ClaimTransactionPayeePayToTheOrderOfItem As String = "ClaimTransactionPayeePayToTheOrderOfItem"
            Public Const ClaimTransactionPaymentCorrectionReason As String = "ClaimTransactionPaymentCorrectionReason"
            Public Const ClaimTransactionStatus As String = "ClaimTransactionStatus"
            Public Const ClaimTransactionType As String = "ClaimTransactionType"
            Public Const ClaimTransactionVoidReason As String = "ClaimTransactionVoidReason"
            Public Const ClaimType As String = "ClaimType"
            Public Const ClaimVehicleImpactPointType As String = "ClaimVehicleImpactPointType"
            Public Const ClaimantCauseOfInjuryCategoryType As String = "ClaimantCauseOfInjuryCategoryType"
            Public Const ClaimantCauseOfInjuryType As String = "ClaimantCauseOfInjuryType"
            Public Const ClaimantInjuredBodyPart As String = "ClaimantInjuredBodyPart"
            Public Const ClaimantInjuredBodyPartCategory As String = "ClaimantInjuredBodyPartCategory"
            Public Const ClaimantNatureOfInjury As String = "ClaimantNatureOfInjury"
            Public Const ClaimantNatureOfInjuryCategory As String = "ClaimantNatureOfInjuryCategory"
            ''' <summary>
            ''' This value has a plural Claims, unlike the Claim-prefixed entries around it. A
            ''' caller typing the literal with the singular form would pass a different string,
            ''' which the constant avoids.
            ''' </summary>
            Public Const ClaimsDashboardColumnType As String = "ClaimsDashboardColumnType"
            Public Const ClassificationTypeCategory As String = "ClassificationTypeCategory"
            Public Const CLMRatingBase As String = "CLMRatingBase"
            Public Const CLMSubsection As String = "CLMSubsection"
            Public Const ClueAutoValidation As String = "ClueAutoValidation"
            Public Const CommunityMappingType As String = "CommunityMappingType"
            Public Const Company As String = "Company"
            Public Const CompanyLOB As String = "CompanyLOB"
            Public Const CompanyLockbox As String = "CompanyLockbox"
            Public Const CompanyState As String = "CompanyState"
            Public Const CompanyStateLOB As String = "CompanyStateLOB"
            Public Const ComparativeRaterType As String = "ComparativeRaterType"
            Public Const ConnectionType As String = "ConnectionType"
            ''' <summary>
            ''' Country and County differ by one letter in both name and value. The compiler rejects
            ''' only names that do not exist, so TableAlias.County written where Country was meant
            ''' still compiles and silently selects the other alias.
            ''' </summary>
            Public Const Country As String = "Country"
            Public Const County As String = "County"
            Public Const CoverageCategoryRoleType As String = "CoverageCategoryRoleType"
            Public Const CoverageCodeControlTypeLink As String = "CoverageCodeControlTypeLink"
            Public Const CoverageCodeDisplayType As String = "CoverageCodeDisplayType"
            Public Const CoverageExposure As String = "CoverageExposure"
            Public Const CreditCardType As String = "CreditCardType"
            Public Const CustomerValidationTypeLevel As String = "CustomerValidationTypeLevel"

            Public Const DepartmentCode As String = "DepartmentCode"
            Public Const DigitalPaymentTransactionStatus As String = "DigitalPaymentTransactionStatus"
            Public Const DocuSignCustomTabType As String = "DocuSignCustomTabType"
            Public Const DOIStatus As String = "DOIStatus"
            Public Const DurationUninhabitableType As String = "DurationUninhabitableType"

            Public Const EdocsType As String = "EdocsType"
            Public Const EFTGroup As String = "EFTGroup"
            Public Const EFTGroupCompanyLink As String = "EFTGroupCompanyLink"
            Public Const EFTGroupType As String = "EFTGroupType"
            Public Const ElimAreaType As String = "ElimAreaType"
            Public Const EliosActionCode As String = "EliosActionCode"
            Public Const EmailType As String = "EmailType"
            Public Const EmploymentStatusType As String = "EmploymentStatusType"
            Public Const EngineType As String = "EngineType"
            Public Const EntityType As String = "EntityType"
            Public Const ESignMethod As String = "ESignMethod"
            Public Const ESignStatusType As String = "ESignStatusType"
            Public Const ExtendedDatabaseProperties As String = "ExtendedDatabaseProperties"
            Public Const ExtendedProperties As String = "ExtendedProperties"

            Public Const FarmBarnBuildingCategory As String = "FarmBarnBuildingCategory"
            Public Const FieldAlias As String = "FieldAlias"
            Public Const FireControlDistrictType As String = "FireControlDistrictType"
            Public Const FloodAdditionalInfoType As String = "FloodAdditionalInfoType"
            Public Const FloodCauseOfLossFactorType As String = "FloodCauseOfLossFactorType"
            Public Const FloodCauseOfLossType As String = "FloodCauseOfLossType"
            Public Const FloodCharacteristicType As String = "FloodCharacteristicType"
            Public Const FoehnWindsType As String = "FoehnWindsType"
            ''' <summary>
            ''' Inside TableAlias, unqualified names such as Form, State, Report, Company and
            ''' Version refer to these String constants. Any code added to this class that needs a
            ''' type with one of those names therefore has to qualify it.
            ''' </summary>
            Public Const Form As String = "Form"
            Public Const FormAdditionalInformation As String = "FormAdditionalInformation"
            Public Const FormAdditionalInformationOptionType As String = "FormAdditionalInformationOptionType"
            ''' <summary>
            ''' FormVersion is a separate alias from AddFormsVersion. The AddFormsVersion methods
            ''' below filter their own typed list and have no link to this value.
            ''' </summary>
            Public Const FormVersion As String = "FormVersion"
            Public Const FormVersionRulesLink As String = "FormVersionRulesLink"
            Public Const FormCategoryType As String = "FormCategoryType"
            Public Const FuelIslandType As String = "FuelIslandType"

            Public Const GearType As String = "GearType"
            Public Const GenerateLegalNoticeOnNSFType As String = "GenerateLegalNoticeOnNSFType"

            Public Const HazardDescriptionType As String = "HazardDescriptionType"
            Public Const HigherDensityType As String = "HigherDensityType"

            Public Const IAACancelReasonType As String = "IAACancelReasonType"
            Public Const IAACancelVehicleDispositionType As String = "IAACancelVehicleDispositionType"
            Public Const IAAInspectionServiceType As String = "IAAInspectionServiceType"
            Public Const IAAVehicleType As String = "IAAVehicleType"
            Public Const ICCClaimType As String = "ICCClaimType"
            Public Const ICCClosedWithoutPayReasonType As String = "ICCClosedWithoutPayReasonType"
            Public Const ICCFinalPaymentIndicatorType As String = "ICCFinalPaymentIndicatorType"
            Public Const ICCMitigationType As String = "ICCMitigationType"
            Public Const ImmediateFormType As String = "ImmediateFormType"
            Public Const ImpairmentBasisCode As String = "ImpairmentBasisCode"
            Public Const InflationGuard As String = "InflationGuard"
            Public Const InjuryTypeCategory As String = "InjuryTypeCategory"
            Public Const InlandMarineCoverageType As String = "InlandMarineCoverageType"
            Public Const InspectionActionType As String = "InspectionActionType"
            Public Const InspectionInspectedBy As String = "InspectionInspectedBy"
            Public Const InspectionReasonType As String = "InspectionReasonType"
            Public Const InspectionStatusType As String = "InspectionStatusType"
            Public Const InterfaceCategory As String = "InterfaceCategory"
            ''' <summary>
            ''' This is the one entry whose value differs from its constant name: InterfaceGroup
            ''' resolves to the InterfaceSettingsGroup alias. Renaming the constant changes nothing
            ''' at runtime. Editing the string would point every caller of InterfaceGroup at a
            ''' different alias.
            ''' </summary>
            Public Const InterfaceGroup As String = "InterfaceSettingsGroup"
            ''' <summary>
            ''' Both InterfaceSettings and the value held by InterfaceGroup begin with
            ''' InterfaceSettings, yet they are separate aliases. No constant here is named
            ''' InterfaceSettingsGroup, so a caller that wants that alias must go through
            ''' InterfaceGroup, and a caller that wants this alias must not.
            ''' </summary>
            Public Const InterfaceSettings As String = "InterfaceSettings"
            Public Const InterfaceSettingsOptions As String = "InterfaceSettingsOptions"
            Public Const InterfaceType As String = "InterfaceType"
            Public Const InterfaceVendor As String = "InterfaceVendor"
            Public Const ISO360ValueFoundationTypeMapping As String = "ISO360ValueFoundationTypeMapping"

            Public Const KpiType As String = "KpiType"

            Public Const LanguageType As String = "LanguageType"
            Public Const LiabilityDetailCategoryType As String = "LiabilityDetailCategoryType"
            Public Const LoadEFTTransactionType As String = "LoadEFTTransactionType"
            Public Const LobPerCompanyState As String = "LobPerCompanyState"
            Public Const LocationCode As String = "LocationCode"
            Public Const LossHistoryFault As String = "LossHistoryFault"

            Public Const MailingInstructionType As String = "MailingInstructionType"
            Public Const MajorPeril As String = "MajorPeril"
            Public Const ManualTierReason As String = "ManualTierReason"
            Public Const ManuscriptEndorsementType As String = "ManuscriptEndorsementType"
            Public Const MaritalStatus As String = "MaritalStatus"
            Public Const MaritalStatusUserType As String = "MaritalStatusUserType"
            Public Const MedicalBillServiceType As String = "MedicalBillServiceType"
            Public Const MedicalProviderType As String = "MedicalProviderType"
            Public Const MedicareBeneficiaryType As String = "MedicareBeneficiaryType"
            Public Const MedicarePlanInsuranceType As String = "MedicarePlanInsuranceType"
            Public Const MedicareProductLiabilityType As String = "MedicareProductLiabilityType"
            Public Const MedicareRepresentativeType As String = "MedicareRepresentativeType"
            Public Const MedicareSelfInsuredType As String = "MedicareSelfInsuredType"
            Public Const MIBOrderStatus As String = "MIBOrderStatus"
            Public Const MilestoneType As String = "MilestoneType"
            Public Const MobileHomeParkClosureReason As String = "MobileHomeParkClosureReason"
            Public Const MobileHomeParkType As String = "MobileHomeParkType"
            Public Const ModelSQLScript As String = "ModelSQLScript"
            Public Const ModifierGroup As String = "ModifierGroup"

            Public Const NAICSType As String = "NAICSType"
            Public Const NameAddressSource As String = "NameAddressSource"
            Public Const NameAddressSourceSearchTypeLink As String = "NameAddressSourceSearchTypeLink"
            Public Const NotesAttachLevel As String = "NotesAttachLevel"
            Public Const NotesType As String = "NotesType"
            Public Const NotificationCategory As String = "NotificationCategory"
            Public Const NotificationReason As String = "NotificationReason"
            Public Const NotificationStatus As String = "NotificationStatus"
            Public Const NotificationType As String = "NotificationType"

            Public Const OdometerReadingType As String = "OdometerReadingType"
            Public Const OutputType As String = "OutputType"

            Public Const PackagePartType As String = "PackagePartType"
            Public Const PaymentProcessor As String = "PaymentProcessor"
            Public Const PayrollDeductionType As String = "PayrollDeductionType"
            Public Const PhoneType As String = "PhoneType"
            Public Const PDetailFields As String = "PDetailFields"
            Public Const PDetailTables As String = "PDetailTables"
            Public Const PerilType As String = "PerilType"
            Public Const PolicyDetailSettings As String = "PolicyDetailSettings"
            Public Const PolicyFormStatusCode As String = "PolicyFormStatusCode"
            Public Const PrintDistributionType As String = "PrintDistributionType"
            ''' <summary>
            ''' PolicyPromoCategory and PolicyPromoCategoryStatic on the next line are independent
            ''' fixed strings. Nothing in this class relates the second to the first, so changing
            ''' one leaves the other as it was.
            ''' </summary>
            Public Const PolicyPromoCategory As String = "PolicyPromoCategory"
            Public Const PolicyPromoCategoryStatic As String = "PolicyPromoCategoryStatic"
            Public Const PolicyPromoType As String = "PolicyPromoType"
            ''' <summary>
            ''' SearchType and SearchTypeFieldConfiguration sit among the Policy entries, but
            ''' callers reach them only by name through TableAlias. Their place in the P block
            ''' therefore has no bearing on which alias a caller gets.
            ''' </summary>
            Public Const SearchType As String = "SearchType"
            Public Const SearchTypeFieldConfiguration As String = "SearchTypeFieldConfiguration"
            Public Const PolicyStatusCode As String = "PolicyStatusCode"
            Public Const PolicyTermType As String = "PolicyTermType"
            Public Const PolicyUnderwritingCodeType As String = "PolicyUnderwritingCodeType"
            Public Const PolicyUnderwritingTab As String = "PolicyUnderwritingTab"
            Public Const PPCMatchType As String = "PPCMatchType"
            Public Const Prefix As String = "Prefix"
            Public Const PrintExportStatus As String = "PrintExportStatus"
            Public Const PrinterType As String = "PrinterType"
            Public Const PrintFormType As String = "PrintFormType"
            Public Const PrintReason As String = "PrintReason"
            Public Const PrintRecipient As String = "PrintRecipient"
            Public Const PrintRule As String = "PrintRule"
            Public Const PrintSort As String = "PrintSort"
            Public Const PrintType As String = "PrintType"
            Public Const PremiumBasis As String = "PremiumBasis"
            Public Const ProgramTypeExcludedCoverageCodeLink As String = "ProgramTypeExcludedCoverageCodeLink"

            Public Const QuoteSource As String = "QuoteSource"
            Public Const QuoteType As String = "QuoteType"

            Public Const RatingVersion As String = "RatingVersion"
            Public Const RecipientType As String = "RecipientType"
            Public Const RecipientTypeFormVersionLink As String = "RecipientTypeFormVersionLink"
            Public Const Recoupment As String = "Recoupment"
            Public Const RecoupmentType As String = "RecoupmentType"
            Public Const ReinstatementRule As String = "ReinstatementRule"
            Public Const ReinsuranceASL As String = "ReinsuranceASL"
            Public Const ReinsuranceCompanyType As String = "ReinsuranceCompanyType"
            Public Const ReinsuranceParameterType As String = "ReinsuranceParameterType"
            Public Const ReinsuranceStatus As String = "ReinsuranceStatus"
            Public Const ReinsuranceTerminationMethod As String = "ReinsuranceTerminationMethod"
            Public Const ReinsuranceType As String = "ReinsuranceType"
            Public Const RelationshipType As String = "RelationshipType"
            Public Const Report As String = "Report"
            Public Const ReportingMediumType As String = "ReportingMediumType"
            Public Const ReportLevel As String = "ReportLevel"
            Public Const ReprintLocation As String = "ReprintLocation"
            Public Const RequiredDocumentType As String = "RequiredDocumentType"
            Public Const RestrictedPolicyType As String = "RestrictedPolicyType"
            Public Const RiskGradeDefinitionType As String = "RiskGradeDefinitionType"
            Public Const RiskGradeLookup As String = "RiskGradeLookup"
            Public Const RiskGradeLookupNAICSTypeLink As String = "RiskGradeLookupNAICSTypeLink"
            Public Const RoundTo As String = "RoundTo"

            Public Const SAQStatusType As String = "SAQStatusType"
            Public Const SequenceResetType As String = "SequenceResetType"
            Public Const Sex As String = "Sex"
            Public Const SexCategory As String = "SexCategory"
            Public Const ShellVersion As String = "ShellVersion"
            Public Const SICType As String = "SICType"
            Public Const State As String = "State"
            Public Const StaticDataConfigurationTypeExclusionVersion As String = "StaticDataConfigurationTypeExclusionVersion"
            Public Const StaticDataConfigurationTypeExclusionVersionDetail As String = "StaticDataConfigurationTypeExclusionVersionDetail"
            Public Const Suffix As String = "Suffix"
            ''' <summary>
            ''' SystemDate and SystemSettings are plain String aliases like the rest. This class
            ''' holds no date or setting values, only the alias strings.
            ''' </summary>
            Public Const SystemDate As String = "SystemDate"
            Public Const SystemSettings As String = "SystemSettings"
            Public Const TaxCodeAddressMatchType As String = "TaxCodeAddressMatchType"
            Public Const TaxCodeCountyFIPS As String = "TaxCodeCountyFIPS"
            Public Const TaxCodeKYFootnoteType As String = "TaxCodeKYFootnoteType"
            Public Const TaxCodeKYProductType As String = "TaxCodeKYProductType"
            Public Const TaxCodeKYType As String = "TaxCodeKYType"
            Public Const TaxCodeStreetNumberType As String = "TaxCodeStreetNumberType"
            Public Const TaxMunicipalityType As String = "TaxMunicipalityType"
            Public Const TaxRateCoverageType As String = "TaxRateCoverageType"
            Public Const TaxType As String = "TaxType"
            Public Const TemporaryDisabilityBenefitExtinguishmentCode As String = "TemporaryDisabilityBenefitExtinguishmentCode"
            Public Const ThirdPartyInterfaceTypeConfig As String = "ThirdPartyInterfaceTypeConfig"
            Public Const ThirdPartyInterfaceTypeConfigOptions As String = "ThirdPartyInterfaceTypeConfigOptions"
            Public Const TierAdjustmentType As String = "TierAdjustmentType"
            Public Const TierLevel As String = "TierLevel"
            Public Const TimeZone As String = "TimeZone"
            Public Const TranslatorConfiguration As String = "TranslatorConfiguration"
            Public Const TransSource As String = "TransSource"
            Public Const TransType As String = "TransType"
            Public Const TransUnionMisMatchLookup As String = "TransUnionMisMatchLookup"
            Public Const TypeBureau As String = "TypeBureau"
            Public Const TypeOfSettlementLossConditionCode As String = "TypeOfSettlementLossConditionCode"

            Public Const UnderwritingType As String = "UnderwritingType"
            Public Const UnderwritingVersion As String = "UnderwritingVersion"
            ''' <summary>
            ''' Users is plural while UserAgency and UserCategory below are singular. Each value is
            ''' written exactly as its constant name, so anyone typing the literal by hand has to
            ''' keep the plural.
            ''' </summary>
            Public Const Users As String = "Users"
            Public Const UserAgency As String = "UserAgency"
            Public Const UserCategory As String = "UserCategory"

            Public Const ValidationMessageType As String = "ValidationMessageType"
            Public Const VehicleInfoLookupType As String = "VehicleInfoLookupType"
            Public Const VehicleLocationType As String = "VehicleLocationType"
            Public Const Version As String = "Version"
            Public Const VisualTreeFilterType As String = "VisualTreeFilterType"

            Public Const WaterType As String = "WaterType"
            Public Const WingType As String = "WingType"
            Public Const W9ClassificationType As String = "W9ClassificationType"
            Public Const WorkersCompNatureOfInjuryType As String = "WorkersCompNatureOfInjuryType"
            Public Const WorkersCompNatureOfInjuryCategory As String = "WorkersCompNatureOfInjuryCategory"
            Public Const WorkflowGroup As String = "WorkflowGroup"
            Public Const WorkflowQueueType As String = "WorkflowQueueType"
            Public Const WorkflowTaskListColumn As String = "WorkflowTaskListColumn"
            Public Const WorkflowSubType As String = "WorkflowSubType"
            Public Const WorkflowType As String = "WorkflowType"
            Public Const WorkflowWorkPlanColumn As String = "WorkflowWorkPlanColumn"

            Public Const XactwareCancelCategoryType As String = "XactwareCancelCategoryType"
            Public Const XactwareDeskAdjusterType As String = "XactwareDeskAdjusterType"
            Public Const XactwareRcvAcvType As String = "XactwareRcvAcvType"

            ''' <summary>
            ''' YesNo closes the list. No two constants here share a value: each value equals its
            ''' own name, names are unique, and the one exception, InterfaceGroup, holds a string
            ''' that no other constant carries. Adding a constant that repeats an existing value
            ''' would still compile and would leave two names for one alias.
            ''' </summary>
            Public Const YesNo As String = "YesNo"
        End Class

#End Region

#Region "Get Objects for Perfomance"

        ''' <summary>
        ''' The id lookups in this region do a linear scan of the whole list on every call, so each
        ''' costs time in proportion to the list length. Each returns Nothing when no entry carries
        ''' the requested id. If several entries share an id, the first one in list order wins. The
        ''' parameter named ids holds a single id. If the list itself is Nothing, Where throws
        ''' ArgumentNullException instead of returning Nothing.
        ''' </summary>
        Public Function GetACDAppraiserTypeById(ids As Integer) As Objects.SystemData.ACDAppraiserType
            ' FirstOrDefault stops at the first matching element, so an id near the front ends the
            ' scan early and only an absent id walks the entire list. The return type carries the
            ' Objects.SystemData prefix because, inside this class, a bare SystemData names the
            ' class itself. The test is plain Integer equality, so zero or a negative id gets no
            ' special treatment and finds whichever entry holds it.
            Return Me.ACDAppraiserTypes.Where(Function(x) x.ACDAppraiserTypeId = ids).FirstOrDefault()
        End Function

        ''' <summary>
        ''' Same rules as GetACDAppraiserTypeById: Nothing when the id is absent, and the first
        ''' entry in list order on duplicates.
        ''' </summary>
        Public Function GetACDAssignmentTypeById(ids As Integer) As Objects.SystemData.ACDAssignmentType
            ' The lambda parameter x takes each ACDAssignmentType in turn. Where yields matches
            ' lazily and FirstOrDefault pulls only until the first one appears, so no intermediate
            ' list is built. Example: if the third element carries id 7, a call with 7 inspects
            ' three entries and returns that third one.
            Return Me.ACDAssignmentTypes.Where(Function(x) x.ACDAssignmentTypeId = ids).FirstOrDefault()
        End Function

        ''' <summary>
        ''' Same rules as GetACDAppraiserTypeById: Nothing when the id is absent, and the first
        ''' entry in list order on duplicates.
        ''' </summary>
        Public Function GetACDClaimAppraisalStatusById(ids As Integer) As Objects.SystemData.ACDClaimAppraisalStatus
            ' Only ACDClaimAppraisalStatusId is compared. No other property of the entry is
            ' consulted, so an entry is returned whenever its id matches, whatever else it holds.
            Return Me.ACDClaimAppraisalStatuses.Where(Function(x) x.ACDClaimAppraisalStatusId = ids).FirstOrDefault()
        End Function

        ''' <summary>
        ''' Same rules as GetACDAppraiserTypeById: Nothing when the id is absent, and the first
        ''' entry in list order on duplicates.
        ''' </summary>
        Public Function GetACDClaimTypeById(ids As Integer) As Objects.SystemData.ACDClaimType
            ' Each call repeats the scan from the start of ACDClaimTypes. A caller resolving many
            ' ids pays one pass per id, so resolving n ids against m entries costs up to n times m
            ' comparisons.
            Return Me.ACDClaimTypes.Where(Function(x) x.ACDClaimTypeId = ids).FirstOrDefault()
        End Function

        ''' <summary>
        ''' Same rules as GetACDAppraiserTypeById: Nothing when the id is absent, and the first
        ''' entry in list order on duplicates.
        ''' </summary>
        Public Function GetActLossConditionCodeById(ids As Integer) As Objects.SystemData.ActLossConditionCode
            ' Example: with entries carrying ids 1, 2 and 2 in that order, a call with 2 returns
            ' the second entry and never the third, and a call with 3 finds no match.
            Return Me.ActLossConditionCodes.Where(Function(x) x.ActLossConditionCodeId = ids).FirstOrDefault()
        End Function

        ''' <summary>
        ''' This lookup matches on the id alone. It applies none of the exclusion flags or date
        ''' windows used by the two methods below. It can therefore return a form version flagged
        ''' ExcludeFromNewBusiness or ExcludeFromRenewal, or one whose dates have passed.
        ''' </summary>
        Public Function GetAddFormsVersionById(ids As Integer) As Objects.SystemData.AddFormsVersion
            ' AddFormsVersionId is the only test, so VersionId plays no part and the same row
            ' comes back whichever version the caller is working in. The two methods below differ
            ' here: each first requires VersionId to equal its versionId argument.
            Return Me.AddFormsVersions.Where(Function(x) x.AddFormsVersionId = ids).FirstOrDefault()
        End Function

        ''' <summary>
        ''' Returns the add-on form versions for versionId that apply to a new-business quote. A row
        ''' qualifies when ExcludeFromNewBusiness is False and the quote's effective day lies inside
        ''' AfvStartDate through AfvEndDate, with both ends inclusive. Every date is cut to its
        ''' .Date before comparing, so the time of day never matters. A row ending on the effective
        ''' day still qualifies, whatever the hour stored in AfvEndDate. DateTime comparison ignores
        ''' DateTimeKind, so no time zone conversion happens before the days are compared. Example:
        ''' a row running from day 10 to day 20 matches a quote effective on day 10, 15 or 20, but
        ''' not one effective on day 9 or day 21. An AfvEndDate left at the Date default, which is
        ''' its minimum value, matches no real effective date. The result is a new list in the
        ''' store's order, and it comes back empty rather than Nothing when no row qualifies.
        ''' </summary>
        Public Function GetAddFormsVersionByVersionIdValidNewBusiness(versionId As Integer, quoteEffectiveDate As Date, quoteExpirationDate As Date) As List(Of Objects.SystemData.AddFormsVersion)
            ' AndAlso short-circuits from left to right, so rows from another VersionId, or rows
            ' flagged ExcludeFromNewBusiness, are rejected before any date is read. ToList runs
            ' the filter once at call time, so the returned list's membership does not follow
            ' later changes to AddFormsVersions. A row whose AfvStartDate falls after its
            ' AfvEndDate leaves no day that passes both date tests, so it never qualifies.
            Return Me.AddFormsVersions.Where(Function(i) i.VersionId = versionId _
                                                AndAlso Not i.ExcludeFromNewBusiness _
                                                AndAlso i.AfvStartDate.Date <= quoteEffectiveDate.Date _
                                                AndAlso i.AfvEndDate.Date >= quoteEffectiveDate.Date).ToList()
        End Function

        ''' <summary>
        ''' Returns the add-on form versions for versionId that fit a renewal quote. A row qualifies
        ''' when VersionId matches, ExcludeFromRenewal is False, and both the quote's effective day
        ''' and its expiration day fall inside AfvRenewalEffectiveDate through
        ''' AfvRenewalExpirationDate, with both ends inclusive and dates compared as whole days. The
        ''' new-business method checks one day; this one requires the whole term to be covered.
        ''' Example: a window from day 1 to day 365 accepts day 30 to day 200 but rejects day 100 to
        ''' day 400. The result is a new list, empty when no row qualifies.
        ''' </summary>
        Public Function GetAddFormsVersionByVersionIdValidRenewBusiness(versionId As Integer, quoteEffectiveDate As Date, quoteExpirationDate As Date) As List(Of Objects.SystemData.AddFormsVersion)
            ' When quoteEffectiveDate is on or before quoteExpirationDate, the first and last date
            ' tests alone decide the outcome, because the middle two follow from them. If the two
            ' dates are passed reversed, the middle tests become the deciding ones instead. In
            ' either order, a row qualifies only when both days lie inside the renewal window. A
            ' window whose expiration precedes its effective date admits no day at all.
            Return Me.AddFormsVersions.Where(Function(i) i.VersionId = versionId _
                                                AndAlso Not i.ExcludeFromRenewal _
                                                AndAlso i.AfvRenewalEffectiveDate.Date <= quoteEffectiveDate.Date _
                                                AndAlso i.AfvRenewalExpirationDate.Date >= quoteEffectiveDate.Date _
                                                AndAlso i.AfvRenewalEffectiveDate.Date <= quoteExpirationDate.Date _
                                                AndAlso i.AfvRenewalExpirationDate.Date >= quoteExpirationDate.Date).ToList()
        End Function


#End Region

    End Class

End Namespace
