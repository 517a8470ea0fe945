Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager

Partial Public Class SystemData
    Inherits DataObjectBase

#Region " Collection Properties (created empty on first read) "

    ''' <summary>
    ''' Each list below is created empty on first read, as the other SystemData lists are, so the
    ''' loaders can fill it and a lookup made before loading searches an empty list.
    ''' </summary>

    Public ReadOnly Property ACDAppraiserTypes As InsCollection(Of Objects.SystemData.ACDAppraiserType)
        Get
            ' The field is tested and assigned in one statement on each read, and nothing here
            ' ever replaces it afterwards. Every later read of ACDAppraiserTypes therefore hands
            ' back the same list object, so whatever is put into that list stays visible to every
            ' caller of this SystemData instance.
            If m_ACDAppraiserTypes Is Nothing Then m_ACDAppraiserTypes = New InsCollection(Of Objects.SystemData.ACDAppraiserType)
            ' ReadOnly only stops callers from assigning a different list to the property. It does
            ' nothing to the contents of the list returned here, which callers can still change.
            Return m_ACDAppraiserTypes
        End Get
    End Property

    ''' <summary>
    ''' Each getter below must name one backing field in both the Nothing test and the Return. If an
    ''' edit changes the field in only one of them, the getter fills one field and keeps returning
    ''' the other, which can be Nothing.
    ''' </summary>
    Public ReadOnly Property ACDAssignmentTypes As InsCollection(Of Objects.SystemData.ACDAssignmentType)
        Get
            If m_ACDAssignmentTypes Is Nothing Then m_ACDAssignmentTypes = New InsCollection(Of Objects.SystemData.ACDAssignmentType)
            Return m_ACDAssignmentTypes
        End Get
    End Property

    Public ReadOnly Property ACDClaimAppraisalStatuses As InsCollection(Of Objects.SystemData.ACDClaimAppraisalStatus)
        Get
            If m_ACDClaimAppraisalStatuses Is Nothing Then m_ACDClaimAppraisalStatuses = New InsCollection(Of Objects.SystemData.ACDClaimAppraisalStatus)
            Return m_ACDClaimAppraisalStatuses
        End Get
    End Property

    Public ReadOnly Property ACDClaimTypes As InsCollection(Of Objects.SystemData.ACDClaimType)
        Get
            If m_ACDClaimTypes Is Nothing Then m_ACDClaimTypes = New InsCollection(Of Objects.SystemData.ACDClaimType)
            Return m_ACDClaimTypes
        End Get
    End Property

    Public ReadOnly Property ActLossConditionCodes As InsCollection(Of Objects.SystemData.ActLossConditionCode)
        Get
            If m_ActLossConditionCodes Is Nothing Then m_ActLossConditionCodes = New InsCollection(Of Objects.SystemData.ActLossConditionCode)
            Return m_ActLossConditionCodes
        End Get
    End Property

    Public ReadOnly Property AddFormsVersions As InsCollection(Of Objects.SystemData.AddFormsVersion)
        Get
            If m_AddFormsVersions Is Nothing Then m_AddFormsVersions = New InsCollection(Of Objects.SystemData.AddFormsVersion)
            Return m_AddFormsVersions
        End Get
    End Property

    Public ReadOnly Property AdditionalInterestGroupTypes As InsCollection(Of Objects.SystemData.AdditionalInterestGroupType)
        Get
            If m_AdditionalInterestGroupTypes Is Nothing Then m_AdditionalInterestGroupTypes = New InsCollection(Of Objects.SystemData.AdditionalInterestGroupType)
            Return m_AdditionalInterestGroupTypes
        End Get
    End Property

    Public ReadOnly Property AdditionalInterestListHistoryTypes As InsCollection(Of Objects.SystemData.AdditionalInterestListHistoryType)
        Get
            If m_AdditionalInterestListHistoryTypes Is Nothing Then m_AdditionalInterestListHistoryTypes = New InsCollection(Of Objects.SystemData.AdditionalInterestListHistoryType)
            Return m_AdditionalInterestListHistoryTypes
        End Get
    End Property

    Public ReadOnly Property Affiliations As InsCollection(Of Objects.SystemData.Affiliation)
        Get
            If m_Affiliations Is Nothing Then m_Affiliations = New InsCollection(Of Objects.SystemData.Affiliation)
            Return m_Affiliations
        End Get
    End Property

    Public ReadOnly Property AgencyBookTransferTypes As InsCollection(Of Objects.SystemData.AgencyBookTransferType)
        Get
            If m_AgencyBookTransferTypes Is Nothing Then m_AgencyBookTransferTypes = New InsCollection(Of Objects.SystemData.AgencyBookTransferType)
            Return m_AgencyBookTransferTypes
        End Get
    End Property

    Public ReadOnly Property AgencyCommissionDetailTypes As InsCollection(Of Objects.SystemData.AgencyCommissionDetailType)
        Get
            If m_AgencyCommissionDetailTypes Is Nothing Then m_AgencyCommissionDetailTypes = New InsCollection(Of Objects.SystemData.AgencyCommissionDetailType)
            Return m_AgencyCommissionDetailTypes
        End Get
    End Property

    Public ReadOnly Property AgencyCommissionTypes As InsCollection(Of Objects.SystemData.AgencyCommissionType)
        Get
            If m_AgencyCommissionTypes Is Nothing Then m_AgencyCommissionTypes = New InsCollection(Of Objects.SystemData.AgencyCommissionType)
            Return m_AgencyCommissionTypes
        End Get
    End Property

    Public ReadOnly Property AgencyInsideSalesRepresentatives As InsCollection(Of Objects.SystemData.AgencyInsideSalesRepresentative)
        Get
            If m_AgencyInsideSalesRepresentatives Is Nothing Then m_AgencyInsideSalesRepresentatives = New InsCollection(Of Objects.SystemData.AgencyInsideSalesRepresentative)
            Return m_AgencyInsideSalesRepresentatives
        End Get
    End Property

    Public ReadOnly Property AgencyKeyMarketingAreaTypes As InsCollection(Of Objects.SystemData.AgencyKeyMarketingAreaType)
        Get
            If m_AgencyKeyMarketingAreaTypes Is Nothing Then m_AgencyKeyMarketingAreaTypes = New InsCollection(Of Objects.SystemData.AgencyKeyMarketingAreaType)
            Return m_AgencyKeyMarketingAreaTypes
        End Get
    End Property

    ''' <summary>
    ''' The item type comes from the Administration namespace under Objects.SystemData, not from
    ''' Objects.SystemData itself. Code that builds items for this list needs that namespace.
    ''' </summary>
    Public ReadOnly Property AgencyLookups As InsCollection(Of Objects.SystemData.Administration.AgencyLookup)
        Get
            If m_AgencyLookups Is Nothing Then m_AgencyLookups = New InsCollection(Of Objects.SystemData.Administration.AgencyLookup)
            Return m_AgencyLookups
        End Get
    End Property

    ''' <summary>
    ''' The item type carries the same name as this property. Inside SystemData the bare name
    ''' AgencyManagementSystems means the property, so the type has to be written with its
    ''' Objects.SystemData path.
    ''' </summary>
    Public ReadOnly Property AgencyManagementSystems As InsCollection(Of Objects.SystemData.AgencyManagementSystems)
        Get
            If m_AgencyManagementSystems Is Nothing Then m_AgencyManagementSystems = New InsCollection(Of Objects.SystemData.AgencyManagementSystems)
            Return m_AgencyManagementSystems
        End Get
    End Property

    Public ReadOnly Property AgencyPaymentTypes As InsCollection(Of Objects.SystemData.AgencyPaymentType)
        Get
            If m_AgencyPaymentTypes Is Nothing Then m_AgencyPaymentTypes = New InsCollection(Of Objects.SystemData.AgencyPaymentType)
            Return m_AgencyPaymentTypes
        End Get
    End Property

    Public ReadOnly Property AgencyProfileTypes As InsCollection(Of Objects.SystemData.AgencyProfileType)
        Get
            If m_AgencyProfileTypes Is Nothing Then m_AgencyProfileTypes = New InsCollection(Of Objects.SystemData.AgencyProfileType)
            Return m_AgencyProfileTypes
        End Get
    End Property

    Public ReadOnly Property AgencyTerritoryTypes As InsCollection(Of Objects.SystemData.AgencyTerritoryType)
        Get
            If m_AgencyTerritoryTypes Is Nothing Then m_AgencyTerritoryTypes = New InsCollection(Of Objects.SystemData.AgencyTerritoryType)
            Return m_AgencyTerritoryTypes
        End Get
    End Property

    Public ReadOnly Property AgencyTypes As InsCollection(Of Objects.SystemData.AgencyType)
        Get
            If m_AgencyTypes Is Nothing Then m_AgencyTypes = New InsCollection(Of Objects.SystemData.AgencyType)
            Return m_AgencyTypes
        End Get
    End Property

    Public ReadOnly Property AircraftMakes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.SystemData.AircraftMake)
        Get
            If m_AircraftMakes Is Nothing Then m_AircraftMakes = New InsCollection(Of Objects.SystemData.AircraftMake)
            Return m_AircraftMakes
        End Get
    End Property

    Public ReadOnly Property AircraftTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.SystemData.AircraftType)
        Get
            If m_AircraftTypes Is Nothing Then m_AircraftTypes = New InsCollection(Of Objects.SystemData.AircraftType)
            Return m_AircraftTypes
        End Get
    End Property

    Public ReadOnly Property APlusMatchTypes As InsCollection(Of Objects.SystemData.APlusMatchType)
        Get
            If m_APlusMatchTypes Is Nothing Then m_APlusMatchTypes = New InsCollection(Of Objects.SystemData.APlusMatchType)
            Return m_APlusMatchTypes
        End Get
    End Property

    Public ReadOnly Property ArticleFlagTypes As InsCollection(Of Objects.SystemData.ArticleFlagType)
        Get
            If m_ArticleFlagTypes Is Nothing Then m_ArticleFlagTypes = New InsCollection(Of Objects.SystemData.ArticleFlagType)
            Return m_ArticleFlagTypes
        End Get
    End Property

    Public ReadOnly Property ArticlePriorityTypes As InsCollection(Of Objects.SystemData.ArticlePriorityType)
        Get
            If m_ArticlePriorityTypes Is Nothing Then m_ArticlePriorityTypes = New InsCollection(Of Objects.SystemData.ArticlePriorityType)
            Return m_ArticlePriorityTypes
        End Get
    End Property

    Public ReadOnly Property ArticleTypes As InsCollection(Of Objects.SystemData.ArticleType)
        Get
            If m_ArticleTypes Is Nothing Then m_ArticleTypes = New InsCollection(Of Objects.SystemData.ArticleType)
            Return m_ArticleTypes
        End Get
    End Property

    ''' <summary>
    ''' ASLs and ReinsuranceASLs are two separate lists with different item types. Filling one
    ''' leaves the other empty.
    ''' </summary>
    Public ReadOnly Property ASLs As InsCollection(Of Objects.SystemData.ASL)
        Get
            If m_ASLs Is Nothing Then m_ASLs = New InsCollection(Of Objects.SystemData.ASL)
            Return m_ASLs
        End Get
    End Property

    Public ReadOnly Property AttachmentLevels As InsCollection(Of Objects.SystemData.AttachmentLevel)
        Get
            If m_AttachmentLevels Is Nothing Then m_AttachmentLevels = New InsCollection(Of Objects.SystemData.AttachmentLevel)
            Return m_AttachmentLevels
        End Get
    End Property

    Public ReadOnly Property AuctionDeliveryTypes As InsCollection(Of Objects.SystemData.AuctionDeliveryType)
        Get
            If m_AuctionDeliveryTypes Is Nothing Then m_AuctionDeliveryTypes = New InsCollection(Of Objects.SystemData.AuctionDeliveryType)
            Return m_AuctionDeliveryTypes
        End Get
    End Property

    Public ReadOnly Property AuctionPickupLocationTypes As InsCollection(Of Objects.SystemData.AuctionPickupLocationType)
        Get
            If m_AuctionPickupLocationTypes Is Nothing Then m_AuctionPickupLocationTypes = New InsCollection(Of Objects.SystemData.AuctionPickupLocationType)
            Return m_AuctionPickupLocationTypes
        End Get
    End Property

    Public ReadOnly Property AuctionStatusTypes As InsCollection(Of Objects.SystemData.AuctionStatusType)
        Get
            If m_AuctionStatusTypes Is Nothing Then m_AuctionStatusTypes = New InsCollection(Of Objects.SystemData.AuctionStatusType)
            Return m_AuctionStatusTypes
        End Get
    End Property

    Public ReadOnly Property AuctionTypes As InsCollection(Of Objects.SystemData.AuctionType)
        Get
            If m_AuctionTypes Is Nothing Then m_AuctionTypes = New InsCollection(Of Objects.SystemData.AuctionType)
            Return m_AuctionTypes
        End Get
    End Property

    ''' <summary>
    ''' Authorities and AuthorityGroups both hold types from the Administration namespace, and each
    ''' has its own field. Filling one list does not touch the other.
    ''' </summary>
    Public ReadOnly Property Authorities As InsCollection(Of Objects.SystemData.Administration.Authority)
        Get
            If m_Authorities Is Nothing Then m_Authorities = New InsCollection(Of Objects.SystemData.Administration.Authority)
            Return m_Authorities
        End Get
    End Property

    Public ReadOnly Property AuthorityGroups As InsCollection(Of Objects.SystemData.Administration.AuthorityGroup)
        Get
            If m_AuthorityGroups Is Nothing Then m_AuthorityGroups = New InsCollection(Of Objects.SystemData.Administration.AuthorityGroup)
            Return m_AuthorityGroups
        End Get
    End Property

    Public ReadOnly Property AutoCheckActivityCodes As InsCollection(Of Objects.SystemData.AutoCheckActivityCode)
        Get
            If m_AutoCheckActivityCodes Is Nothing Then m_AutoCheckActivityCodes = New InsCollection(Of Objects.SystemData.AutoCheckActivityCode)
            Return m_AutoCheckActivityCodes
        End Get
    End Property

    Public ReadOnly Property AutoDiscoveryRejectReasonTypes As InsCollection(Of Objects.SystemData.AutoDiscoveryRejectReasonType)
        Get
            If m_AutoDiscoveryRejectReasonTypes Is Nothing Then m_AutoDiscoveryRejectReasonTypes = New InsCollection(Of Objects.SystemData.AutoDiscoveryRejectReasonType)
            Return m_AutoDiscoveryRejectReasonTypes
        End Get
    End Property

    ''' <summary>
    ''' The property and its item type share the name AutomaticRenewalOptions. Within this class the
    ''' unqualified name therefore resolves to the property.
    ''' </summary>
    Public ReadOnly Property AutomaticRenewalOptions As InsCollection(Of Objects.SystemData.AutomaticRenewalOptions)
        Get
            If m_AutomaticRenewalOptions Is Nothing Then m_AutomaticRenewalOptions = New InsCollection(Of Objects.SystemData.AutomaticRenewalOptions)
            Return m_AutomaticRenewalOptions
        End Get
    End Property

    Public ReadOnly Property AutoSymbolTypes As InsCollection(Of Objects.SystemData.AutoSymbolType)
        Get
            If m_AutoSymbolTypes Is Nothing Then m_AutoSymbolTypes = New InsCollection(Of Objects.SystemData.AutoSymbolType)
            Return m_AutoSymbolTypes
        End Get
    End Property

    Public ReadOnly Property AverageWeeklyWageCodes As InsCollection(Of Objects.SystemData.AverageWeeklyWageCode)
        Get
            If m_AverageWeeklyWageCodes Is Nothing Then m_AverageWeeklyWageCodes = New InsCollection(Of Objects.SystemData.AverageWeeklyWageCode)
            Return m_AverageWeeklyWageCodes
        End Get
    End Property

    Public ReadOnly Property BankAccountTypes As InsCollection(Of Objects.SystemData.BankAccountType)
        Get
            If m_BankAccountTypes Is Nothing Then m_BankAccountTypes = New InsCollection(Of Objects.SystemData.BankAccountType)
            Return m_BankAccountTypes
        End Get
    End Property

    ''' <summary>
    ''' BaseFormCategoryTypes is a separate list from FormCategory further down, even though both
    ''' hold form category items.
    ''' </summary>
    Public ReadOnly Property BaseFormCategoryTypes As InsCollection(Of Objects.SystemData.BaseFormCategoryType)
        Get
            If m_BaseFormCategoryTypes Is Nothing Then m_BaseFormCategoryTypes = New InsCollection(Of Objects.SystemData.BaseFormCategoryType)
            Return m_BaseFormCategoryTypes
        End Get
    End Property

    ''' <summary>
    ''' The backing field is m_BaseValidationTypeLevel, without the plural s of the property name.
    ''' Any code that sets or clears the field directly has to use that spelling.
    ''' </summary>
    Public ReadOnly Property BaseValidationTypeLevels As InsCollection(Of Objects.SystemData.BaseValidationTypeLevel)
        Get
            If m_BaseValidationTypeLevel Is Nothing Then m_BaseValidationTypeLevel = New InsCollection(Of Objects.SystemData.BaseValidationTypeLevel)
            Return m_BaseValidationTypeLevel
        End Get
    End Property

    Public ReadOnly Property BenefitOffsetCodes As InsCollection(Of Objects.SystemData.BenefitOffsetCode)
        Get
            If m_BenefitOffsetCodes Is Nothing Then m_BenefitOffsetCodes = New InsCollection(Of Objects.SystemData.BenefitOffsetCode)
            Return m_BenefitOffsetCodes
        End Get
    End Property

    Public ReadOnly Property BenefitPaymentToTypes As InsCollection(Of Objects.SystemData.BenefitPaymentToType)
        Get
            If m_BenefitPaymentToTypes Is Nothing Then m_BenefitPaymentToTypes = New InsCollection(Of Objects.SystemData.BenefitPaymentToType)
            Return m_BenefitPaymentToTypes
        End Get
    End Property

    ''' <summary>
    ''' This list and the next five hold types from the Billing namespace under Objects.SystemData.
    ''' The property name BillingInformationSettings matches its item type's name, so within this
    ''' class the bare name means the property.
    ''' </summary>
    Public ReadOnly Property BillingInformationSettings As InsCollection(Of Objects.SystemData.Billing.BillingInformationSettings)
        Get
            If m_BillingInformationSettings Is Nothing Then m_BillingInformationSettings = New InsCollection(Of Objects.SystemData.Billing.BillingInformationSettings)
            Return m_BillingInformationSettings
        End Get
    End Property

    Public ReadOnly Property BillingPayPlanAgencyTypes As InsCollection(Of Objects.SystemData.Billing.BillingPayPlanAgencyType)
        Get
            If m_BillingPayPlanAgencyTypes Is Nothing Then m_BillingPayPlanAgencyTypes = New InsCollection(Of Objects.SystemData.Billing.BillingPayPlanAgencyType)
            Return m_BillingPayPlanAgencyTypes
        End Get
    End Property

    Public ReadOnly Property BillingPayPlanHideForUserCategories As InsCollection(Of Objects.SystemData.Billing.BillingPayPlanHideForUserCategory)
        Get
            ' The backing field is m_BillingPayPlanHideForUserCategory, singular, while the
            ' property name is plural. Direct uses of the field must use the singular spelling.
            If m_BillingPayPlanHideForUserCategory Is Nothing Then m_BillingPayPlanHideForUserCategory = New InsCollection(Of Objects.SystemData.Billing.BillingPayPlanHideForUserCategory)
            Return m_BillingPayPlanHideForUserCategory
        End Get
    End Property

    Public ReadOnly Property BillingPayPlanInstallments(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.SystemData.Billing.BillingPayPlanInstallment)
        Get
            If m_BillingPayPlanInstallments Is Nothing Then m_BillingPayPlanInstallments = New InsCollection(Of Objects.SystemData.Billing.BillingPayPlanInstallment)
            Return m_BillingPayPlanInstallments
        End Get
    End Property

    Public ReadOnly Property BillingPayPlans(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.SystemData.Billing.BillingPayPlan)
        Get
            If m_BillingPayPlans Is Nothing Then m_BillingPayPlans = New InsCollection(Of Objects.SystemData.Billing.BillingPayPlan)
            Return m_BillingPayPlans
        End Get
    End Property

    Public ReadOnly Property BillingPayPlanUsageTypes As InsCollection(Of Objects.SystemData.Billing.BillingPayPlanUsageType)
        Get
            If m_BillingPayPlanUsageTypes Is Nothing Then m_BillingPayPlanUsageTypes = New InsCollection(Of Objects.SystemData.Billing.BillingPayPlanUsageType)
            Return m_BillingPayPlanUsageTypes
        End Get
    End Property

    Public ReadOnly Property BreakoutDetailTypes As InsCollection(Of Objects.SystemData.BreakoutDetailType)
        Get
            If m_BreakoutDetailTypes Is Nothing Then m_BreakoutDetailTypes = New InsCollection(Of Objects.SystemData.BreakoutDetailType)
            Return m_BreakoutDetailTypes
        End Get
    End Property

    Public ReadOnly Property BreakoutDetailTypeVersions As InsCollection(Of Objects.SystemData.BreakoutDetailTypeVersion)
        Get
            If m_BreakoutDetailTypeVersions Is Nothing Then m_BreakoutDetailTypeVersions = New InsCollection(Of Objects.SystemData.BreakoutDetailTypeVersion)
            Return m_BreakoutDetailTypeVersions
        End Get
    End Property

    Public ReadOnly Property BreakoutLevels As InsCollection(Of Objects.SystemData.BreakoutLevel)
        Get
            If m_BreakoutLevels Is Nothing Then m_BreakoutLevels = New InsCollection(Of Objects.SystemData.BreakoutLevel)
            Return m_BreakoutLevels
        End Get
    End Property

    Public ReadOnly Property BreakoutLevelTypes As InsCollection(Of Objects.SystemData.BreakoutLevelType)
        Get
            If m_BreakoutLevelTypes Is Nothing Then m_BreakoutLevelTypes = New InsCollection(Of Objects.SystemData.BreakoutLevelType)
            Return m_BreakoutLevelTypes
        End Get
    End Property

    Public ReadOnly Property BreakoutTypes As InsCollection(Of Objects.SystemData.BreakoutType)
        Get
            If m_BreakoutTypes Is Nothing Then m_BreakoutTypes = New InsCollection(Of Objects.SystemData.BreakoutType)
            Return m_BreakoutTypes
        End Get
    End Property

    Public ReadOnly Property BufferTypes As InsCollection(Of Objects.SystemData.BufferType)
        Get
            If m_BufferTypes Is Nothing Then m_BufferTypes = New InsCollection(Of Objects.SystemData.BufferType)
            Return m_BufferTypes
        End Get
    End Property

    Public ReadOnly Property CategoryTypes As InsCollection(Of Objects.SystemData.CategoryType)
        Get
            If m_CategoryTypes Is Nothing Then m_CategoryTypes = New InsCollection(Of Objects.SystemData.CategoryType)
            Return m_CategoryTypes
        End Get
    End Property

    ''' <summary>
    ''' Despite the singular name, Company returns the whole list of Company records, not a single
    ''' company. The bare name Company inside this class refers to this property rather than the
    ''' type.
    ''' </summary>
    Public ReadOnly Property Company As InsCollection(Of Objects.SystemData.Company)
        Get
            If m_Company Is Nothing Then m_Company = New InsCollection(Of Objects.SystemData.Company)
            Return m_Company
        End Get
    End Property

    ''' <summary>
    ''' CompanyLOBs holds CompanyLOB items and is distinct from CompanyStateLobs below. The
    ''' CompanyStateLob lookup searches only CompanyStateLobs, so records placed here are never
    ''' found by it.
    ''' </summary>
    Public ReadOnly Property CompanyLOBs As InsCollection(Of Objects.SystemData.CompanyLOB)
        Get
            If m_CompanyLOBs Is Nothing Then m_CompanyLOBs = New InsCollection(Of Objects.SystemData.CompanyLOB)
            Return m_CompanyLOBs
        End Get
    End Property

    ''' <summary>
    ''' This is the list that the CompanyStateLob lookup at the end searches. Until it is filled,
    ''' that lookup has only an empty list to search.
    ''' </summary>
    Public ReadOnly Property CompanyStateLobs As InsCollection(Of Objects.SystemData.CompanyStateLOB)
        Get
            If m_CompanyStateLobs Is Nothing Then m_CompanyStateLobs = New InsCollection(Of Objects.SystemData.CompanyStateLOB)
            Return m_CompanyStateLobs
        End Get
    End Property

    Public ReadOnly Property CompanyStates As InsCollection(Of Objects.SystemData.CompanyState)
        Get
            If m_CompanyStates Is Nothing Then m_CompanyStates = New InsCollection(Of Objects.SystemData.CompanyState)
            Return m_CompanyStates
        End Get
    End Property

    Public ReadOnly Property ComparativeRaterTypes As InsCollection(Of Objects.SystemData.ComparativeRaterType)
        Get
            If m_ComparativeRaterTypes Is Nothing Then m_ComparativeRaterTypes = New InsCollection(Of Objects.SystemData.ComparativeRaterType)
            Return m_ComparativeRaterTypes
        End Get
    End Property

    Public ReadOnly Property ConnectionTypes As InsCollection(Of Objects.SystemData.ConnectionType)
        Get
            If m_ConnectionTypes Is Nothing Then m_ConnectionTypes = New InsCollection(Of Objects.SystemData.ConnectionType)
            Return m_ConnectionTypes
        End Get
    End Property

    Public ReadOnly Property Counties As InsCollection(Of Objects.SystemData.County)
        Get
            If m_Counties Is Nothing Then m_Counties = New InsCollection(Of Objects.SystemData.County)
            Return m_Counties
        End Get
    End Property

    ''' <summary>
    ''' The countries for a language (Countries_es, Countries_fr), or the base list.
    ''' </summary>
    Public ReadOnly Property Countries(Optional ByVal language As String = Nothing) As InsCollection(Of Objects.SystemData.Country)
        Get
            ' No field is tested here. Whatever comes back for a given language, including for
            ' Nothing, is decided entirely by LocalizedCollection, so this getter makes no promise
            ' of a non-empty list.
            Return LocalizedCollection(Of Objects.SystemData.Country)(language)
        End Get
    End Property

    Public ReadOnly Property CoverageCodeControlTypeLinks As InsCollection(Of Objects.SystemData.CoverageCodeControlTypeLink)
        Get
            If m_CoverageCodeControlTypeLinks Is Nothing Then m_CoverageCodeControlTypeLinks = New InsCollection(Of Objects.SystemData.CoverageCodeControlTypeLink)
            Return m_CoverageCodeControlTypeLinks
        End Get
    End Property

    Public ReadOnly Property CoverageExposures As InsCollection(Of Objects.SystemData.CoverageExposure)
        Get
            If m_CoverageExposures Is Nothing Then m_CoverageExposures = New InsCollection(Of Objects.SystemData.CoverageExposure)
            Return m_CoverageExposures
        End Get
    End Property

    Public ReadOnly Property CreditCardTypes As InsCollection(Of Objects.SystemData.CreditCardType)
        Get
            If m_CreditCardTypes Is Nothing Then m_CreditCardTypes = New InsCollection(Of Objects.SystemData.CreditCardType)
            Return m_CreditCardTypes
        End Get
    End Property

    ''' <summary>
    ''' CustomerValidationTypeLevels is a separate list from BaseValidationTypeLevels, and it uses a
    ''' field whose name does match the property.
    ''' </summary>
    Public ReadOnly Property CustomerValidationTypeLevels As InsCollection(Of Objects.SystemData.CustomerValidationTypeLevel)
        Get
            If m_CustomerValidationTypeLevels Is Nothing Then m_CustomerValidationTypeLevels = New InsCollection(Of Objects.SystemData.CustomerValidationTypeLevel)
            Return m_CustomerValidationTypeLevels
        End Get
    End Property

    Public ReadOnly Property DepartmentCodes As InsCollection(Of Objects.SystemData.DepartmentCode)
        Get
            If m_DepartmentCodes Is Nothing Then m_DepartmentCodes = New InsCollection(Of Objects.SystemData.DepartmentCode)
            Return m_DepartmentCodes
        End Get
    End Property

    Public ReadOnly Property DigitalPaymentTransactionStatuses As InsCollection(Of Objects.SystemData.DigitalPaymentTransactionStatus)
        Get
            If m_DigitalPaymentTransactionStatuses Is Nothing Then m_DigitalPaymentTransactionStatuses = New InsCollection(Of Objects.SystemData.DigitalPaymentTransactionStatus)
            Return m_DigitalPaymentTransactionStatuses
        End Get
    End Property

    Public ReadOnly Property DocuSignCustomTabTypes As InsCollection(Of Objects.SystemData.DocuSignCustomTabType)
        Get
            If m_DocuSignCustomTabTypes Is Nothing Then m_DocuSignCustomTabTypes = New InsCollection(Of Objects.SystemData.DocuSignCustomTabType)
            Return m_DocuSignCustomTabTypes
        End Get
    End Property

    ''' <summary>
    ''' DOIStatus, though singular, returns a list of DOIStatus items. The bare name within this
    ''' class means the property.
    ''' </summary>
    Public ReadOnly Property DOIStatus As InsCollection(Of Objects.SystemData.DOIStatus)
        Get
            If m_DOIStatus Is Nothing Then m_DOIStatus = New InsCollection(Of Objects.SystemData.DOIStatus)
            Return m_DOIStatus
        End Get
    End Property

    Public ReadOnly Property DurationUninhabitableTypes As InsCollection(Of Objects.SystemData.DurationUninhabitableType)
        Get
            If m_DurationUninhabitableTypes Is Nothing Then m_DurationUninhabitableTypes = New InsCollection(Of Objects.SystemData.DurationUninhabitableType)
            Return m_DurationUninhabitableTypes
        End Get
    End Property

    Public ReadOnly Property EdocsTypes As InsCollection(Of Objects.SystemData.EdocsType)
        Get
            If m_EdocsTypes Is Nothing Then m_EdocsTypes = New InsCollection(Of Objects.SystemData.EdocsType)
            Return m_EdocsTypes
        End Get
    End Property

    Public ReadOnly Property EFTGroupCompanyLinks As InsCollection(Of Objects.SystemData.EFTGroupCompanyLink)
        Get
            If m_EFTGroupCompanyLinks Is Nothing Then m_EFTGroupCompanyLinks = New InsCollection(Of Objects.SystemData.EFTGroupCompanyLink)
            Return m_EFTGroupCompanyLinks
        End Get
    End Property

    Public ReadOnly Property EFTGroups As InsCollection(Of Objects.SystemData.EFTGroup)
        Get
            If m_EFTGroups Is Nothing Then m_EFTGroups = New InsCollection(Of Objects.SystemData.EFTGroup)
            Return m_EFTGroups
        End Get
    End Property

    Public ReadOnly Property EFTGroupTypes As InsCollection(Of Objects.SystemData.EFTGroupType)
        Get
            If m_EFTGroupTypes Is Nothing Then m_EFTGroupTypes = New InsCollection(Of Objects.SystemData.EFTGroupType)
            Return m_EFTGroupTypes
        End Get
    End Property

    Public ReadOnly Property ElimAreaTypes As InsCollection(Of Objects.SystemData.ElimAreaType)
        Get
            If m_ElimAreaTypes Is Nothing Then m_ElimAreaTypes = New InsCollection(Of Objects.SystemData.ElimAreaType)
            Return m_ElimAreaTypes
        End Get
    End Property

    Public ReadOnly Property EliosActionCodes As InsCollection(Of Objects.SystemData.EliosActionCode)
        Get
            If m_EliosActionCodes Is Nothing Then m_EliosActionCodes = New InsCollection(Of Objects.SystemData.EliosActionCode)
            Return m_EliosActionCodes
        End Get
    End Property

    Public ReadOnly Property EmailTypes As InsCollection(Of Objects.SystemData.EmailType)
        Get
            If m_EmailTypes Is Nothing Then m_EmailTypes = New InsCollection(Of Objects.SystemData.EmailType)
            Return m_EmailTypes
        End Get
    End Property

    Public ReadOnly Property EmploymentStatusTypes As InsCollection(Of Objects.SystemData.EmploymentStatusType)
        Get
            If m_EmploymentStatusTypes Is Nothing Then m_EmploymentStatusTypes = New InsCollection(Of Objects.SystemData.EmploymentStatusType)
            Return m_EmploymentStatusTypes
        End Get
    End Property

    Public ReadOnly Property EntityTypes As InsCollection(Of Objects.SystemData.EntityType)
        Get
            If m_EntityTypes Is Nothing Then m_EntityTypes = New InsCollection(Of Objects.SystemData.EntityType)
            Return m_EntityTypes
        End Get
    End Property

    Public ReadOnly Property ESignMethods As InsCollection(Of Objects.SystemData.ESignMethod)
        Get
            If m_ESignMethods Is Nothing Then m_ESignMethods = New InsCollection(Of Objects.SystemData.ESignMethod)
            Return m_ESignMethods
        End Get
    End Property

    Public ReadOnly Property ESignStatusTypes As InsCollection(Of Objects.SystemData.ESignStatusType)
        Get
            If m_ESignStatusTypes Is Nothing Then m_ESignStatusTypes = New InsCollection(Of Objects.SystemData.ESignStatusType)
            Return m_ESignStatusTypes
        End Get
    End Property

    ''' <summary>
    ''' ExtendedDatabaseProperties and SDMExtendedProperties further down are different lists with
    ''' different item types.
    ''' </summary>
    Public ReadOnly Property ExtendedDatabaseProperties As InsCollection(Of Objects.SystemData.ExtendedDatabaseProperties)
        Get
            If m_ExtendedDatabaseProperties Is Nothing Then m_ExtendedDatabaseProperties = New InsCollection(Of Objects.SystemData.ExtendedDatabaseProperties)
            Return m_ExtendedDatabaseProperties
        End Get
    End Property

    Public ReadOnly Property FarmBarnBuildingCategorys As InsCollection(Of Objects.SystemData.FarmBarnBuildingCategory)
        Get
            If m_FarmBarnBuildingCategorys Is Nothing Then m_FarmBarnBuildingCategorys = New InsCollection(Of Objects.SystemData.FarmBarnBuildingCategory)
            Return m_FarmBarnBuildingCategorys
        End Get
    End Property

    Public ReadOnly Property FieldAliases As InsCollection(Of Objects.SystemData.FieldAlias)
        Get
            If m_FieldAliases Is Nothing Then m_FieldAliases = New InsCollection(Of Objects.SystemData.FieldAlias)
            Return m_FieldAliases
        End Get
    End Property

    Public ReadOnly Property FireControlDistrictTypes As InsCollection(Of Objects.SystemData.FireControlDistrictType)
        Get
            If m_FireControlDistrictTypes Is Nothing Then m_FireControlDistrictTypes = New InsCollection(Of Objects.SystemData.FireControlDistrictType)
            Return m_FireControlDistrictTypes
        End Get
    End Property

    Public ReadOnly Property FloodAdditionalInfoTypes As InsCollection(Of Objects.SystemData.FloodAdditionalInfoType)
        Get
            If m_FloodAdditionalInfoTypes Is Nothing Then m_FloodAdditionalInfoTypes = New InsCollection(Of Objects.SystemData.FloodAdditionalInfoType)
            Return m_FloodAdditionalInfoTypes
        End Get
    End Property

    Public ReadOnly Property FloodCauseOfLossFactorTypes As InsCollection(Of Objects.SystemData.FloodCauseOfLossFactorType)
        Get
            If m_FloodCauseOfLossFactorTypes Is Nothing Then m_FloodCauseOfLossFactorTypes = New InsCollection(Of Objects.SystemData.FloodCauseOfLossFactorType)
            Return m_FloodCauseOfLossFactorTypes
        End Get
    End Property

    Public ReadOnly Property FloodCauseOfLossTypes As InsCollection(Of Objects.SystemData.FloodCauseOfLossType)
        Get
            If m_FloodCauseOfLossTypes Is Nothing Then m_FloodCauseOfLossTypes = New InsCollection(Of Objects.SystemData.FloodCauseOfLossType)
            Return m_FloodCauseOfLossTypes
        End Get
    End Property

    Public ReadOnly Property FloodCharacteristicTypes As InsCollection(Of Objects.SystemData.FloodCharacteristicType)
        Get
            If m_FloodCharacteristicTypes Is Nothing Then m_FloodCharacteristicTypes = New InsCollection(Of Objects.SystemData.FloodCharacteristicType)
            Return m_FloodCharacteristicTypes
        End Get
    End Property

    Public ReadOnly Property FoehnWindsTypes As InsCollection(Of Objects.SystemData.FoehnWindsType)
        Get
            If m_FoehnWindsTypes Is Nothing Then m_FoehnWindsTypes = New InsCollection(Of Objects.SystemData.FoehnWindsType)
            Return m_FoehnWindsTypes
        End Get
    End Property

    Public ReadOnly Property FormAdditionalInformationOptionTypes As InsCollection(Of Objects.SystemData.FormAdditionalInformationOptionType)
        Get
            If m_FormAdditionalInformationOptionTypes Is Nothing Then m_FormAdditionalInformationOptionTypes = New InsCollection(Of Objects.SystemData.FormAdditionalInformationOptionType)
            Return m_FormAdditionalInformationOptionTypes
        End Get
    End Property

    Public ReadOnly Property FormAdditionalInformations As InsCollection(Of Objects.SystemData.FormAdditionalInformation)
        Get
            If m_FormAdditionalInformations Is Nothing Then m_FormAdditionalInformations = New InsCollection(Of Objects.SystemData.FormAdditionalInformation)
            Return m_FormAdditionalInformations
        End Get
    End Property

    ''' <summary>
    ''' The property is named FormCategory but holds FormCategoryType items. This list is not
    ''' BaseFormCategoryTypes.
    ''' </summary>
    Public ReadOnly Property FormCategory As InsCollection(Of Objects.SystemData.FormCategoryType)
        Get
            If m_FormCategory Is Nothing Then m_FormCategory = New InsCollection(Of Objects.SystemData.FormCategoryType)
            Return m_FormCategory
        End Get
    End Property

    ''' <summary>
    ''' The Form lookup below searches this list by FormId. Reading it through the lookup creates it
    ''' empty if nothing has filled it yet.
    ''' </summary>
    Public ReadOnly Property Forms As InsCollection(Of Objects.SystemData.Form)
        Get
            If m_Forms Is Nothing Then m_Forms = New InsCollection(Of Objects.SystemData.Form)
            Return m_Forms
        End Get
    End Property

    Public ReadOnly Property FormVersionRulesLinks As InsCollection(Of Objects.SystemData.FormVersionRulesLink)
        Get
            If m_FormVersionRulesLinks Is Nothing Then m_FormVersionRulesLinks = New InsCollection(Of Objects.SystemData.FormVersionRulesLink)
            Return m_FormVersionRulesLinks
        End Get
    End Property

    ''' <summary>
    ''' The FormVersion lookup below filters this list by company-state-LOB and dates.
    ''' AddFormsVersions is a different list and is never consulted by that lookup.
    ''' </summary>
    Public ReadOnly Property FormVersions As InsCollection(Of Objects.SystemData.FormVersion)
        Get
            If m_FormVersions Is Nothing Then m_FormVersions = New InsCollection(Of Objects.SystemData.FormVersion)
            Return m_FormVersions
        End Get
    End Property

    Public ReadOnly Property FuelIslandTypes As InsCollection(Of Objects.SystemData.FuelIslandType)
        Get
            If m_FuelIslandTypes Is Nothing Then m_FuelIslandTypes = New InsCollection(Of Objects.SystemData.FuelIslandType)
            Return m_FuelIslandTypes
        End Get
    End Property

    Public ReadOnly Property GearTypes As InsCollection(Of Objects.SystemData.GearType)
        Get
            If m_GearTypes Is Nothing Then m_GearTypes = New InsCollection(Of Objects.SystemData.GearType)
            Return m_GearTypes
        End Get
    End Property

    Public ReadOnly Property HazardDescriptionTypes As InsCollection(Of Objects.SystemData.HazardDescriptionType)
        Get
            If m_HazardDescriptionTypes Is Nothing Then m_HazardDescriptionTypes = New InsCollection(Of Objects.SystemData.HazardDescriptionType)
            Return m_HazardDescriptionTypes
        End Get
    End Property

    Public ReadOnly Property HigherDensityTypes As InsCollection(Of Objects.SystemData.HigherDensityType)
        Get
            If m_HigherDensityTypes Is Nothing Then m_HigherDensityTypes = New InsCollection(Of Objects.SystemData.HigherDensityType)
            Return m_HigherDensityTypes
        End Get
    End Property

    ''' <summary>
    ''' The four IAA properties have singular names but each returns a whole list whose items share
    ''' the property's name.
    ''' </summary>
    Public ReadOnly Property IAACancelReasonType As InsCollection(Of Objects.SystemData.IAACancelReasonType)
        Get
            If m_IAACancelReasonType Is Nothing Then m_IAACancelReasonType = New InsCollection(Of Objects.SystemData.IAACancelReasonType)
            Return m_IAACancelReasonType
        End Get
    End Property

    Public ReadOnly Property IAACancelVehicleDispositionType As InsCollection(Of Objects.SystemData.IAACancelVehicleDispositionType)
        Get
            If m_IAACancelVehicleDispositionType Is Nothing Then m_IAACancelVehicleDispositionType = New InsCollection(Of Objects.SystemData.IAACancelVehicleDispositionType)
            Return m_IAACancelVehicleDispositionType
        End Get
    End Property

    Public ReadOnly Property IAAInspectionServiceType As InsCollection(Of Objects.SystemData.IAAInspectionServiceType)
        Get
            If m_IAAInspectionServiceType Is Nothing Then m_IAAInspectionServiceType = New InsCollection(Of Objects.SystemData.IAAInspectionServiceType)
            Return m_IAAInspectionServiceType
        End Get
    End Property

    Public ReadOnly Property IAAVehicleType As InsCollection(Of Objects.SystemData.IAAVehicleType)
        Get
            If m_IAAVehicleType Is Nothing Then m_IAAVehicleType = New InsCollection(Of Objects.SystemData.IAAVehicleType)
            Return m_IAAVehicleType
        End Get
    End Property

    Public ReadOnly Property ICCClaimTypes As InsCollection(Of Objects.SystemData.ICCClaimType)
        Get
            If m_ICCClaimTypes Is Nothing Then m_ICCClaimTypes = New InsCollection(Of Objects.SystemData.ICCClaimType)
            Return m_ICCClaimTypes
        End Get
    End Property

    Public ReadOnly Property ICCClosedWithoutPayReasonTypes As InsCollection(Of Objects.SystemData.ICCClosedWithoutPayReasonType)
        Get
            If m_ICCClosedWithoutPayReasonTypes Is Nothing Then m_ICCClosedWithoutPayReasonTypes = New InsCollection(Of Objects.SystemData.ICCClosedWithoutPayReasonType)
            Return m_ICCClosedWithoutPayReasonTypes
        End Get
    End Property

    Public ReadOnly Property ICCFinalPaymentIndicatorTypes As InsCollection(Of Objects.SystemData.ICCFinalPaymentIndicatorType)
        Get
            If m_ICCFinalPaymentIndicatorTypes Is Nothing Then m_ICCFinalPaymentIndicatorTypes = New InsCollection(Of Objects.SystemData.ICCFinalPaymentIndicatorType)
            Return m_ICCFinalPaymentIndicatorTypes
        End Get
    End Property

    Public ReadOnly Property ICCMitigationTypes As InsCollection(Of Objects.SystemData.ICCMitigationType)
        Get
            If m_ICCMitigationTypes Is Nothing Then m_ICCMitigationTypes = New InsCollection(Of Objects.SystemData.ICCMitigationType)
            Return m_ICCMitigationTypes
        End Get
    End Property

    ''' <summary>
    ''' ImmediateFormType returns a list of ImmediateFormType items, not a single one.
    ''' </summary>
    Public ReadOnly Property ImmediateFormType As InsCollection(Of Objects.SystemData.ImmediateFormType)
        Get
            If m_ImmediateFormType Is Nothing Then m_ImmediateFormType = New InsCollection(Of Objects.SystemData.ImmediateFormType)
            Return m_ImmediateFormType
        End Get
    End Property

    Public ReadOnly Property ImpairmentBasisCodes As InsCollection(Of Objects.SystemData.ImpairmentBasisCode)
        Get
            If m_ImpairmentBasisCodes Is Nothing Then m_ImpairmentBasisCodes = New InsCollection(Of Objects.SystemData.ImpairmentBasisCode)
            Return m_ImpairmentBasisCodes
        End Get
    End Property

    ''' <summary>
    ''' The property is spelled InflationGaurds and its field m_InflationGaurds, while the item type
    ''' is InflationGuard. Callers must use the property's spelling.
    ''' </summary>
    Public ReadOnly Property InflationGaurds As InsCollection(Of Objects.SystemData.InflationGuard)
        Get
            If m_InflationGaurds Is Nothing Then m_InflationGaurds = New InsCollection(Of Objects.SystemData.InflationGuard)
            Return m_InflationGaurds
        End Get
    End Property

    Public ReadOnly Property InjuryTypeCategories As InsCollection(Of Objects.SystemData.InjuryTypeCategory)
        Get
            If m_InjuryTypeCategories Is Nothing Then m_InjuryTypeCategories = New InsCollection(Of Objects.SystemData.InjuryTypeCategory)
            Return m_InjuryTypeCategories
        End Get
    End Property

    Public ReadOnly Property InlandMarineCoverageTypes As InsCollection(Of Objects.SystemData.InlandMarineCoverageType)
        Get
            If m_InlandMarineCoverageTypes Is Nothing Then m_InlandMarineCoverageTypes = New InsCollection(Of Objects.SystemData.InlandMarineCoverageType)
            Return m_InlandMarineCoverageTypes
        End Get
    End Property

    Public ReadOnly Property InspectionInspectedBys As InsCollection(Of Objects.SystemData.InspectionInspectedBy)
        Get
            If m_InspectionInspectedBys Is Nothing Then m_InspectionInspectedBys = New InsCollection(Of Objects.SystemData.InspectionInspectedBy)
            Return m_InspectionInspectedBys
        End Get
    End Property

    Public ReadOnly Property InspectionReasonTypes As InsCollection(Of Objects.SystemData.InspectionReasonType)
        Get
            If m_InspectionReasonTypes Is Nothing Then m_InspectionReasonTypes = New InsCollection(Of Objects.SystemData.InspectionReasonType)
            Return m_InspectionReasonTypes
        End Get
    End Property

    Public ReadOnly Property InspectionStatusTypes As InsCollection(Of Objects.SystemData.InspectionStatusType)
        Get
            If m_InspectionStatusTypes Is Nothing Then m_InspectionStatusTypes = New InsCollection(Of Objects.SystemData.InspectionStatusType)
            Return m_InspectionStatusTypes
        End Get
    End Property

    Public ReadOnly Property InterfaceCategories As InsCollection(Of Objects.SystemData.InterfaceCategory)
        Get
            If m_InterfaceCategories Is Nothing Then m_InterfaceCategories = New InsCollection(Of Objects.SystemData.InterfaceCategory)
            Return m_InterfaceCategories
        End Get
    End Property

    ''' <summary>
    ''' The property name matches its item type, InterfaceSettings. Within this class the bare name
    ''' means the property.
    ''' </summary>
    Public ReadOnly Property InterfaceSettings As InsCollection(Of Objects.SystemData.InterfaceSettings)
        Get
            If m_InterfaceSettings Is Nothing Then m_InterfaceSettings = New InsCollection(Of Objects.SystemData.InterfaceSettings)
            Return m_InterfaceSettings
        End Get
    End Property

    Public ReadOnly Property InterfaceTypes As InsCollection(Of Objects.SystemData.InterfaceType)
        Get
            If m_InterfaceTypes Is Nothing Then m_InterfaceTypes = New InsCollection(Of Objects.SystemData.InterfaceType)
            Return m_InterfaceTypes
        End Get
    End Property

    Public ReadOnly Property InterfaceVendors As InsCollection(Of Objects.SystemData.InterfaceVendor)
        Get
            If m_InterfaceVendors Is Nothing Then m_InterfaceVendors = New InsCollection(Of Objects.SystemData.InterfaceVendor)
            Return m_InterfaceVendors
        End Get
    End Property

    Public ReadOnly Property ISO360ValueFoundationTypeMappings As InsCollection(Of Objects.SystemData.ISO360ValueFoundationTypeMapping)
        Get
            If m_ISO360ValueFoundationTypeMappings Is Nothing Then m_ISO360ValueFoundationTypeMappings = New InsCollection(Of Objects.SystemData.ISO360ValueFoundationTypeMapping)
            Return m_ISO360ValueFoundationTypeMappings
        End Get
    End Property

    Public ReadOnly Property KpiTypes As InsCollection(Of Objects.SystemData.KpiType)
        Get
            If m_KpiTypes Is Nothing Then m_KpiTypes = New InsCollection(Of Objects.SystemData.KpiType)
            Return m_KpiTypes
        End Get
    End Property

    Public ReadOnly Property PolicyStatusCodes As InsCollection(Of Objects.SystemData.PolicyStatusCode)
        Get
            If m_PolicyStatusCodes Is Nothing Then m_PolicyStatusCodes = New InsCollection(Of Objects.SystemData.PolicyStatusCode)
            Return m_PolicyStatusCodes
        End Get
    End Property

    Public ReadOnly Property PolicyTermTypes As InsCollection(Of Objects.SystemData.PolicyTermType)
        Get
            If m_PolicyTermTypes Is Nothing Then m_PolicyTermTypes = New InsCollection(Of Objects.SystemData.PolicyTermType)
            Return m_PolicyTermTypes
        End Get
    End Property

    Public ReadOnly Property PolicyUnderwritingCodeTypes As InsCollection(Of Objects.SystemData.PolicyUnderwritingCodeType)
        Get
            If m_PolicyUnderwritingCodeTypes Is Nothing Then m_PolicyUnderwritingCodeTypes = New InsCollection(Of Objects.SystemData.PolicyUnderwritingCodeType)
            Return m_PolicyUnderwritingCodeTypes
        End Get
    End Property

    Public ReadOnly Property PolicyUnderwritingTabs As InsCollection(Of Objects.SystemData.PolicyUnderwritingTab)
        Get
            If m_PolicyUnderwritingTabs Is Nothing Then m_PolicyUnderwritingTabs = New InsCollection(Of Objects.SystemData.PolicyUnderwritingTab)
            Return m_PolicyUnderwritingTabs
        End Get
    End Property

    Public ReadOnly Property PPCMatchTypes As InsCollection(Of Objects.SystemData.PPCMatchType)
        Get
            If m_PPCMatchTypes Is Nothing Then m_PPCMatchTypes = New InsCollection(Of Objects.SystemData.PPCMatchType)
            Return m_PPCMatchTypes
        End Get
    End Property

    Public ReadOnly Property Prefixes As InsCollection(Of Objects.SystemData.Prefix)
        Get
            If m_Prefixes Is Nothing Then m_Prefixes = New InsCollection(Of Objects.SystemData.Prefix)
            Return m_Prefixes
        End Get
    End Property

    Public ReadOnly Property PremiumBases As InsCollection(Of Objects.SystemData.PremiumBasis)
        Get
            If m_PremiumBases Is Nothing Then m_PremiumBases = New InsCollection(Of Objects.SystemData.PremiumBasis)
            Return m_PremiumBases
        End Get
    End Property

    Public ReadOnly Property PrinterTypes As InsCollection(Of Objects.SystemData.PrinterType)
        Get
            If m_PrinterTypes Is Nothing Then m_PrinterTypes = New InsCollection(Of Objects.SystemData.PrinterType)
            Return m_PrinterTypes
        End Get
    End Property

    ''' <summary>
    ''' The list suffix is part of the property name. The items are PrintExportStatus objects.
    ''' </summary>
    Public ReadOnly Property PrintExportStatusList As InsCollection(Of Objects.SystemData.PrintExportStatus)
        Get
            If m_PrintExportStatusList Is Nothing Then m_PrintExportStatusList = New InsCollection(Of Objects.SystemData.PrintExportStatus)
            Return m_PrintExportStatusList
        End Get
    End Property

    Public ReadOnly Property PrintFormTypes As InsCollection(Of Objects.SystemData.PrintFormType)
        Get
            ' The backing field is m_PrintFormType, singular, while the property is
            ' PrintFormTypes. Direct uses of the field need the singular name.
            If m_PrintFormType Is Nothing Then m_PrintFormType = New InsCollection(Of Objects.SystemData.PrintFormType)
            Return m_PrintFormType
        End Get
    End Property

    Public ReadOnly Property PrintReasons As InsCollection(Of Objects.SystemData.PrintReason)
        Get
            If m_PrintReasons Is Nothing Then m_PrintReasons = New InsCollection(Of Objects.SystemData.PrintReason)
            Return m_PrintReasons
        End Get
    End Property

    Public ReadOnly Property PrintRecipients As InsCollection(Of Objects.SystemData.PrintRecipient)
        Get
            If m_PrintRecipients Is Nothing Then m_PrintRecipients = New InsCollection(Of Objects.SystemData.PrintRecipient)
            Return m_PrintRecipients
        End Get
    End Property

    Public ReadOnly Property PrintRules As InsCollection(Of Objects.SystemData.PrintRule)
        Get
            If m_PrintRules Is Nothing Then m_PrintRules = New InsCollection(Of Objects.SystemData.PrintRule)
            Return m_PrintRules
        End Get
    End Property

    Public ReadOnly Property PrintSorts As InsCollection(Of Objects.SystemData.PrintSort)
        Get
            If m_PrintSorts Is Nothing Then m_PrintSorts = New InsCollection(Of Objects.SystemData.PrintSort)
            Return m_PrintSorts
        End Get
    End Property

    Public ReadOnly Property PrintTypes As InsCollection(Of Objects.SystemData.PrintType)
        Get
            If m_PrintTypes Is Nothing Then m_PrintTypes = New InsCollection(Of Objects.SystemData.PrintType)
            Return m_PrintTypes
        End Get
    End Property

    Public ReadOnly Property ProgramTypeExcludedCoverageCodeLinks As InsCollection(Of Objects.SystemData.ProgramTypeExcludedCoverageCodeLink)
        Get
            If m_ProgramTypeExcludedCoverageCodeLinks Is Nothing Then m_ProgramTypeExcludedCoverageCodeLinks = New InsCollection(Of Objects.SystemData.ProgramTypeExcludedCoverageCodeLink)
            Return m_ProgramTypeExcludedCoverageCodeLinks
        End Get
    End Property

    Public ReadOnly Property QuoteSources As InsCollection(Of Objects.SystemData.QuoteSource)
        Get
            If m_QuoteSources Is Nothing Then m_QuoteSources = New InsCollection(Of Objects.SystemData.QuoteSource)
            Return m_QuoteSources
        End Get
    End Property

    Public ReadOnly Property QuoteTypes As InsCollection(Of Objects.SystemData.QuoteType)
        Get
            If m_QuoteTypes Is Nothing Then m_QuoteTypes = New InsCollection(Of Objects.SystemData.QuoteType)
            Return m_QuoteTypes
        End Get
    End Property

    Public ReadOnly Property RatingVersions As InsCollection(Of Objects.SystemData.RatingVersion)
        Get
            If m_RatingVersions Is Nothing Then m_RatingVersions = New InsCollection(Of Objects.SystemData.RatingVersion)
            Return m_RatingVersions
        End Get
    End Property

    Public ReadOnly Property RecipientTypeFormVersionLinks As InsCollection(Of Objects.SystemData.RecipientTypeFormVersionLink)
        Get
            If m_RecipientTypeFormVersionLinks Is Nothing Then m_RecipientTypeFormVersionLinks = New InsCollection(Of Objects.SystemData.RecipientTypeFormVersionLink)
            Return m_RecipientTypeFormVersionLinks
        End Get
    End Property

    Public ReadOnly Property RecipientTypes As InsCollection(Of Objects.SystemData.RecipientType)
        Get
            If m_RecipientTypes Is Nothing Then m_RecipientTypes = New InsCollection(Of Objects.SystemData.RecipientType)
            Return m_RecipientTypes
        End Get
    End Property

    Public ReadOnly Property Recoupments As InsCollection(Of Objects.SystemData.Recoupment)
        Get
            If m_Recoupments Is Nothing Then m_Recoupments = New InsCollection(Of Objects.SystemData.Recoupment)
            Return m_Recoupments
        End Get
    End Property

    Public ReadOnly Property RecoupmentTypes As InsCollection(Of Objects.SystemData.RecoupmentType)
        Get
            If m_RecoupmentTypes Is Nothing Then m_RecoupmentTypes = New InsCollection(Of Objects.SystemData.RecoupmentType)
            Return m_RecoupmentTypes
        End Get
    End Property

    Public ReadOnly Property ReinstatementRules As InsCollection(Of Objects.SystemData.ReinstatementRule)
        Get
            If m_ReinstatementRules Is Nothing Then m_ReinstatementRules = New InsCollection(Of Objects.SystemData.ReinstatementRule)
            Return m_ReinstatementRules
        End Get
    End Property

    Public ReadOnly Property ReinsuranceASLs As InsCollection(Of Objects.SystemData.ReinsuranceASL)
        Get
            If m_ReinsuranceASLs Is Nothing Then m_ReinsuranceASLs = New InsCollection(Of Objects.SystemData.ReinsuranceASL)
            Return m_ReinsuranceASLs
        End Get
    End Property

    Public ReadOnly Property ReinsuranceCompanyTypes As InsCollection(Of Objects.SystemData.ReinsuranceCompanyType)
        Get
            If m_ReinsuranceCompanyTypes Is Nothing Then m_ReinsuranceCompanyTypes = New InsCollection(Of Objects.SystemData.ReinsuranceCompanyType)
            Return m_ReinsuranceCompanyTypes
        End Get
    End Property

    Public ReadOnly Property ReinsuranceParameterTypes As InsCollection(Of Objects.SystemData.ReinsuranceParameterType)
        Get
            If m_ReinsuranceParameterTypes Is Nothing Then m_ReinsuranceParameterTypes = New InsCollection(Of Objects.SystemData.ReinsuranceParameterType)
            Return m_ReinsuranceParameterTypes
        End Get
    End Property

    Public ReadOnly Property ReinsuranceStatuses As InsCollection(Of Objects.SystemData.ReinsuranceStatus)
        Get
            If m_ReinsuranceStatuses Is Nothing Then m_ReinsuranceStatuses = New InsCollection(Of Objects.SystemData.ReinsuranceStatus)
            Return m_ReinsuranceStatuses
        End Get
    End Property

    Public ReadOnly Property ReinsuranceTerminationMethods As InsCollection(Of Objects.SystemData.ReinsuranceTerminationMethod)
        Get
            If m_ReinsuranceTerminationMethods Is Nothing Then m_ReinsuranceTerminationMethods = New InsCollection(Of Objects.SystemData.ReinsuranceTerminationMethod)
            Return m_ReinsuranceTerminationMethods
        End Get
    End Property

    Public ReadOnly Property ReinsuranceTypes As InsCollection(Of Objects.SystemData.ReinsuranceType)
        Get
            If m_ReinsuranceTypes Is Nothing Then m_ReinsuranceTypes = New InsCollection(Of Objects.SystemData.ReinsuranceType)
            Return m_ReinsuranceTypes
        End Get
    End Property

    ''' <summary>
    ''' The relationshiptypes for a language (RelationshipTypes_es, RelationshipTypes_fr), or the base list.
    ''' </summary>
    Public ReadOnly Property RelationshipTypes(Optional ByVal language As String = Nothing) As InsCollection(Of Objects.SystemData.RelationshipType)
        Get
            ' Like Countries, this getter keeps no field of its own and defers wholly to
            ' LocalizedCollection, passing language through unchanged.
            Return LocalizedCollection(Of Objects.SystemData.RelationshipType)(language)
        End Get
    End Property

    Public ReadOnly Property ReportingMediumTypes As InsCollection(Of Objects.SystemData.ReportingMediumType)
        Get
            If m_ReportingMediumTypes Is Nothing Then m_ReportingMediumTypes = New InsCollection(Of Objects.SystemData.ReportingMediumType)
            Return m_ReportingMediumTypes
        End Get
    End Property

    Public ReadOnly Property ReportLevels As InsCollection(Of Objects.SystemData.ReportLevel)
        Get
            If m_ReportLevels Is Nothing Then m_ReportLevels = New InsCollection(Of Objects.SystemData.ReportLevel)
            Return m_ReportLevels
        End Get
    End Property

    Public ReadOnly Property Reports As InsCollection(Of Objects.SystemData.Report)
        Get
            If m_Reports Is Nothing Then m_Reports = New InsCollection(Of Objects.SystemData.Report)
            Return m_Reports
        End Get
    End Property

    Public ReadOnly Property ReprintLocations As InsCollection(Of Objects.SystemData.ReprintLocation)
        Get
            If m_ReprintLocations Is Nothing Then m_ReprintLocations = New InsCollection(Of Objects.SystemData.ReprintLocation)
            Return m_ReprintLocations
        End Get
    End Property

    Public ReadOnly Property RequiredDocumentTypes As InsCollection(Of Objects.SystemData.RequiredDocumentType)
        Get
            If m_RequiredDocumentTypes Is Nothing Then m_RequiredDocumentTypes = New InsCollection(Of Objects.SystemData.RequiredDocumentType)
            Return m_RequiredDocumentTypes
        End Get
    End Property

    Public ReadOnly Property RestrictedPolicyTypes As InsCollection(Of Objects.SystemData.RestrictedPolicyType)
        Get
            If m_RestrictedPolicyTypes Is Nothing Then m_RestrictedPolicyTypes = New InsCollection(Of Objects.SystemData.RestrictedPolicyType)
            Return m_RestrictedPolicyTypes
        End Get
    End Property

    Public ReadOnly Property RiskGradeDefinitionTypes As InsCollection(Of Objects.SystemData.RiskGradeDefinitionType)
        Get
            If m_RiskGradeDefinitionTypes Is Nothing Then m_RiskGradeDefinitionTypes = New InsCollection(Of Objects.SystemData.RiskGradeDefinitionType)
            Return m_RiskGradeDefinitionTypes
        End Get
    End Property

    Public ReadOnly Property RiskGradeLookupNAICSTypeLinks As InsCollection(Of Objects.SystemData.RiskGradeLookupNAICSTypeLink)
        Get
            If m_RiskGradeLookupNAICSTypeLinks Is Nothing Then m_RiskGradeLookupNAICSTypeLinks = New InsCollection(Of Objects.SystemData.RiskGradeLookupNAICSTypeLink)
            Return m_RiskGradeLookupNAICSTypeLinks
        End Get
    End Property

    Public ReadOnly Property RiskGradeLookups As InsCollection(Of Objects.SystemData.RiskGradeLookup)
        Get
            If m_RiskGradeLookups Is Nothing Then m_RiskGradeLookups = New InsCollection(Of Objects.SystemData.RiskGradeLookup)
            Return m_RiskGradeLookups
        End Get
    End Property

    Public ReadOnly Property RoundTos As InsCollection(Of Objects.SystemData.RoundTo)
        Get
            If m_RoundTos Is Nothing Then m_RoundTos = New InsCollection(Of Objects.SystemData.RoundTo)
            Return m_RoundTos
        End Get
    End Property

    Public ReadOnly Property SAQStatusTypes As InsCollection(Of Objects.SystemData.SAQStatusType)
        Get
            If m_SAQStatusTypes Is Nothing Then m_SAQStatusTypes = New InsCollection(Of Objects.SystemData.SAQStatusType)
            Return m_SAQStatusTypes
        End Get
    End Property

    ''' <summary>
    ''' The SDM prefix appears only on the property. The items are
    ''' Objects.SystemData.ExtendedProperties, not ExtendedDatabaseProperties.
    ''' </summary>
    Public ReadOnly Property SDMExtendedProperties As InsCollection(Of Objects.SystemData.ExtendedProperties)
        Get
            If m_SDMExtendedProperties Is Nothing Then m_SDMExtendedProperties = New InsCollection(Of Objects.SystemData.ExtendedProperties)
            Return m_SDMExtendedProperties
        End Get
    End Property

    ''' <summary>
    ''' SearchTypeCollection and SearchTypeFieldConfigurationCollection are separate lists, each
    ''' with its own field.
    ''' </summary>
    Public ReadOnly Property SearchTypeCollection As InsCollection(Of Objects.SystemData.SearchType)
        Get
            If m_SearchTypeCollection Is Nothing Then m_SearchTypeCollection = New InsCollection(Of Objects.SystemData.SearchType)
            Return m_SearchTypeCollection
        End Get
    End Property

    Public ReadOnly Property SearchTypeFieldConfigurationCollection As InsCollection(Of Objects.SystemData.SearchTypeFieldConfiguration)
        Get
            If m_SearchTypeFieldConfigurationCollection Is Nothing Then m_SearchTypeFieldConfigurationCollection = New InsCollection(Of Objects.SystemData.SearchTypeFieldConfiguration)
            Return m_SearchTypeFieldConfigurationCollection
        End Get
    End Property

    Public ReadOnly Property SequenceResetTypes As InsCollection(Of Objects.SystemData.SequenceResetType)
        Get
            If m_SequenceResetTypes Is Nothing Then m_SequenceResetTypes = New InsCollection(Of Objects.SystemData.SequenceResetType)
            Return m_SequenceResetTypes
        End Get
    End Property

    Public ReadOnly Property SexCategories As InsCollection(Of Objects.SystemData.SexCategory)
        Get
            If m_SexCategories Is Nothing Then m_SexCategories = New InsCollection(Of Objects.SystemData.SexCategory)
            Return m_SexCategories
        End Get
    End Property

    Public ReadOnly Property Sexes As InsCollection(Of Objects.SystemData.Sex)
        Get
            If m_Sexes Is Nothing Then m_Sexes = New InsCollection(Of Objects.SystemData.Sex)
            Return m_Sexes
        End Get
    End Property

    Public ReadOnly Property ShellVersions As InsCollection(Of Objects.SystemData.ShellVersion)
        Get
            If m_ShellVersions Is Nothing Then m_ShellVersions = New InsCollection(Of Objects.SystemData.ShellVersion)
            Return m_ShellVersions
        End Get
    End Property

    Public ReadOnly Property SICTypes As InsCollection(Of Objects.SystemData.SICType)
        Get
            If m_SICTypes Is Nothing Then m_SICTypes = New InsCollection(Of Objects.SystemData.SICType)
            Return m_SICTypes
        End Get
    End Property

    ''' <summary>
    ''' The states for a language (States_es, States_fr), or the base list.
    ''' </summary>
    Public ReadOnly Property States(Optional ByVal language As String = Nothing) As InsCollection(Of Objects.SystemData.State)
        Get
            ' States, Countries and RelationshipTypes are the only properties shown here that take
            ' a language argument. Each passes it straight to LocalizedCollection.
            Return LocalizedCollection(Of Objects.SystemData.State)(language)
        End Get
    End Property

    Public ReadOnly Property StaticDataConfigurationTypeExclusionVersions As InsCollection(Of Objects.SystemData.StaticDataConfigurationTypeExclusionVersion)
        Get
            If m_StaticDataConfigurationTypeExclusionVersions Is Nothing Then m_StaticDataConfigurationTypeExclusionVersions = New InsCollection(Of Objects.SystemData.StaticDataConfigurationTypeExclusionVersion)
            Return m_StaticDataConfigurationTypeExclusionVersions
        End Get
    End Property

    Public ReadOnly Property TransSources As InsCollection(Of Objects.SystemData.TransSource)
        Get
            If m_TransSources Is Nothing Then m_TransSources = New InsCollection(Of Objects.SystemData.TransSource)
            Return m_TransSources
        End Get
    End Property

    ''' <summary>
    ''' These are TransType items held as data. The FormVersion lookup below takes an
    ''' Enums.TransType value instead and never reads this list.
    ''' </summary>
    Public ReadOnly Property TransTypes As InsCollection(Of Objects.SystemData.TransType)
        Get
            If m_TransTypes Is Nothing Then m_TransTypes = New InsCollection(Of Objects.SystemData.TransType)
            Return m_TransTypes
        End Get
    End Property

    Public ReadOnly Property TransUnionMisMatchLookups As InsCollection(Of Objects.SystemData.TransUnionMisMatchLookup)
        Get
            If m_TransUnionMisMatchLookups Is Nothing Then m_TransUnionMisMatchLookups = New InsCollection(Of Objects.SystemData.TransUnionMisMatchLookup)
            Return m_TransUnionMisMatchLookups
        End Get
    End Property

    Public ReadOnly Property TypeBureaus As InsCollection(Of Objects.SystemData.TypeBureau)
        Get
            If m_TypeBureaus Is Nothing Then m_TypeBureaus = New InsCollection(Of Objects.SystemData.TypeBureau)
            Return m_TypeBureaus
        End Get
    End Property

    Public ReadOnly Property TypeOfSettlementLossConditionCodes As InsCollection(Of Objects.SystemData.TypeOfSettlementLossConditionCode)
        Get
            If m_TypeOfSettlementLossConditionCodes Is Nothing Then m_TypeOfSettlementLossConditionCodes = New InsCollection(Of Objects.SystemData.TypeOfSettlementLossConditionCode)
            Return m_TypeOfSettlementLossConditionCodes
        End Get
    End Property

    Public ReadOnly Property UnderwritingVersions As InsCollection(Of Objects.SystemData.UnderwritingVersion)
        Get
            If m_UnderwritingVersions Is Nothing Then m_UnderwritingVersions = New InsCollection(Of Objects.SystemData.UnderwritingVersion)
            Return m_UnderwritingVersions
        End Get
    End Property

    ''' <summary>
    ''' UserCategory, though singular, returns the full list of UserCategory items.
    ''' </summary>
    Public ReadOnly Property UserCategory As InsCollection(Of Objects.SystemData.UserCategory)
        Get
            If m_UserCategory Is Nothing Then m_UserCategory = New InsCollection(Of Objects.SystemData.UserCategory)
            Return m_UserCategory
        End Get
    End Property

    Public ReadOnly Property ValidationMessageTypes As InsCollection(Of Objects.SystemData.ValidationMessageType)
        Get
            If m_ValidationMessageTypes Is Nothing Then m_ValidationMessageTypes = New InsCollection(Of Objects.SystemData.ValidationMessageType)
            Return m_ValidationMessageTypes
        End Get
    End Property

    ''' <summary>
    ''' VehicleInfoLookupType returns a list of VehicleInfoLookupType items. The bare name within
    ''' this class means the property.
    ''' </summary>
    Public ReadOnly Property VehicleInfoLookupType As InsCollection(Of Objects.SystemData.VehicleInfoLookupType)
        Get
            If m_VehicleInfoLookupType Is Nothing Then m_VehicleInfoLookupType = New InsCollection(Of Objects.SystemData.VehicleInfoLookupType)
            Return m_VehicleInfoLookupType
        End Get
    End Property

    Public ReadOnly Property VehicleLocationTypes As InsCollection(Of Objects.SystemData.VehicleLocationType)
        Get
            If m_VehicleLocationTypes Is Nothing Then m_VehicleLocationTypes = New InsCollection(Of Objects.SystemData.VehicleLocationType)
            Return m_VehicleLocationTypes
        End Get
    End Property

    ''' <summary>
    ''' The Version lookup below searches only this list. RatingVersions, UnderwritingVersions and
    ''' ShellVersions are separate lists that it never reads.
    ''' </summary>
    Public ReadOnly Property Versions As InsCollection(Of Objects.SystemData.Version)
        Get
            If m_Versions Is Nothing Then m_Versions = New InsCollection(Of Objects.SystemData.Version)
            Return m_Versions
        End Get
    End Property

#End Region

#Region " Lookups "

    ''' <summary>
    ''' The version with this id, or Nothing.
    ''' </summary>
    Public ReadOnly Property Version(ByVal versionId As Integer) As Objects.SystemData.Version
        Get
            ' The lookup reads Versions through its property, so a call made before any loading
            ' searches a freshly created empty list rather than failing on a Nothing field. The
            ' only test applied to each item is VersionId equal to versionId; which item comes
            ' back when several share an id is left to ItemByKey.
            Return Versions.ItemByKey(Function(x) x.VersionId = versionId)
        End Get
    End Property

    ''' <summary>
    ''' The form with this id, or Nothing.
    ''' </summary>
    Public ReadOnly Property Form(ByVal formId As Integer) As Objects.SystemData.Form
        Get
            ' The lookup goes through the Forms property, so an unloaded list is first created
            ' empty. Items are matched on FormId alone.
            Return Forms.ItemByKey(Function(x) x.FormId = formId)
        End Get
    End Property

    ''' <summary>
    ''' The form versions of a company-state-LOB in effect on a date for a transaction type:
    ''' renewal transactions (renewal, renewal offer, renewal underwriting) use the renewal
    ''' effective and expiration dates, every other transaction the new business dates. Both ends
    ''' count, by day.
    ''' </summary>
    Public ReadOnly Property FormVersion(ByVal transactionTypeId As Enums.TransType, ByVal companyStateLobId As Integer, ByVal effectiveDate As Date) As InsCollection(Of Objects.SystemData.FormVersion)
        Get
            ' Only Renew, RenewalOffer and RenewalUnderwriting count as renewals; every other
            ' Enums.TransType value takes the new-business dates. The test runs once per call,
            ' before filtering, so each item is then checked against just one of its two date
            ' windows.
            Dim isRenewal = transactionTypeId = Enums.TransType.Renew OrElse transactionTypeId = Enums.TransType.RenewalOffer OrElse transactionTypeId = Enums.TransType.RenewalUnderwriting
            ' AndAlso makes CompanyStateLobId the first gate, so the date comparisons run only for
            ' rows of the requested company-state-LOB. Each date is cut to its day with .Date,
            ' which makes both ends inclusive whatever the times are. For example, with a
            ' RenewalOffer on day D at 14:00 and companyStateLobId 12: a row with lob 12 whose
            ' renewal window runs from D-365 to D at 00:00 is kept; a row with lob 12 whose
            ' renewal window starts on D+1 is dropped; a row with lob 7 is dropped before any date
            ' is read. Nothing here limits the result to one row, so overlapping windows all come
            ' back.
            Return FormVersions.Filter(Function(x) x.CompanyStateLobId = companyStateLobId AndAlso
                                           If(isRenewal,
                                              x.RenewalEffectiveDate.Date <= effectiveDate.Date AndAlso x.RenewalExpirationDate.Date >= effectiveDate.Date,
                                              x.NewEffectiveDate.Date <= effectiveDate.Date AndAlso x.NewExpirationDate.Date >= effectiveDate.Date))
        End Get
    End Property

    ''' <summary>
    ''' The company-state-LOB of a company, state and line of business, or Nothing.
    ''' </summary>
    Public ReadOnly Property CompanyStateLob(ByVal companyId As Integer, ByVal stateId As Integer, ByVal lobId As Integer) As Objects.SystemData.CompanyStateLOB
        Get
            ' A row matches only when all three ids agree. Because companyId, stateId and lobId
            ' are all Integer, passing them in the wrong order still compiles but searches for a
            ' different combination. The lookup reads CompanyStateLobs, so before loading it
            ' searches an empty list.
            Return CompanyStateLobs.ItemByKey(Function(x) x.CompanyId = companyId AndAlso x.StateId = stateId AndAlso x.LobId = lobId)
        End Get
    End Property


#End Region

End Class
End Namespace
