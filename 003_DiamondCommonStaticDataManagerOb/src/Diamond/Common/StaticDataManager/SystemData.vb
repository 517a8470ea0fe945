Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.ErrorHandling
Imports System.Data.SqlClient
Imports System.Xml.XPath
Imports Diamond.Common.Objects
Imports Ralrolor.RuleEngine.Common
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.Web.Services
Imports Diamond.Common.Services
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports System.Web
Imports System.Drawing
Imports System.Drawing.Imaging
Imports Newtonsoft.Json

Namespace Global.Diamond.Common.StaticDataManager

    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType("GetKnownTypes")>
    Partial Public Class SystemData
        Inherits DataObjectBase

#Region " Private Variables "

        ''' <summary>
        ''' Data contract that carries every cached lookup list as a private field. Only fields
        ''' marked DataMember are serialized. Each one travels under its Name rather than its field
        ''' name, so a field can be renamed without effect on the wire. Changing a Name breaks any
        ''' client that still expects the old one.
        ''' </summary>
        <DataMember(Name:="ACDAppraiserTypes")>
        Private m_ACDAppraiserTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ACDAppraiserType)
        ''' <summary>
        ''' Each list below starts as Nothing, because no field has an initializer. The data
        ''' contract serializer creates the object without running a constructor, so a member that
        ''' an incoming payload leaves out also stays Nothing. Code that reads any of these lists
        ''' has to handle Nothing as well as an empty collection.
        ''' </summary>
        <DataMember(Name:="ACDAssignmentTypes")> Private m_ACDAssignmentTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ACDAssignmentType)
        ''' <summary>
        ''' The ACD lists sort among themselves at the letters after 'ACD'. ACDAppraiserTypes comes
        ''' before ACDAssignmentTypes because 'p' (112) is below 's' (115).
        ''' ACDClaimAppraisalStatuses comes before ACDClaimTypes because 'A' (65) is below 'T' (84).
        ''' </summary>
        <DataMember(Name:="ACDClaimAppraisalStatuses")> Private m_ACDClaimAppraisalStatuses As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ACDClaimAppraisalStatus)
        <DataMember(Name:="ACDClaimTypes")> Private m_ACDClaimTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ACDClaimType)
        ''' <summary>
        ''' Member order on the wire comes from the Names, so a new list can be declared anywhere in
        ''' this region. Its Name must be unique within the class, because two members with the same
        ''' Name make the data contract serializer reject the whole type.
        ''' </summary>
        <DataMember(Name:="ActLossConditionCodes")> Private m_ActLossConditionCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ActLossConditionCode)
        ''' <summary>
        ''' The wire name is the singular AddFormsVersion while the field is plural. Keep the Name
        ''' exactly as written so existing payloads still bind.
        ''' </summary>
        <DataMember(Name:="AddFormsVersion")> Private m_AddFormsVersions As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AddFormsVersion)
        ''' <summary>
        ''' AddFormsVersion is written before both AdditionalInterest lists. After the shared 'Add',
        ''' 'F' (70) is lower than 'i' (105).
        ''' </summary>
        <DataMember(Name:="AdditionalInterestGroupTypes")> Private m_AdditionalInterestGroupTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AdditionalInterestGroupType)
        <DataMember(Name:="AdditionalInterestListHistoryTypes")> Private m_AdditionalInterestListHistoryTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AdditionalInterestListHistoryType)
        <DataMember(Name:="Affiliations")> Private m_Affiliations As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Affiliation)
        ''' <summary>
        ''' The eleven Agency lists already stand in ordinal order of their Names, so they are
        ''' written as declared. The last pair, AgencyTerritoryType and AgencyTypes, is decided at
        ''' 'e' (101) against 'y' (121).
        ''' </summary>
        <DataMember(Name:="AgencyBookTransferTypes")> Private m_AgencyBookTransferTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AgencyBookTransferType)
        ''' <summary>
        ''' No DataMember in this class sets IsRequired, EmitDefaultValue or Order, so the
        ''' serializer defaults apply to every member. A list left as Nothing is still written, as
        ''' an empty element marked nil. A missing element is accepted on read. Each member's
        ''' position comes from the ordinal sort of Names.
        ''' </summary>
        <DataMember(Name:="AgencyCommissionDetailTypes")> Private m_AgencyCommissionDetailTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AgencyCommissionDetailType)
        <DataMember(Name:="AgencyCommissionTypes")> Private m_AgencyCommissionTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AgencyCommissionType)
        <DataMember(Name:="AgencyInsideSalesRepresentatives")> Private m_AgencyInsideSalesRepresentatives As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AgencyInsideSalesRepresentative)
        ''' <summary>
        ''' The Name is singular and the field plural. Only the Name reaches the wire.
        ''' </summary>
        <DataMember(Name:="AgencyKeyMarketingAreaType")> Private m_AgencyKeyMarketingAreaTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AgencyKeyMarketingAreaType)
        ''' <summary>
        ''' The element type comes from the Administration namespace under Objects.SystemData, as do
        ''' the element types of Authorities and AuthorityGroups. The CLR namespace does not affect
        ''' where a member is written. Only the Name does.
        ''' </summary>
        <DataMember(Name:="AgencyLookups")> Private m_AgencyLookups As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Administration.AgencyLookup)
        <DataMember(Name:="AgencyManagementSystems")> Private m_AgencyManagementSystems As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AgencyManagementSystems)
        <DataMember(Name:="AgencyPaymentTypes")> Private m_AgencyPaymentTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AgencyPaymentType)
        ''' <summary>
        ''' The Serializable attribute lets a formatter that copies every field carry this object
        ''' too. On that path every element type held in these lists must also be marked
        ''' serializable, or serialization fails at run time.
        ''' </summary>
        <DataMember(Name:="AgencyProfileTypes")> Private m_AgencyProfileTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AgencyProfileType)
        ''' <summary>
        ''' The Name is singular and the field plural. Only the Name reaches the wire.
        ''' </summary>
        <DataMember(Name:="AgencyTerritoryType")> Private m_AgencyTerritoryTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AgencyTerritoryType)
        ''' <summary>
        ''' Any data members declared by DataObjectBase are written before all members of this
        ''' class, whatever their Names. The ordinal sort applies to each class in the hierarchy
        ''' separately.
        ''' </summary>
        <DataMember(Name:="AgencyTypes")> Private m_AgencyTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AgencyType)
        ''' <summary>
        ''' Declared after AircraftTypes, but serialized much earlier. APlusMatchTypes sorts ahead
        ''' of every Name whose second letter is lowercase, because 'P' (80) is below 'a' (97)
        ''' through 'z' (122).
        ''' </summary>
        <DataMember(Name:="APlusMatchTypes")> Private m_APlusMatchTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.APlusMatchType)
        ''' <summary>
        ''' After the Agency lists the A block continues in declared order by second letter: Annual
        ''' ('n'), Article ('r'), Attachment ('t'), then Auction, Authority and Auto ('u'), and
        ''' Average ('v'). ASLs, declared inside this run, is the one member written elsewhere.
        ''' </summary>
        <DataMember(Name:="AnnualAggregateCoverages")> Private m_AnnualAggregateCoverages As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AnnualAggregateCoverages)
        ''' <summary>
        ''' The class carries DataContract, so Json.NET also writes only the DataMember fields,
        ''' private as they are, and uses each Name as the JSON property name. Renaming a field
        ''' therefore leaves JSON clients unaffected as well.
        ''' </summary>
        <DataMember(Name:="ArticleFlagTypes")> Private m_ArticleFlagTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ArticleFlagType)
        <DataMember(Name:="ArticlePriorityTypes")> Private m_ArticlePriorityTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ArticlePriorityType)
        <DataMember(Name:="ArticleTypes")> Private m_ArticleTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ArticleType)
        ''' <summary>
        ''' ASLs is written near the start of the payload, directly after APlusMatchTypes. Its 'S'
        ''' (83) is above 'P' (80) but below every lowercase second letter.
        ''' </summary>
        <DataMember(Name:="ASLs")> Private m_ASLs As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ASL)
        <DataMember(Name:="AttachmentLevels")> Private m_AttachmentLevels As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AttachmentLevel)
        ''' <summary>
        ''' After 'Auction' the four Auction Names split on 'D' (68), 'P' (80), 'S' (83) and 'T'
        ''' (84), which matches the order they are declared in.
        ''' </summary>
        <DataMember(Name:="AuctionDeliveryTypes")> Private m_AuctionDeliveryTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AuctionDeliveryType)
        <DataMember(Name:="AuctionPickupLocationTypes")> Private m_AuctionPickupLocationTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AuctionPickupLocationType)
        <DataMember(Name:="AuctionStatusTypes")> Private m_AuctionStatusTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AuctionStatusType)
        <DataMember(Name:="AuctionTypes")> Private m_AuctionTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AuctionType)
        ''' <summary>
        ''' Authorities is written before AuthorityGroups. Both start with 'Authorit', and the next
        ''' letters are 'i' (105) and 'y' (121). A data contract reader binds elements only in this
        ''' sorted sequence, and an element that arrives after its slot has passed is ignored,
        ''' leaving the member Nothing.
        ''' </summary>
        <DataMember(Name:="Authorities")> Private m_Authorities As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Administration.Authority)
        <DataMember(Name:="AuthorityGroups")> Private m_AuthorityGroups As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Administration.AuthorityGroup)
        <DataMember(Name:="AutoCheckActivityCodes")> Private m_AutoCheckActivityCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AutoCheckActivityCode)
        <DataMember(Name:="AutoDiscoveryRejectReasonTypes")> Private m_AutoDiscoveryRejectReasonTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AutoDiscoveryRejectReasonType)
        ''' <summary>
        ''' AutomaticRenewalOptions is declared between AutoDiscoveryRejectReasonTypes and
        ''' AutoSymbolTypes but is written after AutoSymbolTypes. After 'Auto', the uppercase 'C'
        ''' (67), 'D' (68) and 'S' (83) all come before the lowercase 'm' (109).
        ''' </summary>
        <DataMember(Name:="AutomaticRenewalOptions")> Private m_AutomaticRenewalOptions As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AutomaticRenewalOptions)
        <DataMember(Name:="AutoSymbolTypes")> Private m_AutoSymbolTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AutoSymbolType)
        ''' <summary>
        ''' AverageWeeklyWageCodes closes the A block, because its 'v' (118) follows the 'u' (117)
        ''' of the Auction, Authority and Auto Names.
        ''' </summary>
        <DataMember(Name:="AverageWeeklyWageCodes")> Private m_AverageWeeklyWageCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.AverageWeeklyWageCode)
        <DataMember(Name:="BankAccountTypes")> Private m_BankAccountTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.BankAccountType)
        ''' <summary>
        ''' BankAccountTypes and the two Base lists keep declared order. At the third letter 'n'
        ''' (110) precedes 's' (115). After 'Base', 'F' (70) precedes 'V' (86).
        ''' </summary>
        <DataMember(Name:="BaseFormCategoryTypes")> Private m_BaseFormCategoryTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.BaseFormCategoryType)
        ''' <summary>
        ''' The Name is plural and the field singular. Clients bind to BaseValidationTypeLevels, so
        ''' the field name can change independently.
        ''' </summary>
        <DataMember(Name:="BaseValidationTypeLevels")> Private m_BaseValidationTypeLevel As InsCollection(Of Common.StaticDataManager.Objects.SystemData.BaseValidationTypeLevel)
        ''' <summary>
        ''' The two Benefit lists share 'Benefit' and then split on 'O' (79) and 'P' (80), so
        ''' BenefitOffsetCodes is written first.
        ''' </summary>
        <DataMember(Name:="BenefitOffsetCodes")> Private m_BenefitOffsetCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.BenefitOffsetCode)
        ''' <summary>
        ''' The Name is singular and the field plural. Only the Name reaches the wire.
        ''' </summary>
        <DataMember(Name:="BenefitPaymentToType")> Private m_BenefitPaymentToTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.BenefitPaymentToType)
        ''' <summary>
        ''' BillingObjects, declared at the end of the region, is written between this list and the
        ''' BillingPayPlan lists. After 'Billing', 'I' (73) is below 'O' (79), and 'O' (79) is below
        ''' 'P' (80).
        ''' </summary>
        <DataMember(Name:="BillingInformationSettings")> Private m_BillingInformationSettings As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Billing.BillingInformationSettings)
        <DataMember(Name:="BillingPayPlanAgencyTypes")> Private m_BillingPayPlanAgencyTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Billing.BillingPayPlanAgencyType)
        ''' <summary>
        ''' The Name is plural and the field singular. Clients bind to
        ''' BillingPayPlanHideForUserCategories.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanHideForUserCategories")> Private m_BillingPayPlanHideForUserCategory As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Billing.BillingPayPlanHideForUserCategory)
        <DataMember(Name:="BillingPayPlanUsageTypes")> Private m_BillingPayPlanUsageTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Billing.BillingPayPlanUsageType)
        ''' <summary>
        ''' This member and the next four Breakout members use singular Names over plural fields.
        ''' Clients match on the Names as written.
        ''' </summary>
        <DataMember(Name:="BreakoutDetailType")> Private m_BreakoutDetailTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.BreakoutDetailType)
        ''' <summary>
        ''' BreakoutDetailType is a prefix of BreakoutDetailTypeVersion, and a prefix sorts ahead of
        ''' any longer Name that starts with it. The same applies to BreakoutLevel and
        ''' BreakoutLevelType, so the five Breakout lists keep declared order.
        ''' </summary>
        <DataMember(Name:="BreakoutDetailTypeVersion")> Private m_BreakoutDetailTypeVersions As InsCollection(Of Common.StaticDataManager.Objects.SystemData.BreakoutDetailTypeVersion)
        <DataMember(Name:="BreakoutLevel")> Private m_BreakoutLevels As InsCollection(Of Common.StaticDataManager.Objects.SystemData.BreakoutLevel)
        <DataMember(Name:="BreakoutLevelType")> Private m_BreakoutLevelTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.BreakoutLevelType)
        <DataMember(Name:="BreakoutType")> Private m_BreakoutTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.BreakoutType)
        <DataMember(Name:="BufferTypes")> Private m_BufferTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.BufferType)
        <DataMember(Name:="CategoryTypes")> Private m_CategoryTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.CategoryType)
        <DataMember(Name:="CertificationCategories")> Private m_CertificationCategories As InsCollection(Of Common.StaticDataManager.Objects.SystemData.CertificationCategory)
        <DataMember(Name:="CheckRulesPremiumRefundTypes")> Private m_CheckRulesPremiumRefundTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.CheckRulesPremiumRefundtype)
        <DataMember(Name:="CheckStatuses")> Private m_CheckStatuses As InsCollection(Of Common.StaticDataManager.Objects.SystemData.CheckStatus)
        <DataMember(Name:="CheckTypes")> Private m_CheckTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.CheckType)
        <DataMember(Name:="CheckVoidTypes")> Private m_CheckVoidTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.CheckVoidType)
        ''' <summary>
        ''' Every Name made of Claim followed by an uppercase letter is written before the Claimant
        ''' lists, because every uppercase letter is below 'a' (97). ClaimsDashboardColumnTypes
        ''' comes after the Claimant lists on 's' (115). ClassificationTypeCategories follows all of
        ''' them, since 'Clas' comes after 'Clai'.
        ''' </summary>
        <DataMember(Name:="ClaimActivityCodes")> Private m_ClaimActivityCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimActivityCode)
        <DataMember(Name:="ClaimAdjusterTypes")> Private m_ClaimAdjusterTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimAdjusterType)
        <DataMember(Name:="ClaimAggravatorMitigatorTypes")> Private m_ClaimAggravatorMitigatorTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimAggravatorMitigatorType)
        ''' <summary>
        ''' ClaimAOBTypes is written before ClaimActivityCodes, although it is declared after it.
        ''' Both continue 'ClaimA', and 'O' (79) is lower than 'c' (99). The ClaimA run is then
        ''' ClaimActivityCodes, ClaimAdjusterTypes, ClaimAggravatorMitigatorTypes,
        ''' ClaimAppraisalDeducts, ClaimAppraisalRentals and ClaimAssignmentLevels.
        ''' </summary>
        <DataMember(Name:="ClaimAOBTypes")> Private m_ClaimAOBTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimAOBType)
        <DataMember(Name:="ClaimAppraisalDeducts")> Private m_ClaimAppraisalDeducts As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimAppraisalDeduct)
        ''' <summary>
        ''' Its place among the ClaimAppraisal members has no effect on the wire. It is written
        ''' wherever ClaimRepairShopRatingTypes falls in the ordinal sort of Names.
        ''' </summary>
        <DataMember(Name:="ClaimRepairShopRatingTypes")> Private m_ClaimRepairShopRatingTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimRepairShopRatingType)
        <DataMember(Name:="ClaimAppraisalRentals")> Private m_ClaimAppraisalRentals As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimAppraisalRental)
        <DataMember(Name:="ClaimBenefitTypeCodes")> Private m_ClaimBenefitTypeCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimBenefitTypeCode)
        <DataMember(Name:="ClaimBusinessTypes")> Private m_ClaimBusinessTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimBusinessType)
        <DataMember(Name:="ClaimCatastropheTypes")> Private m_ClaimCatastropheTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimCatastropheType)
        ''' <summary>
        ''' This list is written before ClaimCatastropheTypes, the reverse of their declaration.
        ''' Both start with 'ClaimCatastropheType'. Then the 'C' (67) of this longer Name is lower
        ''' than the 's' (115) of the shorter one.
        ''' </summary>
        <DataMember(Name:="ClaimCatastropheTypeClaimLossTypeLinks")> Private m_ClaimCatastropheTypeClaimLossTypeLinks As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimCatastropheTypeClaimLossTypeLink)
        <DataMember(Name:="ClaimCheckTypes")> Private m_ClaimCheckTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimCheckType)
        <DataMember(Name:="ClaimCloseReasons")> Private m_ClaimCloseReasons As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimCloseReason)
        ''' <summary>
        ''' The three ClaimClue lists are written after ClaimCloseReasons, not before it. After
        ''' 'ClaimCl', the next letters are 'o' (111) for Close and 'u' (117) for Clue. Disps,
        ''' Faults and Operators then keep declared order among themselves.
        ''' </summary>
        <DataMember(Name:="ClaimClueDisps")> Private m_ClaimClueDisps As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimClueDisp)
        <DataMember(Name:="ClaimClueFaults")> Private m_ClaimClueFaults As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimClueFault)
        <DataMember(Name:="ClaimClueOperators")> Private m_ClaimClueOperators As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimClueOperator)
        ''' <summary>
        ''' The ClaimCo Names follow in declared order by the letter after 'ClaimCo': 'l' (108) for
        ''' Collection, 'n' (110) for Control and 'u' (117) for Court.
        ''' </summary>
        <DataMember(Name:="ClaimCollectionWithTypes")> Private m_ClaimCollectionWithTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimCollectionWithType)
        ''' <summary>
        ''' The Name ends in 'Statuss' and has to be sent exactly so. ClaimPayeeStatuss and
        ''' ClaimTransactionStatuss use the same ending.
        ''' </summary>
        <DataMember(Name:="ClaimControlStatuss")> Private m_ClaimControlStatuss As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimControlStatus)
        <DataMember(Name:="ClaimCourtTypes")> Private m_ClaimCourtTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimCourtType)
        <DataMember(Name:="ClaimDigitalPaymentPayeeSubTypes")> Private m_ClaimDigitalPaymentPayeeSubTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimDigitalPaymentPayeeSubType)
        <DataMember(Name:="ClaimDigitalPaymentStatuses")> Private m_ClaimDigitalPaymentStatuses As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimDigitalPaymentStatus)
        <DataMember(Name:="ClaimDigitalPaymentTypes")> Private m_ClaimDigitalPaymentTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimDigitalPaymentType)
        ''' <summary>
        ''' ClaimDOITypes is declared after the three ClaimDigitalPayment lists but is written
        ''' before them. After 'ClaimD', 'O' (79) is lower than 'i' (105).
        ''' </summary>
        <DataMember(Name:="ClaimDOITypes")> Private m_ClaimDOITypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimDOIType)
        <DataMember(Name:="ClaimFeatureCloseActions")> Private m_ClaimFeatureCloseActions As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimFeatureCloseAction)
        <DataMember(Name:="ClaimFeatureCloseReasons")> Private m_ClaimFeatureCloseReasons As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimFeatureCloseReason)
        <DataMember(Name:="ClaimFinancialCategories")> Private m_ClaimFinancialCategories As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimFinancialCategory)
        <DataMember(Name:="ClaimFinancialLevels")> Private m_ClaimFinancialLevels As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimFinancialLevel)
        ''' <summary>
        ''' ClaimFinancialsTypes, with its extra 's', is written after ClaimFinancialCategories and
        ''' ClaimFinancialLevels. After 'ClaimFinancial', lowercase 's' (115) is above 'C' (67) and
        ''' 'L' (76).
        ''' </summary>
        <DataMember(Name:="ClaimFinancialsTypes")> Private m_ClaimFinancialsTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimFinancialsType)
        <DataMember(Name:="ClaimFirmTypes")> Private m_ClaimFirmTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimFirmType)
        <DataMember(Name:="ClaimFirstPartySubroFileStatuses")> Private m_ClaimFirstPartySubroFileStatuses As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimFirstPartySubroFileStatus)
        ''' <summary>
        ''' The ClaimForm lists are written as Groups, Levels, Types, split on 'G' (71), 'L' (76)
        ''' and 'T' (84). That matches declared order.
        ''' </summary>
        <DataMember(Name:="ClaimFormGroups")> Private m_ClaimFormGroups As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimFormGroup)
        <DataMember(Name:="ClaimFormLevels")> Private m_ClaimFormLevels As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimFormLevel)
        <DataMember(Name:="ClaimFormTypes")> Private m_ClaimFormTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimFormType)
        <DataMember(Name:="ClaimImpactSeverityTypes")> Private m_ClaimImpactSeverityTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimImpactSeverityType)
        <DataMember(Name:="ClaimLiabilityDecisionTypes")> Private m_ClaimLiabilityDecisionTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimLiabilityDecisionType)
        ''' <summary>
        ''' The five ClaimLitigation lists are written as ClosureTypes, Codes, Counties, CourtTypes,
        ''' Statuses. Codes precedes Counties on 'd' (100) against 'u' (117). Counties precedes
        ''' CourtTypes on 'n' (110) against 'r' (114).
        ''' </summary>
        <DataMember(Name:="ClaimLitigationClosureTypes")> Private m_ClaimLitigationClosureTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimLitigationClosureType)
        <DataMember(Name:="ClaimLitigationCodes")> Private m_ClaimLitigationCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimLitigationCode)
        <DataMember(Name:="ClaimLitigationCounties")> Private m_ClaimLitigationCounties As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimLitigationCounty)
        <DataMember(Name:="ClaimLitigationCourtTypes")> Private m_ClaimLitigationCourtTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimLitigationCourtType)
        <DataMember(Name:="ClaimLitigationStatuses")> Private m_ClaimLitigationStatuses As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimLitigationStatus)
        <DataMember(Name:="ClaimLocationOfLossTypes")> Private m_ClaimLocationOfLossTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimLocationOfLossType)
        ''' <summary>
        ''' ClaimLocationOfLossTypes is written before this list. After 'ClaimLo', 'c' (99) is lower
        ''' than 's' (115).
        ''' </summary>
        <DataMember(Name:="ClaimLossTypeQuestions")> Private m_ClaimLossTypeQuestions As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimLossTypeQuestion)
        <DataMember(Name:="ClaimNegligenceTypes")> Private m_ClaimNegligenceTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimNegligenceType)
        <DataMember(Name:="ClaimNotifyUwLevels")> Private m_ClaimNotifyUwLevels As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimNotifyUwLevel)
        <DataMember(Name:="ClaimNumberFieldTypes")> Private m_ClaimNumberFieldTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimNumberFieldType)
        <DataMember(Name:="ClaimOffices")> Private m_ClaimOffices As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimOffice)
        ''' <summary>
        ''' The Pay run is ordered by the letter after 'ClaimPay'. 'C' (67) in ClaimPayCycles and
        ''' 'T' (84) in ClaimPayTypes come before the 'e' (101) of every ClaimPayee Name.
        ''' ClaimPaymentFormTypes follows the payee lists because 'm' (109) is above 'e'.
        ''' </summary>
        <DataMember(Name:="ClaimPayCycles")> Private m_ClaimPayCycles As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimPayCycle)
        <DataMember(Name:="ClaimPayTypes")> Private m_ClaimPayTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimPayType)
        <DataMember(Name:="ClaimPayeeChangeReasons")> Private m_ClaimPayeeChangeReasons As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimPayeeChangeReason)
        ''' <summary>
        ''' Inside the payee run the order follows the letter after 'ClaimPayee': ChangeReasons,
        ''' LevyType, MultiplePartyPayeeRole, Phrases, QueryTypes, Statuss, Subtypes, Types. Statuss
        ''' precedes Subtypes on 't' (116) against 'u' (117).
        ''' </summary>
        <DataMember(Name:="ClaimPayeeLevyType")> Private m_ClaimPayeeLevyType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimPayeeLevyType)
        <DataMember(Name:="ClaimPayeeMultiplePartyPayeeRole")> Private m_ClaimPayeeMultiplePartyPayeeRole As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimPayeeMultiplePartyPayeeRole)
        <DataMember(Name:="ClaimPayeePhrases")> Private m_ClaimPayeePhrases As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimPayeePhrase)
        <DataMember(Name:="ClaimPayeeQueryTypes")> Private m_ClaimPayeeQueryTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimPayeeQueryType)
        <DataMember(Name:="ClaimPayeeStatuss")> Private m_ClaimPayeeStatuss As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimPayeeStatus)
        <DataMember(Name:="ClaimPayeeSubtypes")> Private m_ClaimPayeeSubtypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimPayeeSubtype)
        <DataMember(Name:="ClaimPayeeTypes")> Private m_ClaimPayeeTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimPayeeType)
        <DataMember(Name:="ClaimPaymentFormTypes")> Private m_ClaimPaymentFormTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimPaymentFormType)
        ''' <summary>
        ''' ClaimAssignmentLevels is declared among the payee and payment lists but is written at
        ''' the end of the ClaimA run, after ClaimAppraisalRentals. After 'ClaimA', 's' (115)
        ''' follows 'p' (112).
        ''' </summary>
        <DataMember(Name:="ClaimAssignmentLevels")> Private m_ClaimAssignmentLevels As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimAssignmentLevel)
        <DataMember(Name:="ClaimPersonnelTypes")> Private m_ClaimPersonnelTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimPersonnelType)
        <DataMember(Name:="ClaimPolicyLimitCodes")> Private m_ClaimPolicyLimitCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimPolicyLimitCode)
        ''' <summary>
        ''' ClaimRecoveryTypes, ClaimRepairShopRatingTypes and ClaimReverseStopPaymentReasons are
        ''' written one after another. After 'ClaimRe' they split on 'c' (99), 'p' (112) and 'v'
        ''' (118).
        ''' </summary>
        <DataMember(Name:="ClaimRecoveryTypes")> Private m_ClaimRecoveryTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimRecoveryType)
        <DataMember(Name:="ClaimReverseStopPaymentReasons")> Private m_ClaimReverseStopPaymentReasons As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimReverseStopPaymentReason)
        ''' <summary>
        ''' The Name is singular and the field plural. Only the Name reaches the wire.
        ''' </summary>
        <DataMember(Name:="ClaimScheduledPaymentCycleStatus")> Private m_ClaimScheduledPaymentCycleStatuses As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimScheduledPaymentCycleStatus)
        ''' <summary>
        ''' The Name is singular and the field plural. Only the Name reaches the wire.
        ''' </summary>
        <DataMember(Name:="ClaimSubroPotentialType")> Private m_ClaimSubroPotentialTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimSubroPotentialType)
        ''' <summary>
        ''' The S run of Claim Names is written as ClaimScheduledPaymentCycleStatus,
        ''' ClaimStopPaymentReasons, ClaimStopPaymentStatuses, then the three Subro lists. Scheduled
        ''' leads on 'c' (99). Stop precedes Subro on 't' (116) against 'u' (117).
        ''' </summary>
        <DataMember(Name:="ClaimStopPaymentReasons")> Private m_ClaimStopPaymentReasons As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimStopPaymentReason)
        <DataMember(Name:="ClaimStopPaymentStatuses")> Private m_ClaimStopPaymentStatuses As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimStopPaymentStatus)
        ''' <summary>
        ''' After the shared 'ClaimSubro', the uppercase 'F' (70) and 'P' (80) put
        ''' ClaimSubroFileTypes and ClaimSubroPotentialType ahead of ClaimSubrogationTypes, whose
        ''' 'g' (103) is lowercase.
        ''' </summary>
        <DataMember(Name:="ClaimSubroFileTypes")> Private m_ClaimSubroFileTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimSubroFileType)
        <DataMember(Name:="ClaimSubrogationTypes")> Private m_ClaimSubrogationTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimSubrogationType)
        <DataMember(Name:="ClaimTransactionBenefitTypeCodes")> Private m_ClaimTransactionBenefitTypeCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimTransactionBenefitTypeCode)
        ''' <summary>
        ''' PayeePayToTheOrderOfItems precedes PaymentCorrectionReasons on 'e' (101) against 'm'
        ''' (109). ClaimTypes is written after all six ClaimTransaction lists because 'y' (121)
        ''' follows 'r' (114).
        ''' </summary>
        <DataMember(Name:="ClaimTransactionPayeePayToTheOrderOfItems")> Private m_ClaimTransactionPayeePayToTheOrderOfItems As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimTransactionPayeePayToTheOrderOfItem)
        <DataMember(Name:="ClaimTransactionPaymentCorrectionReasons")> Private m_ClaimTransactionPaymentCorrectionReasons As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimTransactionPaymentCorrectionReason)
        <DataMember(Name:="ClaimTransactionStatuss")> Private m_ClaimTransactionStatuss As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimTransactionStatus)
        <DataMember(Name:="ClaimTransactionTypes")> Private m_ClaimTransactionTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimTransactionType)
        <DataMember(Name:="ClaimTransactionVoidReasons")> Private m_ClaimTransactionVoidReasons As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimTransactionVoidReason)
        <DataMember(Name:="ClaimTypes")> Private m_ClaimTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimType)
        <DataMember(Name:="ClaimVehicleImpactPointTypes")> Private m_ClaimVehicleImpactPointTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimVehicleImpactPointType)
        ''' <summary>
        ''' ClaimantCauseOfInjuryCategoryTypes precedes ClaimantCauseOfInjuryTypes. After
        ''' 'ClaimantCauseOfInjury', 'C' (67) is below 'T' (84).
        ''' </summary>
        <DataMember(Name:="ClaimantCauseOfInjuryCategoryTypes")> Private m_ClaimantCauseOfInjuryCategoryTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimantCauseOfInjuryCategoryType)
        <DataMember(Name:="ClaimantCauseOfInjuryTypes")> Private m_ClaimantCauseOfInjuryTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimantCauseOfInjuryType)
        ''' <summary>
        ''' ClaimantInjuredBodyPartCategories is written before ClaimantInjuredBodyParts, the
        ''' reverse of declaration. After 'ClaimantInjuredBodyPart', 'C' (67) is lower than 's'
        ''' (115). The two NatureOfInjury lists below reverse in the same way: Categorys before
        ''' Injurys.
        ''' </summary>
        <DataMember(Name:="ClaimantInjuredBodyParts")> Private m_ClaimantInjuredBodyParts As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimantInjuredBodyPart)
        <DataMember(Name:="ClaimantInjuredBodyPartCategories")> Private m_ClaimantInjuredBodyPartCategories As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimantInjuredBodyPartCategory)
        <DataMember(Name:="ClaimantNatureOfInjurys")> Private m_ClaimantNatureOfInjurys As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimantNatureOfInjury)
        <DataMember(Name:="ClaimantNatureOfInjuryCategorys")> Private m_ClaimantNatureOfInjuryCategorys As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimantNatureOfInjuryCategory)
        <DataMember(Name:="ClaimsDashboardColumnTypes")> Private m_ClaimsDashboardColumnTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClaimsDashboardColumnType)
        <DataMember(Name:="ClassificationTypeCategories")> Private m_ClassificationTypeCategories As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClassificationTypeCategory)
        ''' <summary>
        ''' Both CLM Names are written ahead of CategoryTypes and every other C member because of
        ''' their uppercase 'L' (76). Between the two, 'R' (82) puts CLMRatingBases ahead of
        ''' CLMSubsections ('S', 83).
        ''' </summary>
        <DataMember(Name:="CLMRatingBases")> Private m_CLMRatingBases As InsCollection(Of Common.StaticDataManager.Objects.SystemData.CLMRatingBase)
        <DataMember(Name:="CLMSubsections")> Private m_CLMSubsections As InsCollection(Of Common.StaticDataManager.Objects.SystemData.CLMSubsection)
        ''' <summary>
        ''' ClueAutoValidations follows every Claim, Claimant and Class Name. After 'Cl', its 'u'
        ''' (117) is above 'a' (97).
        ''' </summary>
        <DataMember(Name:="ClueAutoValidations")> Private m_ClueAutoValidations As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ClueAutoValidation)
        ''' <summary>
        ''' CommunityMappingTypes is written before Company, because at the fourth letter 'm' (109)
        ''' comes before 'p' (112).
        ''' </summary>
        <DataMember(Name:="CommunityMappingTypes")> Private m_CommunityMappingTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.CommunityMappingType)
        ''' <summary>
        ''' Company holds a list although both its Name and its field are singular. As a prefix of
        ''' CompanyLOBs, CompanyStates and CompanyStateLobs it is written first of the four.
        ''' ComparativeRaterTypes follows them on 'r' (114) against 'n' (110).
        ''' </summary>
        <DataMember(Name:="Company")> Private m_Company As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Company)
        <DataMember(Name:="CompanyLOBs")> Private m_CompanyLOBs As InsCollection(Of Common.StaticDataManager.Objects.SystemData.CompanyLOB)
        <DataMember(Name:="CompanyStates")> Private m_CompanyStates As InsCollection(Of Common.StaticDataManager.Objects.SystemData.CompanyState)
        ''' <summary>
        ''' The Name spells Lobs in mixed case, while the element type is CompanyStateLOB. Names are
        ''' case-sensitive on the wire, so CompanyStateLOBs would be a different member.
        ''' CompanyStateLobs sorts before CompanyStates because 'L' (76) is lower than 's' (115).
        ''' </summary>
        <DataMember(Name:="CompanyStateLobs")> Private m_CompanyStateLobs As InsCollection(Of Common.StaticDataManager.Objects.SystemData.CompanyStateLOB)
        <DataMember(Name:="ComparativeRaterTypes")> Private m_ComparativeRaterTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ComparativeRaterType)
        <DataMember(Name:="ConnectionTypes")> Private m_ConnectionTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ConnectionType)
        ''' <summary>
        ''' This list, Countries_es and Countries_fr share the element type Country but are three
        ''' separate members with their own Names. Filling one of them leaves the other two as they
        ''' were.
        ''' </summary>
        <DataMember(Name:="Countries")> Private m_Countries As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Country)
        ''' <summary>
        ''' The suffix is joined by '_' (95), which sorts above every uppercase letter and below
        ''' every lowercase one. So Countries is written, then Countries_es, then Countries_fr.
        ''' Counties is declared after all three but is written before them, since after 'Count' 'i'
        ''' (105) precedes 'r' (114).
        ''' </summary>
        <DataMember(Name:="Countries_es")> Private m_Countries_es As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Country)
        <DataMember(Name:="Countries_fr")> Private m_Countries_fr As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Country)
        <DataMember(Name:="Counties")> Private m_Counties As InsCollection(Of Common.StaticDataManager.Objects.SystemData.County)
        ''' <summary>
        ''' CoverageCodeControlTypeLinks comes after the Countries lists, 'v' (118) being above 'u'
        ''' (117). CreditCardTypes and CustomerValidationTypeLevels follow on second letters 'r' and
        ''' 'u'.
        ''' </summary>
        <DataMember(Name:="CoverageCodeControlTypeLinks")> Private m_CoverageCodeControlTypeLinks As InsCollection(Of Common.StaticDataManager.Objects.SystemData.CoverageCodeControlTypeLink)
        <DataMember(Name:="CreditCardTypes")> Private m_CreditCardTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.CreditCardType)
        <DataMember(Name:="CustomerValidationTypeLevels")> Private m_CustomerValidationTypeLevels As InsCollection(Of Common.StaticDataManager.Objects.SystemData.CustomerValidationTypeLevel)
        ''' <summary>
        ''' DOIStatus is declared below but is written before DepartmentCodes, because its uppercase
        ''' 'O' (79) precedes 'e' (101). After DepartmentCodes come the Names that begin Di, Do and
        ''' Du, in that order.
        ''' </summary>
        <DataMember(Name:="DepartmentCodes")> Private m_DepartmentCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.DepartmentCode)
        ''' <summary>
        ''' The Name is singular and the field plural. Only the Name reaches the wire.
        ''' </summary>
        <DataMember(Name:="DigitalPaymentTransactionStatus")> Private m_DigitalPaymentTransactionStatuses As InsCollection(Of Common.StaticDataManager.Objects.SystemData.DigitalPaymentTransactionStatus)
        ''' <summary>
        ''' The Name is singular and the field plural. Only the Name reaches the wire.
        ''' </summary>
        <DataMember(Name:="DocuSignCustomTabType")> Private m_DocuSignCustomTabTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.DocuSignCustomTabType)
        <DataMember(Name:="DOIStatus")> Private m_DOIStatus As InsCollection(Of Common.StaticDataManager.Objects.SystemData.DOIStatus)
        <DataMember(Name:="DurationUninhabitableTypes")> Private m_DurationUninhabitableTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.DurationUninhabitableType)
        ''' <summary>
        ''' EdocsTypes is not the first E member on the wire. The three EFTGroup lists and the two
        ''' ESign lists, declared below it, come earlier, because uppercase 'F' (70) and 'S' (83)
        ''' are below 'd' (100).
        ''' </summary>
        <DataMember(Name:="EdocsTypes")> Private m_EdocsTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.EdocsType)
        ''' <summary>
        ''' The three EFTGroup Names are written in the reverse of declaration:
        ''' EFTGroupCompanyLinks, EFTGroupTypes, then EFTGroups. After the shared 'EFTGroup', 'C'
        ''' (67) and 'T' (84) are both below 's' (115).
        ''' </summary>
        <DataMember(Name:="EFTGroups")> Private m_EFTGroups As InsCollection(Of Common.StaticDataManager.Objects.SystemData.EFTGroup)
        <DataMember(Name:="EFTGroupCompanyLinks")> Private m_EFTGroupCompanyLinks As InsCollection(Of Common.StaticDataManager.Objects.SystemData.EFTGroupCompanyLink)
        <DataMember(Name:="EFTGroupTypes")> Private m_EFTGroupTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.EFTGroupType)
        ''' <summary>
        ''' The two Names that begin 'Eli' swap on the wire. At the fourth letter, the 'm' (109) of
        ''' ElimAreaTypes precedes 'o' (111).
        ''' </summary>
        <DataMember(Name:="EliosActionCodes")> Private m_EliosActionCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.EliosActionCode)
        <DataMember(Name:="ElimAreaTypes")> Private m_ElimAreaTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ElimAreaType)
        <DataMember(Name:="EmailTypes")> Private m_EmailTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.EmailType)
        <DataMember(Name:="EmploymentStatusTypes")> Private m_EmploymentStatusTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.EmploymentStatusType)
        <DataMember(Name:="EntityTypes")> Private m_EntityTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.EntityType)
        ''' <summary>
        ''' ESignMethods precedes ESignStatusTypes on 'M' (77) against 'S' (83). Both follow the
        ''' EFTGroup lists because their second letter 'S' (83) is above 'F' (70).
        ''' </summary>
        <DataMember(Name:="ESignMethods")> Private m_ESignMethods As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ESignMethod)
        <DataMember(Name:="ESignStatusTypes")> Private m_ESignStatusTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ESignStatusType)
        ''' <summary>
        ''' ExtendedDatabaseProperties and the ExtendedProperties list on the next line hold
        ''' different element types. They are two separate members.
        ''' </summary>
        <DataMember(Name:="ExtendedDatabaseProperties")> Private m_ExtendedDatabaseProperties As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ExtendedDatabaseProperties)
        ''' <summary>
        ''' The Name SystemDataExtendedProperties differs from the field m_SDMExtendedProperties.
        ''' Clients see only the Name, so renaming the field does not change the wire.
        ''' </summary>
        <DataMember(Name:="SystemDataExtendedProperties")> Private m_SDMExtendedProperties As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ExtendedProperties)
        <DataMember(Name:="FarmBarnBuildingCategorys")> Private m_FarmBarnBuildingCategorys As InsCollection(Of Common.StaticDataManager.Objects.SystemData.FarmBarnBuildingCategory)
        <DataMember(Name:="FieldAliases")> Private m_FieldAliases As InsCollection(Of Common.StaticDataManager.Objects.SystemData.FieldAlias)
        <DataMember(Name:="FireControlDistrictTypes")> Private m_FireControlDistrictTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.FireControlDistrictType)
        ''' <summary>
        ''' FoehnWindsTypes is declared before the four Flood lists but is written after them, since
        ''' 'o' (111) follows 'l' (108) in second place. The Form lists follow it, because 'Foe'
        ''' precedes 'For'.
        ''' </summary>
        <DataMember(Name:="FoehnWindsTypes")> Private m_FoehnWindsTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.FoehnWindsType)
        <DataMember(Name:="FloodAdditionalInfoTypes")> Private m_FloodAdditionalInfoTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.FloodAdditionalInfoType)
        <DataMember(Name:="FloodCauseOfLossFactorTypes")> Private m_FloodCauseOfLossFactorTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.FloodCauseOfLossFactorType)
        <DataMember(Name:="FloodCauseOfLossTypes")> Private m_FloodCauseOfLossTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.FloodCauseOfLossType)
        <DataMember(Name:="FloodCharacteristicTypes")> Private m_FloodCharacteristicTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.FloodCharacteristicType)
        ''' <summary>
        ''' On the wire the form lists come out as FormAdditionalInformationOptionTypes,
        ''' FormAdditionalInformations, FormCategory, FormVersionRulesLinks, FormVersions, Forms.
        ''' Each Name with an uppercase letter after 'Form' sorts below Forms, whose 's' (115) is
        ''' lowercase. OptionTypes and RulesLinks lead their pairs because 'O' (79) and 'R' (82) are
        ''' below 's'.
        ''' </summary>
        <DataMember(Name:="Forms")> Private m_Forms As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Form)
        <DataMember(Name:="FormAdditionalInformations")> Private m_FormAdditionalInformations As InsCollection(Of Common.StaticDataManager.Objects.SystemData.FormAdditionalInformation)
        <DataMember(Name:="FormAdditionalInformationOptionTypes")> Private m_FormAdditionalInformationOptionTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.FormAdditionalInformationOptionType)
        <DataMember(Name:="FormVersions")> Private m_FormVersions As InsCollection(Of Common.StaticDataManager.Objects.SystemData.FormVersion)
        <DataMember(Name:="FormVersionRulesLinks")> Private m_FormVersionRulesLinks As InsCollection(Of Common.StaticDataManager.Objects.SystemData.FormVersionRulesLink)
        <DataMember(Name:="FormCategory")> Private m_FormCategory As InsCollection(Of Common.StaticDataManager.Objects.SystemData.FormCategoryType)
        <DataMember(Name:="FuelIslandTypes")> Private m_FuelIslandTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.FuelIslandType)
        <DataMember(Name:="GearTypes")> Private m_GearTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.GearType)
        <DataMember(Name:="HazardDescriptionTypes")> Private m_HazardDescriptionTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.HazardDescriptionType)
        <DataMember(Name:="HigherDensityTypes")> Private m_HigherDensityTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.HigherDensityType)
        ''' <summary>
        ''' These four Names and the four after them all begin with three uppercase letters. The 'A'
        ''' (65) in second place puts this group ahead of the next one, whose second letter is 'C'
        ''' (67). Both groups come before ImmediateFormType, whose second letter 'm' (109) is
        ''' lowercase.
        ''' </summary>
        <DataMember(Name:="IAACancelReasonType")> Private m_IAACancelReasonType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.IAACancelReasonType)
        <DataMember(Name:="IAACancelVehicleDispositionType")> Private m_IAACancelVehicleDispositionType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.IAACancelVehicleDispositionType)
        <DataMember(Name:="IAAInspectionServiceType")> Private m_IAAInspectionServiceType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.IAAInspectionServiceType)
        <DataMember(Name:="IAAVehicleType")> Private m_IAAVehicleType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.IAAVehicleType)
        ''' <summary>
        ''' The first two members of this group split at the fifth letter, 'a' (97) against 'o'
        ''' (111). The remaining two follow on 'F' (70) and 'M' (77).
        ''' </summary>
        <DataMember(Name:="ICCClaimTypes")> Private m_ICCClaimTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ICCClaimType)
        <DataMember(Name:="ICCClosedWithoutPayReasonTypes")> Private m_ICCClosedWithoutPayReasonTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ICCClosedWithoutPayReasonType)
        <DataMember(Name:="ICCFinalPaymentIndicatorTypes")> Private m_ICCFinalPaymentIndicatorTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ICCFinalPaymentIndicatorType)
        <DataMember(Name:="ICCMitigationTypes")> Private m_ICCMitigationTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ICCMitigationType)
        ''' <summary>
        ''' ImmediateFormType precedes ImpairmentBasisCode because at the third letter 'm' (109)
        ''' comes before 'p' (112). The In Names follow both.
        ''' </summary>
        <DataMember(Name:="ImmediateFormType")> Private m_ImmediateFormType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ImmediateFormType)
        ''' <summary>
        ''' The Name is singular and the field plural. Only the Name reaches the wire.
        ''' </summary>
        <DataMember(Name:="ImpairmentBasisCode")> Private m_ImpairmentBasisCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ImpairmentBasisCode)
        ''' <summary>
        ''' The field and the Name are spelled differently. Only the Name reaches the wire, so the
        ''' field can be renamed without affecting clients, while the Name cannot change.
        ''' </summary>
        <DataMember(Name:="InflationGuards")> Private m_InflationGaurds As InsCollection(Of Common.StaticDataManager.Objects.SystemData.InflationGuard)
        ''' <summary>
        ''' The In Names follow their third letters in declared order: 'f' (102) for
        ''' InflationGuards, 'j' (106) for InjuryTypeCategories, 'l' (108) for
        ''' InlandMarineCoverageTypes, 's' (115) for the Inspection lists and 't' (116) for the
        ''' Interface lists.
        ''' </summary>
        <DataMember(Name:="InjuryTypeCategories")> Private m_InjuryTypeCategories As InsCollection(Of Common.StaticDataManager.Objects.SystemData.InjuryTypeCategory)
        <DataMember(Name:="InlandMarineCoverageTypes")> Private m_InlandMarineCoverageTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.InlandMarineCoverageType)
        ''' <summary>
        ''' The Name InspectionActionTypes differs from the field and element type,
        ''' InspectionActionTakenType. Clients bind to the shorter Name.
        ''' </summary>
        <DataMember(Name:="InspectionActionTypes")> Private m_InspectionActionTakenTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.InspectionActionTakenType)
        <DataMember(Name:="InspectionInspectedBys")> Private m_InspectionInspectedBys As InsCollection(Of Common.StaticDataManager.Objects.SystemData.InspectionInspectedBy)
        <DataMember(Name:="InspectionReasonTypes")> Private m_InspectionReasonTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.InspectionReasonType)
        <DataMember(Name:="InspectionStatusTypes")> Private m_InspectionStatusTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.InspectionStatusType)
        ''' <summary>
        ''' The Name InterfaceCategorys is spelled differently from the field m_InterfaceCategories.
        ''' The Name is what serializes and must be kept as written.
        ''' </summary>
        <DataMember(Name:="InterfaceCategorys")> Private m_InterfaceCategories As InsCollection(Of Common.StaticDataManager.Objects.SystemData.InterfaceCategory)
        ''' <summary>
        ''' The six Interface lists are already in ordinal order of their Names. InterfaceSettings
        ''' sorts just before InterfaceSettingsOptions because it is a prefix of that Name.
        ''' </summary>
        <DataMember(Name:="InterfaceGroups")> Private m_InterfaceGroups As InsCollection(Of Common.StaticDataManager.Objects.SystemData.InterfaceGroup)
        <DataMember(Name:="InterfaceSettings")> Private m_InterfaceSettings As InsCollection(Of Common.StaticDataManager.Objects.SystemData.InterfaceSettings)
        <DataMember(Name:="InterfaceSettingsOptions")> Private m_InterfaceSettingsOptions As InsCollection(Of Common.StaticDataManager.Objects.SystemData.InterfaceSettingsOption)
        <DataMember(Name:="InterfaceTypes")> Private m_InterfaceTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.InterfaceType)
        <DataMember(Name:="InterfaceVendors")> Private m_InterfaceVendors As InsCollection(Of Common.StaticDataManager.Objects.SystemData.InterfaceVendor)
        <DataMember(Name:="ISO360ValueFoundationTypeMappings")> Private m_ISO360ValueFoundationTypeMappings As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ISO360ValueFoundationTypeMapping)
        <DataMember(Name:="KpiTypes")> Private m_KpiTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.KpiType)
        <DataMember(Name:="LanguageTypes")> Private m_LanguageTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.LanguageType)
        <DataMember(Name:="LiabilityDetailCategoryType")> Private m_LiabilityDetailCategoryType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.LiabilityDetailCategoryType)
        ''' <summary>
        ''' LoadEFTTransactionType precedes LobPerCompanyStates on 'a' (97) against 'b' (98).
        ''' LocationCodes ('c', 99) and LossHistoryFaults ('s', 115) follow.
        ''' </summary>
        <DataMember(Name:="LoadEFTTransactionType")> Private m_LoadEFTTransactionType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.LoadEFTTransactionType)
        <DataMember(Name:="LobPerCompanyStates")> Private m_LobPerCompanyStates As InsCollection(Of Common.StaticDataManager.Objects.SystemData.LobPerCompanyState)
        <DataMember(Name:="LocationCodes")> Private m_LocationCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.LocationCode)
        <DataMember(Name:="LossHistoryFaults")> Private m_LossHistoryFaults As InsCollection(Of Common.StaticDataManager.Objects.SystemData.LossHistoryFault)
        ''' <summary>
        ''' MailingInstructionTypes is not the first M member written. The order-status list
        ''' declared further down has an uppercase second letter, 'I' (73), and is written ahead of
        ''' it.
        ''' </summary>
        <DataMember(Name:="MailingInstructionTypes")> Private m_MailingInstructionTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.MailingInstructionType)
        <DataMember(Name:="MajorPerils")> Private m_MajorPerils As InsCollection(Of Common.StaticDataManager.Objects.SystemData.MajorPeril)
        <DataMember(Name:="ManualTierReasons")> Private m_ManualTierReasons As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ManualTierReason)
        ''' <summary>
        ''' ManualTierReasons precedes ManuscriptEndorsementTypes at the fifth letter, 'a' (97)
        ''' against 's' (115).
        ''' </summary>
        <DataMember(Name:="ManuscriptEndorsementTypes")> Private m_ManuscriptEndorsementTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ManuscriptEndorsementType)
        ''' <summary>
        ''' MaritalStatusUserTypes is written before MaritalStatuses, which reverses the declared
        ''' order. After 'MaritalStatus', 'U' (85) is lower than 'e' (101).
        ''' </summary>
        <DataMember(Name:="MaritalStatuses")> Private m_MaritalStatuses As InsCollection(Of Common.StaticDataManager.Objects.SystemData.MaritalStatus)
        <DataMember(Name:="MaritalStatusUserTypes")> Private m_MaritalStatusUserTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.MaritalStatusUserType)
        ''' <summary>
        ''' Both Medical lists are written before the five Medicare lists, because after 'Medica'
        ''' 'l' (108) precedes 'r' (114). The Medicare lists follow on the letter after 'Medicare':
        ''' B, then P (Plan before Product on 'l' against 'r'), then R, then S.
        ''' </summary>
        <DataMember(Name:="MedicalBillServiceTypes")> Private m_MedicalBillServiceTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.MedicalBillServiceType)
        <DataMember(Name:="MedicalProviderTypes")> Private m_MedicalProviderTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.MedicalProviderType)
        <DataMember(Name:="MedicareBeneficiaryTypes")> Private m_MedicareBeneficiaryTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.MedicareBeneficiaryType)
        <DataMember(Name:="MedicarePlanInsuranceTypes")> Private m_MedicarePlanInsuranceTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.MedicarePlanInsuranceType)
        <DataMember(Name:="MedicareProductLiabilityTypes")> Private m_MedicareProductLiabilityTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.MedicareProductLiabilityType)
        <DataMember(Name:="MedicareRepresentativeTypes")> Private m_MedicareRepresentativeTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.MedicareRepresentativeType)
        <DataMember(Name:="MedicareSelfInsuredTypes")> Private m_MedicareSelfInsuredTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.MedicareSelfInsuredType)
        <DataMember(Name:="MIBOrderStatuses")> Private m_MIBOrderStatuses As InsCollection(Of Common.StaticDataManager.Objects.SystemData.MIBOrderStatus)
        <DataMember(Name:="MilestoneTypes")> Private m_MilestoneTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.MilestoneType)
        ''' <summary>
        ''' The Mo Names keep declared order. The MobileHomePark lists come first on 'b' (98).
        ''' ModelSQLScripts and ModifierGroups follow on 'd' (100) and split on 'e' (101) against
        ''' 'i' (105).
        ''' </summary>
        <DataMember(Name:="MobileHomeParkClosureReasons")> Private m_MobileHomeParkClosureReasons As InsCollection(Of Common.StaticDataManager.Objects.SystemData.MobileHomeParkClosureReason)
        <DataMember(Name:="MobileHomeParkTypes")> Private m_MobileHomeParkTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.MobileHomeParkType)
        ''' <summary>
        ''' The Name writes SQL in capitals, while the element type uses Sql. Only the Name appears
        ''' on the wire, and its case has to be kept.
        ''' </summary>
        <DataMember(Name:="ModelSQLScripts")> Private m_ModelSQLScripts As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ModelSqlScript)
        <DataMember(Name:="ModifierGroups")> Private m_ModifierGroups As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ModifierGroup)
        ''' <summary>
        ''' NAICSTypes is the first N member written, because of its uppercase 'A' (65).
        ''' NameAddressSourceSearchTypeLinks then precedes NameAddressSources: after
        ''' 'NameAddressSource', the uppercase 'S' (83) is below 's' (115).
        ''' </summary>
        <DataMember(Name:="NAICSTypes")> Private m_NAICSTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.NAICSType)
        <DataMember(Name:="NameAddressSources")> Private m_NameAddressSources As InsCollection(Of Common.StaticDataManager.Objects.SystemData.NameAddressSource)
        <DataMember(Name:="NameAddressSourceSearchTypeLinks")> Private m_NameAddressSourceSearchTypeLinks As InsCollection(Of Common.StaticDataManager.Objects.SystemData.NameAddressSourceSearchTypeLink)
        ''' <summary>
        ''' The Name NotesAtttachLevels does not match the field name. Clients bind to this exact
        ''' text, so it has to stay character for character.
        ''' </summary>
        <DataMember(Name:="NotesAtttachLevels")> Private m_NotesAttachLevels As InsCollection(Of Common.StaticDataManager.Objects.SystemData.NotesAttachLevel)
        ''' <summary>
        ''' NotesAtttachLevels precedes NotesTypes on 'A' (65) against 'T' (84). The Notification
        ''' lists follow, since after 'Not' the 'e' (101) of Notes is below the 'i' (105) of
        ''' Notification.
        ''' </summary>
        <DataMember(Name:="NotesTypes")> Private m_NotesTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.NotesType)
        <DataMember(Name:="NotificationCategories")> Private m_NotificationCategories As InsCollection(Of Common.StaticDataManager.Objects.SystemData.NotificationCategory)
        <DataMember(Name:="NotificationReasons")> Private m_NotificationReasons As InsCollection(Of Common.StaticDataManager.Objects.SystemData.NotificationReason)
        <DataMember(Name:="NotificationStatuses")> Private m_NotificationStatuses As InsCollection(Of Common.StaticDataManager.Objects.SystemData.NotificationStatus)
        <DataMember(Name:="NotificationTypes")> Private m_NotificationTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.NotificationType)
        <DataMember(Name:="OdometerReadingTypes")> Private m_OdometerReadingTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.OdometerReadingType)
        <DataMember(Name:="OutputTypes")> Private m_OutputTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.OutputType)
        ''' <summary>
        ''' The P block does not start here. PDetailFieldsType and PDetailTablesTypes come first on
        ''' uppercase 'D' (68), then PPCMatchTypes on 'P' (80). Only then do the Pa Names appear,
        ''' PaymentProcessors before PayrollDeductionTypes on 'm' (109) against 'r' (114).
        ''' </summary>
        <DataMember(Name:="PaymentProcessors")> Private m_PaymentProcessors As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PaymentProcessor)
        <DataMember(Name:="PayrollDeductionTypes")> Private m_PayrollDeductionTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PayrollDeductionType)
        <DataMember(Name:="PDetailFieldsType")> Private m_PDetailFieldsType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PDetailFieldsType)
        <DataMember(Name:="PDetailTablesTypes")> Private m_PDetailTablesTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PDetailTablesType)
        ''' <summary>
        ''' The Name Periltypes has a lowercase "t". XML element names and the ordinal sort are
        ''' case-sensitive, so PerilTypes would be a different member and would sort elsewhere.
        ''' </summary>
        <DataMember(Name:="Periltypes")> Private m_PerilTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PerilType)
        ''' <summary>
        ''' Periltypes, with its lowercase 't', is still written before PhoneTypes, because the
        ''' second letters 'e' (101) and 'h' (104) decide the order before case matters. On read,
        ''' Json.NET falls back to a case-insensitive match, so a JSON payload using PerilTypes
        ''' would still bind there. The data contract serializer would not bind it.
        ''' </summary>
        <DataMember(Name:="PhoneTypes")> Private m_PhoneTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PhoneType)
        <DataMember(Name:="PolicyFormStatusCodes")> Private m_PolicyFormStatusCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PolicyFormStatusCode)
        ''' <summary>
        ''' PrintDistributionTypes is declared among the Policy lists but is written with the Print
        ''' lists. It follows Prefixes and PremiumBases, since at the third letter 'i' (105) is
        ''' above 'e' (101), and it leads the other Print Names on 'D' (68).
        ''' </summary>
        <DataMember(Name:="PrintDistributionTypes")> Private m_PrintDistributionTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PrintDistributionType)
        ''' <summary>
        ''' PolicyPromoCategories precedes PolicyPromoCategoryStatic, because after
        ''' 'PolicyPromoCategor' 'i' (105) is below 'y' (121). PolicyPromoTypes follows both on 'T'
        ''' (84) against 'C' (67).
        ''' </summary>
        <DataMember(Name:="PolicyPromoCategories")> Private m_PolicyPromoCategories As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PolicyPromoCategory)
        ''' <summary>
        ''' The Name is singular and the field plural. Only the Name reaches the wire.
        ''' </summary>
        <DataMember(Name:="PolicyPromoCategoryStatic")> Private m_PolicyPromoCategoriesStatic As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PolicyPromoCategoryStatic)
        <DataMember(Name:="PolicyPromoTypes")> Private m_PolicyPromoTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PolicyPromoType)
        <DataMember(Name:="PolicyStatusCodes")> Private m_PolicyStatusCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PolicyStatusCode)
        <DataMember(Name:="PolicyTermTypes")> Private m_PolicyTermTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PolicyTermType)
        <DataMember(Name:="PolicyUnderwritingCodeTypes")> Private m_PolicyUnderwritingCodeTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PolicyUnderwritingCodeType)
        <DataMember(Name:="PolicyUnderwritingTabs")> Private m_PolicyUnderwritingTabs As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PolicyUnderwritingTab)
        <DataMember(Name:="PPCMatchTypes")> Private m_PPCMatchTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PPCMatchType)
        ''' <summary>
        ''' Prefixes precedes PremiumBases, which is declared much later, at the fourth letter: 'f'
        ''' (102) against 'm' (109).
        ''' </summary>
        <DataMember(Name:="Prefixes")> Private m_Prefixes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Prefix)
        ''' <summary>
        ''' PrinterTypes is written after every Print Name, not before them. After 'Print', its
        ''' lowercase 'e' (101) is above the uppercase letter that follows 'Print' in each of the
        ''' other Names.
        ''' </summary>
        <DataMember(Name:="PrinterTypes")> Private m_PrinterTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PrinterType)
        ''' <summary>
        ''' The Name PrintExportStatus differs from the field m_PrintExportStatusList. Clients bind
        ''' to the Name.
        ''' </summary>
        <DataMember(Name:="PrintExportStatus")> Private m_PrintExportStatusList As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PrintExportStatus)
        ''' <summary>
        ''' The Print lists sort by the letter after 'Print': D, E, F, R, S, T. The three R Names
        ''' split at the next letters, so PrintReasons ('ea') comes before PrintRecipients ('ec'),
        ''' and both come before PrintRules ('u').
        ''' </summary>
        <DataMember(Name:="PrintFormType")> Private m_PrintFormType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PrintFormType)
        <DataMember(Name:="PrintReasons")> Private m_PrintReasons As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PrintReason)
        <DataMember(Name:="PrintRecipients")> Private m_PrintRecipients As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PrintRecipient)
        <DataMember(Name:="PrintRules")> Private m_PrintRules As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PrintRule)
        <DataMember(Name:="PrintSorts")> Private m_PrintSorts As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PrintSort)
        <DataMember(Name:="PrintTypes")> Private m_PrintTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PrintType)
        <DataMember(Name:="PremiumBases")> Private m_PremiumBases As InsCollection(Of Common.StaticDataManager.Objects.SystemData.PremiumBasis)
        ''' <summary>
        ''' The Name is singular and the field plural. Only the Name reaches the wire.
        ''' </summary>
        <DataMember(Name:="ProgramTypeExcludedCoverageCodeLink")> Private m_ProgramTypeExcludedCoverageCodeLinks As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ProgramTypeExcludedCoverageCodeLink)
        <DataMember(Name:="QuoteSources")> Private m_QuoteSources As InsCollection(Of Common.StaticDataManager.Objects.SystemData.QuoteSource)
        <DataMember(Name:="QuoteTypes")> Private m_QuoteTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.QuoteType)
        <DataMember(Name:="RatingVersions")> Private m_RatingVersions As InsCollection(Of Common.StaticDataManager.Objects.SystemData.RatingVersion)
        <DataMember(Name:="RecipientTypes")> Private m_RecipientTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.RecipientType)
        ''' <summary>
        ''' RecipientTypeFormVersionLinks is written before RecipientTypes. After 'RecipientType',
        ''' 'F' (70) is lower than 's' (115).
        ''' </summary>
        <DataMember(Name:="RecipientTypeFormVersionLinks")> Private m_RecipientTypeFormVersionLinks As InsCollection(Of Common.StaticDataManager.Objects.SystemData.RecipientTypeFormVersionLink)
        <DataMember(Name:="Recoupments")> Private m_Recoupments As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Recoupment)
        ''' <summary>
        ''' In the same way RecoupmentTypes precedes Recoupments. After 'Recoupment', 'T' (84) is
        ''' lower than 's' (115).
        ''' </summary>
        <DataMember(Name:="RecoupmentTypes")> Private m_RecoupmentTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.RecoupmentType)
        ''' <summary>
        ''' ReinstatementRules leads the Reinsurance lists, because after 'Reins' 't' (116) comes
        ''' before 'u' (117).
        ''' </summary>
        <DataMember(Name:="ReinstatementRules")> Private m_ReinstatementRules As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ReinstatementRule)
        ''' <summary>
        ''' This field has no DataMember, so neither the data contract serializer nor Json.NET
        ''' includes it. After deserialization through either of them it is Nothing on the receiving
        ''' side. Only a formatter that copies every instance field because of
        ''' &lt;Serializable()&gt; carries it across.
        ''' </summary>
        Private m_ReinsuranceASLs As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ReinsuranceASL)
        ''' <summary>
        ''' The serialized Reinsurance lists are written in declared order: CompanyTypes,
        ''' ParameterTypes, Statuses, TerminationMethods, Types. TerminationMethods precedes Types
        ''' on 'e' (101) against 'y' (121).
        ''' </summary>
        <DataMember(Name:="ReinsuranceCompanyTypes")> Private m_ReinsuranceCompanyTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ReinsuranceCompanyType)
        <DataMember(Name:="ReinsuranceParameterTypes")> Private m_ReinsuranceParameterTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ReinsuranceParameterType)
        <DataMember(Name:="ReinsuranceStatuses")> Private m_ReinsuranceStatuses As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ReinsuranceStatus)
        <DataMember(Name:="ReinsuranceTerminationMethods")> Private m_ReinsuranceTerminationMethods As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ReinsuranceTerminationMethod)
        <DataMember(Name:="ReinsuranceTypes")> Private m_ReinsuranceTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ReinsuranceType)
        <DataMember(Name:="RelationshipTypes")> Private m_RelationshipTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.RelationshipType)
        ''' <summary>
        ''' RelationshipTypes, RelationshipTypes_es and RelationshipTypes_fr share one element type
        ''' but are separate members. Each is sent only under its own Name.
        ''' </summary>
        <DataMember(Name:="RelationshipTypes_es")> Private m_RelationshipTypes_es As InsCollection(Of Common.StaticDataManager.Objects.SystemData.RelationshipType)
        <DataMember(Name:="RelationshipTypes_fr")> Private m_RelationshipTypes_fr As InsCollection(Of Common.StaticDataManager.Objects.SystemData.RelationshipType)
        ''' <summary>
        ''' The Report Names come out as ReportLevels, ReportingMediumTypes, Reports, although
        ''' Reports is declared first. After 'Report', 'L' (76) precedes 'i' (105), which precedes
        ''' 's' (115). ReprintLocations follows them, 'r' (114) over 'o' (111), and then come
        ''' RequiredDocumentTypes and RestrictedPolicyTypes.
        ''' </summary>
        <DataMember(Name:="Reports")> Private m_Reports As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Report)
        <DataMember(Name:="ReportingMediumTypes")> Private m_ReportingMediumTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ReportingMediumType)
        <DataMember(Name:="ReportLevels")> Private m_ReportLevels As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ReportLevel)
        <DataMember(Name:="ReprintLocations")> Private m_ReprintLocations As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ReprintLocation)
        <DataMember(Name:="RequiredDocumentTypes")> Private m_RequiredDocumentTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.RequiredDocumentType)
        <DataMember(Name:="RestrictedPolicyTypes")> Private m_RestrictedPolicyTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.RestrictedPolicyType)
        <DataMember(Name:="RiskGradeDefinitionTypes")> Private m_RiskGradeDefinitionTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.RiskGradeDefinitionType)
        ''' <summary>
        ''' RiskGradeLookupNAICSTypeLinks is written before RiskGradeLookups. After
        ''' 'RiskGradeLookup', the uppercase 'N' (78) is below 's' (115).
        ''' </summary>
        <DataMember(Name:="RiskGradeLookups")> Private m_RiskGradeLookups As InsCollection(Of Common.StaticDataManager.Objects.SystemData.RiskGradeLookup)
        <DataMember(Name:="RiskGradeLookupNAICSTypeLinks")> Private m_RiskGradeLookupNAICSTypeLinks As InsCollection(Of Common.StaticDataManager.Objects.SystemData.RiskGradeLookupNAICSTypeLink)
        <DataMember(Name:="RoundTos")> Private m_RoundTos As InsCollection(Of Common.StaticDataManager.Objects.SystemData.RoundTo)
        ''' <summary>
        ''' SAQStatusTypes and SICTypes both have uppercase second letters, so they are the first S
        ''' members written, SAQ before SIC on 'A' (65) against 'I' (73). The Se Names follow:
        ''' SearchTypeCollection before SearchTypeFieldConfigurationCollection on 'C' against 'F',
        ''' then SequenceResetTypes.
        ''' </summary>
        <DataMember(Name:="SAQStatusTypes")> Private m_SAQStatusTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.SAQStatusType)
        <DataMember(Name:="SearchTypeCollection")> Private m_SearchTypeCollection As InsCollection(Of Common.StaticDataManager.Objects.SystemData.SearchType)
        <DataMember(Name:="SearchTypeFieldConfigurationCollection")> Private m_SearchTypeFieldConfigurationCollection As InsCollection(Of Common.StaticDataManager.Objects.SystemData.SearchTypeFieldConfiguration)
        <DataMember(Name:="SequenceResetTypes")> Private m_SequenceResetTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.SequenceResetType)
        ''' <summary>
        ''' SexCategories is written before Sexes. After 'Sex', 'C' (67) is lower than 'e' (101).
        ''' </summary>
        <DataMember(Name:="Sexes")> Private m_Sexes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Sex)
        <DataMember(Name:="SexCategories")> Private m_SexCategories As InsCollection(Of Common.StaticDataManager.Objects.SystemData.SexCategory)
        <DataMember(Name:="ShellVersions")> Private m_ShellVersions As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ShellVersion)
        <DataMember(Name:="SICTypes")> Private m_SICTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.SICType)
        ''' <summary>
        ''' States, States_es and States_fr share the element type State but are separate members.
        ''' Filling one does not fill the others.
        ''' </summary>
        <DataMember(Name:="States")> Private m_States As InsCollection(Of Common.StaticDataManager.Objects.SystemData.State)
        <DataMember(Name:="States_es")> Private m_States_es As InsCollection(Of Common.StaticDataManager.Objects.SystemData.State)
        <DataMember(Name:="States_fr")> Private m_States_fr As InsCollection(Of Common.StaticDataManager.Objects.SystemData.State)
        ''' <summary>
        ''' The three States lists come before these two, because after 'Stat' 'e' (101) is below
        ''' 'i' (105). Between the pair, the VersionDetails list is written first: after
        ''' 'StaticDataConfigurationTypeExclusionVersion', 'D' (68) is lower than 's' (115).
        ''' </summary>
        <DataMember(Name:="StaticDataConfigurationTypeExclusionVersions")> Private m_StaticDataConfigurationTypeExclusionVersions As InsCollection(Of Common.StaticDataManager.Objects.SystemData.StaticDataConfigurationTypeExclusionVersion)
        <DataMember(Name:="StaticDataConfigurationTypeExclusionVersionDetails")> Private m_StaticDataConfigurationTypeExclusionVersionDetails As InsCollection(Of Common.StaticDataManager.Objects.SystemData.StaticDataConfigurationTypeExclusionVersionDetail)
        ''' <summary>
        ''' Suffixes precedes SystemDataExtendedProperties, which closes the S block, because 'u'
        ''' (117) comes before 'y' (121).
        ''' </summary>
        <DataMember(Name:="Suffixes")> Private m_Suffixes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Suffix)
        ''' <summary>
        ''' The six TaxCode lists keep declared order on A, C, K and S after 'TaxCode'. The three KY
        ''' lists split on 'F', 'P' and 'T'. The other Tax lists follow as Municipality, Rate,
        ''' Types.
        ''' </summary>
        <DataMember(Name:="TaxCodeAddressMatchTypes")> Private m_TaxCodeAddressMatchTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TaxCodeAddressMatchType)
        <DataMember(Name:="TaxCodeCountyFIPSes")> Private m_TaxCodeCountyFIPSes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TaxCodeCountyFIPS)
        <DataMember(Name:="TaxCodeKYFootnoteTypes")> Private m_TaxCodeKYFootnoteTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TaxCodeKYFootnoteType)
        <DataMember(Name:="TaxCodeKYProductTypes")> Private m_TaxCodeKYProductTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TaxCodeKYProductType)
        <DataMember(Name:="TaxCodeKYTypes")> Private m_TaxCodeKYTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TaxCodeKYType)
        <DataMember(Name:="TaxCodeStreetNumberTypes")> Private m_TaxCodeStreetNumberTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TaxCodeStreetNumberType)
        <DataMember(Name:="TaxMunicipalityTypes")> Private m_TaxMunicipalityTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TaxMunicipalityType)
        <DataMember(Name:="TaxRateCoverageTypes")> Private m_TaxRateCoverageTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TaxRateCoverageType)
        <DataMember(Name:="TaxTypes")> Private m_TaxTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TaxType)
        ''' <summary>
        ''' The Name is singular and the field plural. Only the Name reaches the wire.
        ''' </summary>
        <DataMember(Name:="TemporaryDisabilityBenefitExtinguishmentCode")> Private m_TemporaryDisabilityBenefitExtinguishmentCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TemporaryDisabilityBenefitExtinguishmentCode)
        ''' <summary>
        ''' TemporaryDisabilityBenefitExtinguishmentCode precedes these two on 'e' (101) against 'h'
        ''' (104). Between them the ConfigOptions list is written first, since after
        ''' 'ThirdPartyInterfaceTypeConfig' its uppercase 'O' (79) is below 's' (115).
        ''' </summary>
        <DataMember(Name:="ThirdPartyInterfaceTypeConfigs")> Private m_ThirdPartyInterfaceTypeConfigs As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ThirdPartyInterfaceTypeConfig)
        <DataMember(Name:="ThirdPartyInterfaceTypeConfigOptions")> Private m_ThirdPartyInterfaceTypeConfigOptions As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ThirdPartyInterfaceTypeConfigOption)
        ''' <summary>
        ''' TierAdjustmentTypes and TierLevels are written before TimeZones, because at the third
        ''' letter 'e' (101) is below 'm' (109).
        ''' </summary>
        <DataMember(Name:="TierAdjustmentTypes")> Private m_TierAdjustmentTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TierAdjustmentType)
        <DataMember(Name:="TierLevels")> Private m_TierLevels As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TierLevel)
        ''' <summary>
        ''' Fully qualified: TimeZone here is Objects.SystemData.TimeZone, not System.TimeZone.
        ''' </summary>
        <DataMember(Name:="TimeZones")> Private m_TimeZones As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TimeZone)
        ''' <summary>
        ''' TranslatorConfigurations is written after TransSources, TransTypes and the lookup list
        ''' whose Name continues 'TransU'. After 'Trans', the lowercase 'l' (108) is above 'S' (83),
        ''' 'T' (84) and 'U' (85).
        ''' </summary>
        <DataMember(Name:="TranslatorConfigurations")> Private m_TranslatorConfigurations As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TranslatorConfiguration)
        <DataMember(Name:="TransSources")> Private m_TransSources As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TransSource)
        <DataMember(Name:="TransTypes")> Private m_TransTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TransType)
        ''' <summary>
        ''' The Name is singular and the field plural. Only the Name reaches the wire.
        ''' </summary>
        <DataMember(Name:="TransUnionMisMatchLookup")> Private m_TransUnionMisMatchLookups As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TransUnionMisMatchLookup)
        ''' <summary>
        ''' The two Type Names follow every Tr Name, 'y' (121) over 'r' (114). TypeBureaus goes
        ''' first on 'B' (66) against 'O' (79).
        ''' </summary>
        <DataMember(Name:="TypeBureaus")> Private m_TypeBureaus As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TypeBureau)
        <DataMember(Name:="TypeOfSettlementLossConditionCodes")> Private m_TypeOfSettlementLossConditionCodes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.TypeOfSettlementLossConditionCode)
        <DataMember(Name:="UnderwritingVersions")> Private m_UnderwritingVersions As InsCollection(Of Common.StaticDataManager.Objects.SystemData.UnderwritingVersion)
        ''' <summary>
        ''' UserCategory holds a list, although both its Name and its field are singular. It comes
        ''' after both Underwriting members on 's' (115) against 'n' (110).
        ''' </summary>
        <DataMember(Name:="UserCategory")> Private m_UserCategory As InsCollection(Of Common.StaticDataManager.Objects.SystemData.UserCategory)
        ''' <summary>
        ''' The V Names sort by their second letters a, e and i. ValidationMessageTypes comes first.
        ''' VehicleInfoLookupType and VehicleLocationTypes follow, split on 'I' against 'L'.
        ''' Versions comes next, since 'h' precedes 'r' after 'Ve'. VisualTreeFilterTypes is last.
        ''' </summary>
        <DataMember(Name:="ValidationMessageTypes")> Private m_ValidationMessageTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.ValidationMessageType)
        <DataMember(Name:="VehicleInfoLookupType")> Private m_VehicleInfoLookupType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.VehicleInfoLookupType)
        <DataMember(Name:="VehicleLocationTypes")> Private m_VehicleLocationTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.VehicleLocationType)
        ''' <summary>
        ''' Fully qualified: Version here is Objects.SystemData.Version, not System.Version.
        ''' </summary>
        <DataMember(Name:="Versions")> Private m_Versions As InsCollection(Of Common.StaticDataManager.Objects.SystemData.Version)
        <DataMember(Name:="VisualTreeFilterTypes")> Private m_VisualTreeFilterTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.VisualTreeFilterType)
        ''' <summary>
        ''' W9ClassificationType is declared below but is the first W member written, because the
        ''' digit '9' (57) is below every letter. WaterType and WingType follow, then the Workers
        ''' and Workflow lists.
        ''' </summary>
        <DataMember(Name:="WaterType")> Private m_WaterType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.WaterType)
        <DataMember(Name:="WingType")> Private m_WingType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.WingType)
        <DataMember(Name:="W9ClassificationType")> Private m_W9ClassificationType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.W9ClassificationType)
        ''' <summary>
        ''' The two WorkersComp lists are written Category before Type, on 'C' (67) against 'T'
        ''' (84), which reverses their declaration. Both come before the Workflow lists, since after
        ''' 'Work' 'e' (101) is below 'f' (102).
        ''' </summary>
        <DataMember(Name:="WorkersCompNatureOfInjuryType")> Private m_WorkersCompNatureOfInjuryType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.WorkersCompNatureOfInjuryType)
        ''' <summary>
        ''' The Name is singular and the field plural. Only the Name reaches the wire.
        ''' </summary>
        <DataMember(Name:="WorkersCompNatureOfInjuryCategory")> Private m_WorkersCompNatureOfInjuryCategories As InsCollection(Of Common.StaticDataManager.Objects.SystemData.WorkersCompNatureOfInjuryCategory)
        ''' <summary>
        ''' The six Workflow lists are written in declared order by the letter after 'Workflow': C,
        ''' G, M, Q, S, T.
        ''' </summary>
        <DataMember(Name:="WorkflowColumns")> Private m_WorkflowColumns As InsCollection(Of Common.StaticDataManager.Objects.SystemData.WorkflowColumn)
        <DataMember(Name:="WorkflowGroup")> Private m_WorkflowGroup As InsCollection(Of Common.StaticDataManager.Objects.SystemData.WorkflowGroup)
        <DataMember(Name:="WorkflowMilestoneWorkPlanColumns")> Private m_WorkflowMilestoneWorkPlanColumns As InsCollection(Of Common.StaticDataManager.Objects.SystemData.WorkflowMilestoneWorkPlanColumn)
        <DataMember(Name:="WorkflowQueueType")> Private m_WorkflowQueueType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.WorkflowQueueType)
        <DataMember(Name:="WorkflowSubType")> Private m_WorkflowSubType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.WorkflowSubType)
        <DataMember(Name:="WorkflowType")> Private m_WorkflowType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.WorkflowType)
        ''' <summary>
        ''' The three lists with this prefix split at the next letter, 'C' (67), 'D' (68) and 'R'
        ''' (82), so they keep declared order.
        ''' </summary>
        <DataMember(Name:="XactwareCancelCategoryType")> Private m_XactwareCancelCategoryType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.XactwareCancelCategoryType)
        <DataMember(Name:="XactwareDeskAdjusterType")> Private m_XactwareDeskAdjusterType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.XactwareDeskAdjusterType)
        <DataMember(Name:="XactwareRcvAcvType")> Private m_XactwareRcvAcvType As InsCollection(Of Common.StaticDataManager.Objects.SystemData.XactwareRcvAcvType)
        ''' <summary>
        ''' YesNos is the last member the data contract serializer writes for this class, because no
        ''' other Name here begins with a letter above 'X'.
        ''' </summary>
        <DataMember(Name:="YesNos")> Private m_YesNos As InsCollection(Of Common.StaticDataManager.Objects.SystemData.YesNo)

        ''' <summary>
        ''' Declared apart from the other lists, but its position has no effect. UnderwritingType is
        ''' written after TypeOfSettlementLossConditionCodes and before UnderwritingVersions,
        ''' because 'T' (84) sorts ahead of 'V' (86).
        ''' </summary>
        <DataMember(Name:="UnderwritingType")> Private m_UnderwritingTypes As InsCollection(Of Common.StaticDataManager.Objects.SystemData.UnderwritingType)

        ''' <summary>
        ''' This member and the two below hold single objects from SupportObjects.SystemData rather
        ''' than lists. Their types must also be serializable by the data contract serializer. Like
        ''' the lists, they can be Nothing after deserialization if the payload omits them.
        ''' </summary>
        <DataMember(Name:="PolicyDetailSettingObjects")>
        Private m_policyDetailSettings As Common.StaticDataManager.SupportObjects.SystemData.PolicyDetailSettings

        ''' <summary>
        ''' SupportObjects.SystemData.Billing is a type. It is distinct from the
        ''' Objects.SystemData.Billing namespace that holds BillingPayPlan and the other billing
        ''' element types above.
        ''' </summary>
        <DataMember(Name:="BillingObjects")>
        Private m_billingObjects As Common.StaticDataManager.SupportObjects.SystemData.Billing

        ''' <summary>
        ''' AccountingObjects is written after the four ACD members, APlusMatchTypes and ASLs. Their
        ''' uppercase second letters (65–90) sort ahead of 'c' (99). It still comes before
        ''' ActLossConditionCodes, since 'c' (99) sorts ahead of 't' (116).
        ''' </summary>
        <DataMember(Name:="AccountingObjects")>
        Private m_AccountingObjects As Common.StaticDataManager.SupportObjects.SystemData.Accounting

#End Region

    End Class


End Namespace
