' Holds one policy image as a flat record of transaction, rating, agency, premium-fee and
' effective-time values, together with the linked objects around it: policy, policyholders,
' billing addressee, agency, company and package parts. Attributes map each field to a column name
' and a data-contract member. Most setters pass their field to the SetFieldValue helper, a few use
' SetFieldValue2, and some assign the field directly. When package parts exist, the version ids
' and LOB route to the part chosen by the part-index selectors. Serialization callbacks turn blank
' strings and empty dates into Nothing before writing and restore them afterwards.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.Policy.Agency
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Objects.Policy
''' <summary>
''' Represents a policy image.
''' 
''' (A) stands for Application schema fields
''' (E) stands for Engine (CalcEngine) schema fields
''' </summary>
    <KnownType(GetType(Policy))>
    <KnownType(GetType(PackagePart))>
    <Serializable>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "PolicyImage", "policyimage_id", New String() {"policy_id", "policyimage_num"})>
    <DataFieldMissing({"minimum_liability_premium_fullterm", "PolicyIgnore", "detailstatuscode_id"})>
    Partial Public Class Image
        Inherits PremiumBearingObject
        Implements IObjWithVersions

#Region " Variables and constructor "

        ''' <summary>
        ''' Most fields pair a DataField column name with a DataMember name. With EmitDefaultValue
        ''' False, a field that holds its type's default (False, 0 or Nothing) is left out of the
        ''' serialized data. That is why the serializing callback sets blank strings and empty dates
        ''' to Nothing: they are then dropped from the output instead of being written as empty
        ''' values.
        ''' </summary>
        <DataField("useprevprem")>
        <DataMember(Name:="UsePreviousPremium", EmitDefaultValue:=False)>
        Protected m_UsePreviousPremium As Boolean

        ''' <summary>
        ''' Unlike its neighbours, this field has a DataMember but no DataField, so no column name
        ''' is attached to it. It starts as String.Empty and is one of the strings the serialization
        ''' callbacks switch between String.Empty and Nothing.
        ''' </summary>
        <DataMember(Name:="PrevQuoteNum", EmitDefaultValue:=False)>
        Protected m_PrevQuoteNum As String = String.Empty
        ''' <summary>
        ''' A Boolean flag such as this one is left out of the serialized data when it is False. A
        ''' member that is missing on deserialization therefore reads back as False, the same as an
        ''' explicit False.
        ''' </summary>
        <DataField("is_converted_image")>
        <DataMember(Name:="IsConvertedImage", EmitDefaultValue:=False)>
        Protected m_IsConvertedImage As Boolean
        ''' <summary>
        ''' An unset id is 0, and EmitDefaultValue False drops 0 from the serialized form. After a
        ''' round trip, an id of 0 and an id that was never sent look the same.
        ''' </summary>
        <DataField("policystatuscode_id")>
        <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)>
        Protected m_PolicyStatusCodeId As Integer
        ''' <summary>
        ''' Holds an image number, not a PolicyImageId. The accessors store it exactly as given and
        ''' do not check it against PreviousImageNum or InitialReapplyImageNum.
        ''' </summary>
        <DataField("reappliedfromimage_num")>
        <DataMember(Name:="ReappliedFromImageNum", EmitDefaultValue:=False)>
        Protected m_ReappliedFromImageNum As Integer

        ' Rating
        <DataField("renewal_ver")>
        <DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)>
        Protected m_RenewalVersion As Integer
        ''' <summary>
        ''' Starts as String.Empty. OnSerializingMethod sets it to Nothing when it is blank, and
        ''' both OnSerializedMethod and OnDeserializedMethod turn Nothing back into String.Empty.
        ''' </summary>
        <DataField("trans_remark")>
        <DataMember(Name:="TransactionRemark", EmitDefaultValue:=False)>
        Protected m_TransactionRemark As String = String.Empty
        ''' <summary>
        ''' Image-level value only. While the image has package parts and CurrentPackagePartIndex is
        ''' not -1, RatingVersionId reads and writes the selected part instead, so this field can
        ''' hold an older value than the one callers see.
        ''' </summary>
        <DataField("ratingversion_id")>
        <DataMember(Name:="RatingVersionId", EmitDefaultValue:=False)>
        Protected m_RatingVersionId As Integer

        ' PolicyTerm
        <DataField("policyterm_id")>
        <DataMember(Name:="PolicyTermId", EmitDefaultValue:=False)>
        Protected m_PolicyTermId As Integer

        ' PolicyNumber
        <DataField("policy")>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String = String.Empty
        ''' <summary>
        ''' Starts as String.Empty but, unlike PolicyNumber, is not in the serialization callbacks'
        ''' lists. An empty suffix is therefore written out as an empty string rather than omitted.
        ''' </summary>
        <DataField("policy_number_suffix")>
        <DataMember(Name:="PolicyNumberSuffix", EmitDefaultValue:=False)>
        Protected m_PolicyNumberSuffix As String = String.Empty

        ' AddForms
        <DataField("addformsversion_id")>
        <DataMember(Name:="AddFormsVersionId", EmitDefaultValue:=False)>
        Protected m_AddFormsVersionId As Integer

        ' Transaction
        <DataField("trans_users_id")>
        <DataMember(Name:="TransactionUsersId", EmitDefaultValue:=False)>
        Protected m_TransactionUsersId As Integer
        ''' <summary>
        ''' The InsDateTime fields have no initializer. The ones named in the serialization
        ''' callbacks are switched from their empty state to their nothing state before writing, and
        ''' back again afterwards. This field is one of them.
        ''' </summary>
        <DataField("texp_date")>
        <DataMember(Name:="TransactionExpirationDate", EmitDefaultValue:=False)>
        Protected m_TransactionExpirationDate As InsDateTime
        <DataField("received_date")>
        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)>
        Protected m_ReceivedDate As InsDateTime
        ''' <summary>
        ''' Forms a set with GuaranteedRatePeriodEffectiveDate and
        ''' ProratedGuaranteedRatePeriodEffectiveDate. All three are in the callbacks' date lists,
        ''' but the accessors never compare them or derive one from another.
        ''' </summary>
        <DataField("guaranteed_rate_period_exp_date")>
        <DataMember(Name:="GuaranteedRatePeriodExpirationDate", EmitDefaultValue:=False)>
        Protected m_GuaranteedRatePeriodExpirationDate As InsDateTime

        <DataField("earn_days")>
        <DataMember(Name:="EarnDays", EmitDefaultValue:=False)>
        Protected m_EarnDays As Integer


        ' Underwriting
        <DataField("underwritingversion_id")>
        <DataMember(Name:="UnderwritingVersionId", EmitDefaultValue:=False)>
        Protected m_UnderwritingVersionId As Integer


        ' Commission/Marketing.
        <DataField("commission_amount")>
        <DataMember(Name:="CommissionAmount", EmitDefaultValue:=False)>
        Protected m_CommissionAmount As Decimal
        <DataField("commission_rate")>
        <DataMember(Name:="CommissionRate", EmitDefaultValue:=False)>
        Protected m_CommissionRate As Decimal


        ''' <summary>
        ''' ExpirationDate and EffectiveDate are both in the callbacks' empty/nothing lists. Neither
        ''' accessor checks that one falls before the other.
        ''' </summary>
        <DataField("exp_date")>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Protected m_ExpirationDate As InsDateTime
        <DataField("agencyproducer_id")>
        <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)>
        Protected m_AgencyProducerId As Integer

        ' Events and history
        <DataField("transsource_id")>
        <DataMember(Name:="TransactionSourceId", EmitDefaultValue:=False)>
        Protected m_TransactionSourceId As Integer
        <DataField("transtype_id")>
        <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)>
        Protected m_TransactionTypeId As Integer
        ''' <summary>
        ''' Its time component is kept in the separate EffectiveTime field, and the setters here do
        ''' not keep the two in step.
        ''' </summary>
        <DataField("eff_date")>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime
        ''' <summary>
        ''' Unlike EffectiveDate and TransactionEffectiveTime, this field is not in any
        ''' serialization callback list. An empty EffectiveTime is therefore serialized in whatever
        ''' state it holds rather than being switched to its nothing state.
        ''' </summary>
        <DataField("eff_time")>
        <DataMember(Name:="EffectiveTime", EmitDefaultValue:=False)>
        Protected m_EffectiveTime As InsDateTime
        <DataField("previmage_num")>
        <DataMember(Name:="PreviousImageNum", EmitDefaultValue:=False)>
        Protected m_PreviousImageNum As Integer
        <DataField("accounting_date")>
        <DataMember(Name:="AccountingDate", EmitDefaultValue:=False)>
        Protected m_AccountingDate As InsDateTime
        <DataField("current_payplan_id")>
        <DataMember(Name:="CurrentPayplanId", EmitDefaultValue:=False)>
        Protected m_CurrentPayplanId As Integer
        <DataField("transreason_id")>
        <DataMember(Name:="TransactionReasonId", EmitDefaultValue:=False)>
        Protected m_TransactionReasonId As Integer
        ''' <summary>
        ''' This field and IsImageARenewalVersion, like the premium fee fields further down, pass
        ''' True as a second DataField argument. The other column mappings leave that argument out.
        ''' </summary>
        <DataField("transreasoncategory_id", True)>
        <DataMember(Name:="TransReasonCategoryId", EmitDefaultValue:=False)>
        Protected m_TransReasonCategoryId As Integer
        ''' <summary>
        ''' Stored separately from the RenewalVersion integer. Setting either one does not change
        ''' the other, so code that needs both in agreement must set both.
        ''' </summary>
        <DataField("isimagearenewalversion", True)>
        <DataMember(Name:="IsImageARenewalVersion", EmitDefaultValue:=False)>
        Protected m_IsImageARenewalVersion As Boolean
        ''' <summary>
        ''' Pairs with TransactionEffectiveTime; both are in the callbacks' date lists.
        ''' IsTransactionEffectiveTimeOverridden is a separate flag with no column mapping, and
        ''' nothing in these accessors sets it when the time changes.
        ''' </summary>
        <DataField("teff_date")>
        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)>
        Protected m_TransactionEffectiveDate As InsDateTime
        ''' <summary>
        ''' One of the strings the callbacks convert. A blank or whitespace-only quote is dropped
        ''' from serialized data and comes back as String.Empty.
        ''' </summary>
        <DataField("quote")>
        <DataMember(Name:="Quote", EmitDefaultValue:=False)>
        Protected m_Quote As String = String.Empty
        ''' <summary>
        ''' Accessed through BillToId. Its setter treats both 0 and -1 as placeholder values when it
        ''' works out the flag it passes to SetFieldValue.
        ''' </summary>
        <DataField("billto_id")>
        <DataMember(Name:="BillToId", EmitDefaultValue:=False)>
        Protected m_BillToId As Integer
        <DataField("initialreapplyimage_num")>
        <DataMember(Name:="InitialReapplyImageNum", EmitDefaultValue:=False)>
        Protected m_InitialReapplyImageNum As Integer

        ' Agency
        <DataField("agency_id")>
        <Definition("Agency assigned to Policy Image")>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer
        ''' <summary>
        ''' Handled by the serialization callbacks like TransactionEffectiveDate, unlike
        ''' EffectiveTime.
        ''' </summary>
        <DataField("teff_time")>
        <DataMember(Name:="TransactionEffectiveTime", EmitDefaultValue:=False)>
        Protected m_TransactionEffectiveTime As InsDateTime

        ' WorksheetID and Details
        <DataField("policyimage_id")>
        <DataMember(Name:="PolicyImageId", EmitDefaultValue:=False)>
        Protected m_PolicyImageId As Integer
        ''' <summary>
        ''' Image-level value used only when there are no package parts or no part is selected.
        ''' Otherwise VersionId routes to PackageParts(CurrentPackagePartIndex).VersionId.
        ''' </summary>
        <DataField("version_id")>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Protected m_VersionId As Integer


        ''' <summary>
        ''' Accessed through the property of the same name. It is in the callbacks' date lists, so
        ''' an empty value is omitted when serialized and restored to empty afterwards.
        ''' </summary>
        <DataField("guaranteed_rate_period_eff_date")>
        <DataMember(Name:="GuaranteedRatePeriodEffectiveDate", EmitDefaultValue:=False)>
        Protected m_GuaranteedRatePeriodEffectiveDate As InsDateTime
        <DataField("trans_date")>
        <DataMember(Name:="TransactionDate", EmitDefaultValue:=False)>
        Protected m_TransactionDate As InsDateTime


        ''' <summary>
        ''' Initialized to String.Empty and included in the callbacks' blank-to-Nothing lists.
        ''' </summary>
        <DataField("avs_client_code")>
        <DataMember(Name:="AgencyVendorSystemClientCode", EmitDefaultValue:=False)>
        Protected m_AgencyVendorSystemClientCode As String = String.Empty


        ' Rating management tool fields

        <DataField("pure_newbusiness")>
        <DataMember(Name:="PureNewBusiness", EmitDefaultValue:=False)>
        Private m_PureNewBusiness As Boolean

        <DataField("quote_users_id")>
        <DataMember(Name:="QuoteUsersId", EmitDefaultValue:=False)>
        Private m_QuoteUsersId As Integer

        <DataField("download_status_id")>
        <DataMember(Name:="DownloadStatusId", EmitDefaultValue:=False)>
        Private m_DownloadStatusId As Integer

        ''' <summary>
        ''' In the callbacks' date lists alongside the other guaranteed-rate-period dates.
        ''' </summary>
        <DataField("prorated_guaranteed_rate_period_eff_date")>
        <DataMember(Name:="ProratedGuaranteedRatePeriodEffectiveDate", EmitDefaultValue:=False)>
        Private m_ProratedGuaranteedRatePeriodEffectiveDate As InsDateTime

        <DataField("override_validation")>
        <DataMember(Name:="OverrideValidation", EmitDefaultValue:=False)>
        Private m_OverrideValidation As Boolean

        <DataField("processrenewaloffer")>
        <DataMember(Name:="ProcessRenewalOffer", EmitDefaultValue:=False)>
        Private m_ProcessRenewalOffer As Boolean

        ' task 8054 + 8062
        <DataField("additional_transaction_information")>
        <DataMember(Name:="AdditionalTransactionInformation", EmitDefaultValue:=False)>
        Protected m_AdditionalTransactionInformation As String = String.Empty

        ' Claim submission.
        <DataField("claim_submission_in_progress")>
        <DataMember(Name:="ClaimSubmissionInProgress", EmitDefaultValue:=False)>
        Private m_ClaimSubmissionInProgress As Boolean
        ''' <summary>
        ''' ClaimSubmissionInProgress and ClaimSubmissionUsersId are set independently. Clearing the
        ''' in-progress flag does not reset the user id.
        ''' </summary>
        <DataField("claim_submission_users_id")>
        <DataMember(Name:="ClaimSubmissionUsersId", EmitDefaultValue:=False)>
        Private m_ClaimSubmissionUsersId As Integer

#Region " task 1420 "
        ''' <summary>
        ''' Exposed as raw text by ExtendedPropertiesXml with no parsing or validation. A blank
        ''' value is turned into Nothing before serialization and back into String.Empty afterwards.
        ''' </summary>
        <DataField("extendedproperties_xml")>
        <DataMember(Name:="ExtendedPropertiesXml", EmitDefaultValue:=False)>
        Protected m_ExtendedPropertiesXml As String = String.Empty
#End Region

        ' task 1468
        <DataField("external_client_identifier")>
        <DataMember(Name:="ExternalClientIdentifier", EmitDefaultValue:=False)>
        Protected m_ExternalClientIdentifier As String

#Region " task 1801 "
        ''' <summary>
        ''' ExternalRateVersion and TransactionReference are strings in the callbacks' lists.
        ''' PriorTermFullterm and RenewalOfferCurrentOutstanding are decimals, so a value of 0 is
        ''' simply omitted when serialized.
        ''' </summary>
        <DataField("external_rateversion")>
        <DataMember(Name:="ExternalRateVersion", EmitDefaultValue:=False)>
        Protected m_ExternalRateVersion As String = String.Empty

        <DataField("prior_term_fullterm")>
        <DataMember(Name:="PriorTermFullterm", EmitDefaultValue:=False)>
        Protected m_PriorTermFullterm As Decimal

        <DataField("renewaloffer_currentoutstanding")>
        <DataMember(Name:="RenewalOfferCurrentOutstanding", EmitDefaultValue:=False)>
        Protected m_RenewalOfferCurrentOutstanding As Decimal

        <DataField("trans_reference")>
        <DataMember(Name:="TransactionReference", EmitDefaultValue:=False)>
        Protected m_TransactionReference As String = String.Empty

#End Region
        ' Notes for setting Quote Type done by HO/Non-HO by system.
        <DataField("quotetype_id")>
        <DataMember(Name:="QuoteTypeId", EmitDefaultValue:=False)>
        Protected m_QuoteTypeId As Integer

        <DataField("ratestatustype_id")>
        <DataMember(Name:="RateStatusTypeId", EmitDefaultValue:=False)>
        Protected m_RateStatusTypeId As Integer

        <DataField("experiencemodificationfactor")>
        <DataMember(Name:="ExperienceModificationFactor", EmitDefaultValue:=False)>
        Protected m_ExperienceModificationFactor As Decimal


        ''' <summary>The Current Package Part.</summary>
        <DataMember(Name:="CurrentPackagePartIndex", EmitDefaultValue:=False)>
        Protected m_CurrentPackagePartIndex As Int32

        ''' <summary>The Current Package Part.</summary>
        <DataMember(Name:="LOBCurrentPackagePartIndex", EmitDefaultValue:=False)>
        Protected m_LOBCurrentPackagePartIndex As Int32

        <DataField("is_external_policy")>
        <DataMember(Name:="IsExternalPolicy", EmitDefaultValue:=False)>
        Protected m_IsExternalPolicy As Boolean

        ''' <summary>
        ''' Backs a property whose setter assigns the field directly instead of calling
        ''' SetFieldValue.
        ''' </summary>
        <DataField("external_previous_loss_indicator")>
        <DataMember(Name:="ExternalPreviousLossIndicator", EmitDefaultValue:=False)>
        Protected m_ExternalPreviousLossIndicator As Boolean

        <DataField("is_shell_policy")>
        <DataMember(Name:="IsShellPolicy", EmitDefaultValue:=False)>
        Protected m_IsShellPolicy As Boolean

#Region " task 2638 "
        ''' <summary>
        ''' Has no initializer, so a new image holds Nothing here until something sets it. After any
        ''' serialization or deserialization, the callbacks leave it as String.Empty instead.
        ''' </summary>
        <DataField("external_policy_url")>
        <DataMember(Name:="ExternalPolicyURL", EmitDefaultValue:=False)>
        Protected m_ExternalPolicyURL As String
#End Region

        ' Prior Term Values
        <DataField("prior_term_annual_premium")>
        <DataMember(Name:="PriorTermAnnual", EmitDefaultValue:=False)>
        Protected m_PriorTermAnnual As Decimal


        ' The following variables are used to store the total claims count/total tpd count for an entire policy.

        <DataMember(Name:="ClaimsCountUI", EmitDefaultValue:=False)>
        Protected m_ClaimsCountUI As Int32 = -1

        ''' <summary>
        ''' ClaimsCountUI and TPDCountUI both start at -1 rather than 0. This lets a count that was
        ''' never filled in be told apart from a real count of zero. Because -1 is not the type's
        ''' default, it is still emitted by serialization.
        ''' </summary>
        <DataMember(Name:="TPDCountUI", EmitDefaultValue:=False)>
        Protected m_TPDCountUI As Int32 = -1

        ' Attachments.
        <DataMember(Name:="AttachmentsCount", EmitDefaultValue:=False)>
        Protected m_AttachmentsCount As Integer

        <DataMember(Name:="TotalNotesCount", EmitDefaultValue:=False)>
        Protected m_TotalNotesCount As Integer

        ''' <summary>
        ''' Kept separately from TotalNotesCount and from the sticky note fields. Nothing in the
        ''' accessors recomputes it when StickyNoteTitle or StickyNoteText changes.
        ''' </summary>
        <DataMember(Name:="StickyNotesCount", EmitDefaultValue:=False)>
        Protected m_StickyNotesCount As Integer

        ' Sticky Note fields.
        <DataMember(Name:="StickyNoteTitle", EmitDefaultValue:=False)>
        Private m_StickyNoteTitle As String = String.Empty
        ''' <summary>
        ''' StickyNoteTitle and StickyNoteText are private, have DataMember names but no column
        ''' mapping, and are assigned directly by their setters. Both are in the callbacks'
        ''' blank-to-Nothing lists.
        ''' </summary>
        <DataMember(Name:="StickyNoteText", EmitDefaultValue:=False)>
        Private m_StickyNoteText As String = String.Empty
        ''' <summary>
        ''' Unlike the sticky note title and text, this flag goes through SetFieldValue when set.
        ''' </summary>
        <DataMember(Name:="StickyNoteUrgent", EmitDefaultValue:=False)>
        Protected m_StickyNoteUrgent As Boolean

        <DataMember(Name:="TasksCount", EmitDefaultValue:=False)>
        Protected m_TasksCount As Integer

        ' Fields to support multi-part.
        <DataField("promote_date")>
        <DataMember(Name:="PromoteDate", EmitDefaultValue:=False)>
        Protected m_PromoteDate As InsDateTime
        ''' <summary>
        ''' PromoteDate and DemoteDate are handled by the callbacks under their own heading, after
        ''' the other dates.
        ''' </summary>
        <DataField("demote_date")>
        <DataMember(Name:="DemoteDate", EmitDefaultValue:=False)>
        Protected m_DemoteDate As InsDateTime

        ''' <summary>
        ''' The seven premium fee fields are independent decimals with the extra True DataField
        ''' argument. Each setter stores its own value, and no fee is derived from another here.
        ''' </summary>
        <DataField("premium_annual_fee", True)>
        <DataMember(Name:="AnnualPremiumFee", EmitDefaultValue:=False)>
        Protected m_AnnualPremiumFee As Decimal

        <DataField("premium_chg_written_fee", True)>
        <DataMember(Name:="ChangeInWrittenPremiumFee", EmitDefaultValue:=False)>
        Protected m_ChangeInWrittenPremiumFee As Decimal

        <DataField("premium_diff_chg_written_fee", True)>
        <DataMember(Name:="DifferenceChangeInWrittenPremiumFee", EmitDefaultValue:=False)>
        Protected m_DifferenceChangeInWrittenPremiumFee As Decimal

        <DataField("premium_fullterm_fee", True)>
        <DataMember(Name:="FullTermPremiumFee", EmitDefaultValue:=False)>
        Protected m_FullTermPremiumFee As Decimal

        <DataField("premium_written_fee", True)>
        <DataMember(Name:="WrittenPremiumFee", EmitDefaultValue:=False)>
        Protected m_WrittenPremiumFee As Decimal

        <DataField("premium_prevaudit_written_fee", True)>
        <DataMember(Name:="PreviousAuditWrittenPremiumFee", EmitDefaultValue:=False)>
        Protected m_PreviousAuditWrittenPremiumFee As Decimal

        <DataField("premium_prev_chg_written_fee", True)>
        <DataMember(Name:="PreviousChangeInWrittenPremiumFee", EmitDefaultValue:=False)>
        Protected m_PreviousChangeInWrittenPremiumFee As Decimal

        <DataField("do_not_reinstate")>
        <DataMember(Name:="DoNotReinstate", EmitDefaultValue:=False)>
        Protected m_DoNotReinstate As Boolean

        <DataField("delay_print")>
        <DataMember(Name:="DelayPrint", EmitDefaultValue:=False)>
        Protected m_DelayPrint As Boolean

        <DataField("grandfather_rates")>
        <DataMember(Name:="GrandFatherRates", EmitDefaultValue:=False)>
        Protected m_GrandFatherRates As Boolean

        <DataField("coveragedefaultplan_id")>
        <DataMember(Name:="CoverageDefaultPlanId", EmitDefaultValue:=False)>
        Protected m_CoverageDefaultPlanId As Integer

        <DataField("is_4xto5x_converted")>
        <DataMember(Name:="Is4xTo5xConverted", EmitDefaultValue:=False)>
        Protected m_Is4xTo5xConverted As Boolean

        ''' <summary>
        ''' AssessmentPremiumCommissionable, PremiumNonCommissionable and PremiumCommissionable are
        ''' set separately. The accessors neither sum nor split them.
        ''' </summary>
        <DataField("assessment_premium_commissionable")>
        <DataMember(Name:="AssessmentPremiumCommissionable", EmitDefaultValue:=False)>
        Protected m_AssessmentPremiumCommissionable As Decimal

        ' Format 28.
        <DataField("premium_noncommissionable")>
        <DataMember(Name:="PremiumNonCommissionable", EmitDefaultValue:=False)>
        Protected m_PremiumNonCommissionable As Decimal

        ' Format 28.
        <DataField("premium_commissionable")>
        <DataMember(Name:="PremiumCommissionable", EmitDefaultValue:=False)>
        Protected m_PremiumCommissionable As Decimal

        ''' <summary>
        ''' Held apart from AgencyId and ChangedFromAgencyId. Setting one agency id does not update
        ''' the others.
        ''' </summary>
        <DataField("affiliation_agency_id")>
        <DataMember(Name:="AffiliationAgencyID", EmitDefaultValue:=False)>
        Protected m_AffiliationAgencyID As Integer

        ''' <summary>
        ''' Set independently of AgencyId, so recording a change of agency means setting both
        ''' values.
        ''' </summary>
        <DataField("changed_from_agency_id")>
        <DataMember(Name:="ChangedFromAgencyId", EmitDefaultValue:=False)>
        Protected m_ChangedFromAgencyId As Integer

        ' Financial agency information.
        <DataField("financial_agency_id")>
        <DataMember(Name:="FinancialAgencyId", EmitDefaultValue:=False)>
        Protected m_FinancialAgencyId As Integer

        ''' <summary>
        ''' FinancialAgencyId and FinancialAgencyProducerId are set through SetFieldValue2 rather
        ''' than SetFieldValue.
        ''' </summary>
        <DataField("financial_agencyproducer_id")>
        <DataMember(Name:="FinancialAgencyProducerId", EmitDefaultValue:=False)>
        Protected m_FinancialAgencyProducerId As Integer

      ''' <summary>
      ''' Has no initializer and is not in the serialization callbacks. It can be Nothing on a new
      ''' or deserialized image, and its setter goes through SetFieldValue2.
      ''' </summary>
      <DataField("affidavit_number")>
      <DataMember(Name:="AffidavitNumber", EmitDefaultValue:=False)>
      Protected m_AffidavitNumber As String

        ''' <summary>
        ''' OriginalPremium, CappingFactor and UncappedPremium are stored as given. The accessors do
        ''' not compute any one of them from the others.
        ''' </summary>
        <DataField("original_premium")>
        <DataMember(Name:="OriginalPremium", EmitDefaultValue:=False)>
        Protected m_OriginalPremium As Decimal

        ''' <summary>
        ''' CappingFactor has a column mapping. DoNotCapPremium, further down, is a private runtime
        ''' flag with a DataMember name but no column mapping.
        ''' </summary>
        <DataField("capping_factor")>
        <DataMember(Name:="CappingFactor", EmitDefaultValue:=False)>
        Protected m_CappingFactor As Decimal

        ' Negotiation Group
        <DataField("negotiationgroup_id")>
        <DataMember(Name:="NegotiationGroupId", EmitDefaultValue:=False)>
        Protected m_NegotiationGroupId As Integer

        <DataField("uncapped_premium")>
        <DataMember(Name:="UncappedPremium", EmitDefaultValue:=False)>
        Protected m_UncappedPremium As Decimal

        ''' <summary>
        ''' Stored next to NegotiationGroupId; setting either one leaves the other unchanged.
        ''' </summary>
        <DataField("use_negotiation_factor")>
        <DataMember(Name:="UseNegotiationFactor", EmitDefaultValue:=False)>
        Protected m_UseNegotiationFactor As Boolean

        ''' <summary>
        ''' Its setter goes through SetFieldValue2, like the other agency and negotiation ids
        ''' grouped with it.
        ''' </summary>
        <DataField("underwriter_users_id")>
        <DataMember(Name:="UnderwriterUsersId", EmitDefaultValue:=False)>
        Protected m_UnderwriterUsersId As Integer

        ' Multiple Efftimes Project 

        <DataField("efftime_datetime_adjusted")>
        <DataMember(Name:="EffTimeDateTimeAdjusted", EmitDefaultValue:=False)>
        Protected m_EffTimeDateTimeAdjusted As InsDateTime

        ''' <summary>
        ''' The three offset decimals sit alongside the adjusted and user-entered effective
        ''' date-times. Neither of those two date-times is in the serialization callbacks' date
        ''' lists.
        ''' </summary>
        <DataField("efftime_datetime_adjusted_offset")>
        <DataMember(Name:="EffDateTimeAdjustedOffSet", EmitDefaultValue:=False)>
        Protected m_EffTimeDateTimeAdjustedOffSet As Decimal

        ''' <summary>
        ''' Unlike the dates in the callbacks' lists, this InsDateTime is serialized in whatever
        ''' state it holds.
        ''' </summary>
        <DataField("efftime_datetime_user_entered")>
        <DataMember(Name:="EffTimeDateTimeuserEntered", EmitDefaultValue:=False)>
        Protected m_EffTimeDateTimeuserEntered As InsDateTime

        <DataField("efftime_datetime_user_entered_offset")>
        <DataMember(Name:="EffTimeDateTimeUserEnteredOffSet", EmitDefaultValue:=False)>
        Protected m_EffTimeDateTimeUserEnteredOffSet As Decimal

        ''' <summary>
        ''' Its DataMember name ends in SystemOffSet, matching the property, while the column name
        ''' is just efftime_datetime_offset.
        ''' </summary>
        <DataField("efftime_datetime_offset")>
        <DataMember(Name:="EffTimeDateTimeSystemOffSet", EmitDefaultValue:=False)>
        Protected m_EffTimeDateTimeSystemOffSet As Decimal

        ''' <summary>
        ''' Stored independently of PackageParts. IsPackage looks only at the part count and never
        ''' at this flag.
        ''' </summary>
        <DataField("external_is_package_policy")>
        <DataMember(Name:="ExternalIsPackagePolicy", EmitDefaultValue:=False)>
        Protected m_ExternalIsPackagePolicy As Boolean

        ''' <summary>
        ''' The private runtime flags from here on (IsAutomaticTransaction, CurrentPackagePartNum
        ''' and the others) have DataMember names but no column mapping. Their setters assign the
        ''' field directly.
        ''' </summary>
        <DataMember(Name:="IsAutomaticTransaction", EmitDefaultValue:=False)>
        Private m_IsAutomaticTransaction As Boolean

        ''' <summary>
        ''' WorkflowQueueId has no column mapping. Its setter stores the value directly, without
        ''' SetFieldValue.
        ''' </summary>
        <DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)>
        Protected m_WorkflowQueueId As Integer

        ''' <summary>
        ''' Holds an IdValue unrelated to CurrentPackagePartIndex in this code. Changing it does not
        ''' move the part selection.
        ''' </summary>
        <DataMember(Name:="CurrentPackagePartNum", EmitDefaultValue:=False)>
        Private m_CurrentPackagePartNum As IdValue = Nothing

        ''' <summary>
        ''' An auto-property without a DataMember attribute, so data-contract serialization leaves
        ''' it out. After deserialization it reads False.
        ''' </summary>
        Public Property IsReadyToBeLoadedIntoWorkflow As Boolean

        ''' <summary>
        ''' Records that the transaction effective time was overridden. It is not updated when
        ''' TransactionEffectiveTime is set.
        ''' </summary>
        <DataMember(Name:="IsTransactionEffectiveTimeOverridden", EmitDefaultValue:=False)>
        Private m_IsTransactionEffectiveTimeOverridden As Boolean

        <DataMember(Name:="IsAutomaticallyIssueTransactionChecked", EmitDefaultValue:=False)>
        Private m_IsAutomaticallyIssueTransactionChecked As Boolean

        ''' <summary>
        ''' Set directly with no column mapping. Nothing in the accessors ties it to CappingFactor
        ''' or UncappedPremium.
        ''' </summary>
        <DataMember(Name:="DoNotCapPremium", EmitDefaultValue:=False)>
        Private m_DoNotCapPremium As Boolean

        ''' <summary>
        ''' Carries the column name PolicyIgnore, which also appears in the class's DataFieldMissing
        ''' list. It is read through Policy, which replaces Nothing with a new Policy.
        ''' </summary>
        <DataField("PolicyIgnore")>
        <DataMember(Name:="Policy", EmitDefaultValue:=False)>
        Protected m_Policy As Policy

        ''' <summary>
        ''' Starts as a new LOB and is used only while there are no package parts. Once parts exist,
        ''' the LOB property reads and writes a part's LOB instead.
        ''' </summary>
        <DataMember(Name:="LOB", EmitDefaultValue:=False)>
        Protected m_LOB As LOB = New LOB()

        ''' <summary>
        ''' No lazy creation. FormDataObject can return Nothing, and it is not registered in
        ''' Children.
        ''' </summary>
        <DataMember(Name:="FormDataObject", EmitDefaultValue:=False)>
        Protected m_FormDataObject As FormDataObject

        ''' <summary>
        ''' Read through PolicyHolder, which creates a holder with an Address when the field is
        ''' Nothing. PolicyHolder2 does no such creation.
        ''' </summary>
        <DataMember(Name:="PolicyHolder", EmitDefaultValue:=False)>
        Protected m_PolicyHolder As PolicyHolder

        ''' <summary>
        ''' Read through PolicyHolder2, whose getter returns whatever is here, including Nothing.
        ''' </summary>
        <DataMember(Name:="PolicyHolder2", EmitDefaultValue:=False)>
        Protected m_PolicyHolder2 As PolicyHolder

        ''' <summary>
        ''' BillingAddressee and AgencyBookTransfer are both created on first read by their getters.
        ''' </summary>
        <DataMember(Name:="BillingAddressee", EmitDefaultValue:=False)>
        Protected m_BillingAddressee As BillingAddressee

        <DataMember(Name:="AgencyBookTransfer", EmitDefaultValue:=False)>
        Protected m_AgencyBookTransfer As Agency.AgencyBookTransfer

        <DataMember(Name:="Agency", EmitDefaultValue:=False)>
        Protected m_Agency As Agency.Agency

        <DataMember(Name:="Company", EmitDefaultValue:=False)>
        Protected m_Company As Company

        ''' <summary>
        ''' Created on first read by its getter but not registered in Children.
        ''' </summary>
        <DataMember(Name:="PolicyImageAgencyFee", EmitDefaultValue:=False)>
        Protected m_PolicyImageAgencyFee As PolicyImageAgencyFee

        ''' <summary>
        ''' No lazy creation; its setter uses SetFieldValue2 with True.
        ''' </summary>
        <DataMember(Name:="PrintAgencyGroup", EmitDefaultValue:=False)>
        Protected m_PrintAgencyGroup As AgencyGroup

        ''' <summary>
        ''' NonSerialized and without a DataMember, so the child registry is never serialized. Each
        ''' instance, including a deserialized one, builds it on first use of Children.
        ''' </summary>
        <NonSerialized()> _
      Private m_Children As Children(Of Image)
      <DataMember(Name:="AdditionalPolicyHolders", EmitDefaultValue:=False)>
      Protected m_AdditionalPolicyHolders As InsCollection(Of AdditionalPolicyHolder)
      <DataMember(Name:="ContactInformation", EmitDefaultValue:=False)>
      Protected m_ContactInformation As InsCollection(Of ContactInformation)
      ''' <summary>
      ''' Read through PackageParts, which creates an empty collection when the field is Nothing.
      ''' </summary>
      <DataMember(Name:="PackageParts", EmitDefaultValue:=False)>
      Protected m_PackageParts As InsCollection(Of PackagePart)

        ''' <summary>
        ''' The constructor sets up the state the part routing expects: an empty PackageParts and a
        ''' part index of -1.
        ''' </summary>
        Public Sub New()

            MyBase.New()
            ' Created eagerly here; the PackageParts getter also recreates it later if it has been
            ' set to Nothing.
            m_PackageParts = New InsCollection(Of PackagePart)()
            ' Set through the property, so the same SetFieldValue call with a False flag applies.
            ' LOBCurrentPackagePartIndex is not set here and stays 0.
            CurrentPackagePartIndex = -1
        End Sub

#End Region

#Region " Properties "


        ''' <summary>Boolean whether use previous premium.</summary>
        Public Property UsePreviousPremium() As Boolean
            Get
                Return Me.m_UsePreviousPremium
            End Get
            Set(Value As Boolean)
                ' Like most setters in this class, this hands the backing field, the new value,
                ' the property name and a True flag to SetFieldValue instead of assigning
                ' directly. Setters that differ are noted where they occur.
                Me.SetFieldValue(Of Boolean)(Me.m_UsePreviousPremium, Value, "UsePreviousPremium", True)
            End Set
        End Property

        ''' <summary>String Prev Quote Num</summary>
        Public Property PrevQuoteNum() As String
            Get
                Return Me.m_PrevQuoteNum
            End Get
            Set(Value As String)
                Me.SetFieldValue(Of String)(Me.m_PrevQuoteNum, Value, "PrevQuoteNum", True)
            End Set
        End Property

        ''' <summary>Boolean whether converted image</summary>
        Public Property IsConvertedImage() As Boolean
            Get
                Return Me.m_IsConvertedImage
            End Get
            Set(Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsConvertedImage, Value, "IsConvertedImage", True)
            End Set
        End Property

        ''' <summary>Integer PolicyStatusCodeId</summary>
        Public Property PolicyStatusCodeId() As Integer
            Get
                Return Me.m_PolicyStatusCodeId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PolicyStatusCodeId, Value, "PolicyStatusCodeId", True)
            End Set
        End Property

        ''' <summary>Integer ReappliedFromImageNum</summary>
        Public Property ReappliedFromImageNum() As Integer
            Get
                Return Me.m_ReappliedFromImageNum
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ReappliedFromImageNum, Value, "ReappliedFromImageNum", True)
            End Set
        End Property

        ''' <summary>Integer Renewal Version ID</summary>
        Public Property RenewalVersion() As Integer
            Get
                Return Me.m_RenewalVersion
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_RenewalVersion, Value, "RenewalVersion", True)
            End Set
        End Property


        ''' <summary>String transaction remark</summary>
        Public Property TransactionRemark() As String
            Get
                Return Me.m_TransactionRemark
            End Get
            Set(Value As String)
                Me.SetFieldValue(Of String)( _
                    Me.m_TransactionRemark, Value, "TransactionRemark", True)
            End Set
        End Property

        ''' <summary>Rating version ID</summary>
        Public Property RatingVersionId() As Integer Implements IObjWithVersions.RatingVersionId
            Get
                ' Routing shared by the four IObjWithVersions properties: with at least one
                ' package part and CurrentPackagePartIndex not -1, the value lives on that part,
                ' otherwise on the image. For example, with two parts and the index at 1, this
                ' returns PackageParts(1).RatingVersionId and ignores m_RatingVersionId.
                ' PackageParts never returns Nothing because its getter creates the collection, so
                ' only the count check decides.
                If (Not PackageParts Is Nothing AndAlso PackageParts.Count <> 0) Then
                    'Means we are in Addformdefault which does not require the part Index
                    If (Not CurrentPackagePartIndex = -1) Then
                        ' No range check is made here, unlike in LOB. Any index other than -1 is
                        ' passed straight to Item, so it must be a valid position in PackageParts.
                        Return PackageParts.Item(CurrentPackagePartIndex).RatingVersionId
                    End If
                End If
                ' Reached when there are no package parts or no part is selected.
                Return m_RatingVersionId
            End Get
            Set(Value As Integer)
                ' The setter mirrors the getter. A value written while a part is selected lands
                ' only on that part and leaves m_RatingVersionId unchanged. Reading after the
                ' index returns to -1 gives the old image-level value, not the one just written.
                If (Not PackageParts Is Nothing AndAlso PackageParts.Count <> 0) Then
                    'Means we are in Addformdefault which does not require the part Index
                    If (Not CurrentPackagePartIndex = -1) Then
                        ' Uses the part's own RatingVersionId setter, so the image's SetFieldValue
                        ' call is not made on this path.
                        PackageParts.Item(CurrentPackagePartIndex).RatingVersionId = Value
                    Else
                        Me.SetFieldValue(Of Integer)(Me.m_RatingVersionId, Value, "RatingVersionId", True)
                    End If
                Else

                    ' Both the no-parts case and the parts-but-no-selection case write the
                    ' image-level field.
                    Me.SetFieldValue(Of Integer)(Me.m_RatingVersionId, Value, "RatingVersionId", True)
                End If
            End Set
        End Property
        ''' <summary>Integer Policy Term ID</summary>
        Public Property PolicyTermId() As Integer
            Get
                Return Me.m_PolicyTermId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PolicyTermId, Value, "PolicyTermId", True)
            End Set
        End Property

        ''' <summary>String policy number</summary>
        Public Property PolicyNumber() As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(Value As String)
                Me.SetFieldValue(Of String)(Me.m_PolicyNumber, Value, "PolicyNumber", True)
            End Set
        End Property

        ''' <summary>String policy number suffix</summary>
        Public Property PolicyNumberSuffix() As String
            Get
                Return Me.m_PolicyNumberSuffix
            End Get
            Set(Value As String)
                Me.SetFieldValue(Of String)(Me.m_PolicyNumberSuffix, Value, "PolicyNumberSuffix", True)
            End Set
        End Property

        ''' <summary>Integer Add Forms Version ID</summary>
        Public Property AddFormsVersionId() As Integer Implements IObjWithVersions.AddFormsVersionId
            Get
                ' Same part-first routing as RatingVersionId. A selected package part takes
                ' precedence over m_AddFormsVersionId.
                If (Not PackageParts Is Nothing AndAlso PackageParts.Count <> 0) Then
                    If (Not CurrentPackagePartIndex = -1) Then
                        Return PackageParts.Item(CurrentPackagePartIndex).AddFormsVersionId
                    End If
                End If
                Return m_AddFormsVersionId
            End Get
            Set(Value As Integer)
                If (Not PackageParts Is Nothing AndAlso PackageParts.Count <> 0) Then
                    If (Not CurrentPackagePartIndex = -1) Then
                        ' Writes only to the selected part, leaving m_AddFormsVersionId as it was.
                        PackageParts.Item(CurrentPackagePartIndex).AddFormsVersionId = Value
                    Else
                        Me.SetFieldValue(Of Integer)(Me.m_AddFormsVersionId, Value, "AddFormsVersionId", True)
                    End If
                Else

                    Me.SetFieldValue(Of Integer)(Me.m_AddFormsVersionId, Value, "AddFormsVersionId", True)
                End If
            End Set
        End Property

        ''' <summary>Integer Transactioin Users ID</summary>
        Public Property TransactionUsersId() As Integer
            Get
                Return Me.m_TransactionUsersId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_TransactionUsersId, Value, "TransactionUsersId", True)
            End Set
        End Property

        ''' <summary>Insurance DateTime transactioin expiration date</summary>
        Public Property TransactionExpirationDate() As InsDateTime
            Get
                Return Me.m_TransactionExpirationDate
            End Get
            Set(Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_TransactionExpirationDate, Value, _
                    "TransactionExpirationDate", True)
            End Set
        End Property

        ''' <summary>Insurance DateTime received date</summary>
        Public Property ReceivedDate() As InsDateTime
            Get
                Return Me.m_ReceivedDate
            End Get
            Set(Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_ReceivedDate, Value, "ReceivedDate", True)
            End Set
        End Property

        ''' <summary>Insurance DateTime guaranteed rate period expiration date</summary>
        Public Property GuaranteedRatePeriodExpirationDate() As InsDateTime
            Get
                Return Me.m_GuaranteedRatePeriodExpirationDate
            End Get
            Set(Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_GuaranteedRatePeriodExpirationDate, _
                    Value, "GuaranteedRatePeriodExpirationDate", True)
            End Set
        End Property

        ''' <summary>Integer earn days</summary>
        Public Property EarnDays() As Integer
            Get
                Return Me.m_EarnDays
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_EarnDays, Value, "EarnDays", True)
            End Set
        End Property

        ''' <summary>Integer underwriting version ID</summary>
        Public Property UnderwritingVersionId() As Integer Implements IObjWithVersions.UnderwritingVersionId
            Get
                ' Same routing again: with parts and a selected index, the part's
                ' UnderwritingVersionId is returned and the image field is skipped.
                If (Not PackageParts Is Nothing AndAlso PackageParts.Count <> 0) Then
                    If (Not CurrentPackagePartIndex = -1) Then
                        Return PackageParts.Item(CurrentPackagePartIndex).UnderwritingVersionId
                    End If
                End If
                Return m_UnderwritingVersionId
            End Get
            Set(Value As Integer)
                If (Not PackageParts Is Nothing AndAlso PackageParts.Count <> 0) Then
                    If (Not CurrentPackagePartIndex = -1) Then
                        ' The value is stored on the part, and the image-level field keeps its
                        ' previous value.
                        PackageParts.Item(CurrentPackagePartIndex).UnderwritingVersionId = Value
                    Else
                        Me.SetFieldValue(Of Integer)(Me.m_UnderwritingVersionId, Value, _
                            "UnderwritingVersionId", True)
                    End If
                Else

                    Me.SetFieldValue(Of Integer)(Me.m_UnderwritingVersionId, Value, _
                        "UnderwritingVersionId", True)
                End If
            End Set
        End Property

        ''' <summary>Decimal commission amount</summary>
        Public Property CommissionAmount() As Decimal
            Get
                Return Me.m_CommissionAmount
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CommissionAmount, Value, "CommissionAmount", True)
            End Set
        End Property

        ''' <summary>Decimal commission rate</summary>
        Public Property CommissionRate() As Decimal
            Get
                Return Me.m_CommissionRate
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CommissionRate, Value, "CommissionRate", True)
            End Set
        End Property

        ''' <summary>Insurance DateTime expiration date</summary>
        Public Property ExpirationDate() As InsDateTime
            Get
                Return Me.m_ExpirationDate
            End Get
            Set(Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_ExpirationDate, Value, "ExpirationDate", True)
            End Set
        End Property

        ''' <summary>Integer Agency Producer ID</summary>
        Public Property AgencyProducerId() As Integer
            Get
                Return Me.m_AgencyProducerId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_AgencyProducerId, Value, "AgencyProducerId", True)
            End Set
        End Property

        ''' <summary>Integer transaction source ID</summary>
        Public Property TransactionSourceId() As Integer
            Get
                Return Me.m_TransactionSourceId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_TransactionSourceId, Value, _
                    "TransactionSourceId", True)
            End Set
        End Property

        ''' <summary>Integer transaction type ID</summary>
        Public Property TransactionTypeId() As Integer
            Get
                Return Me.m_TransactionTypeId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_TransactionTypeId, Value, "TransactionTypeId", True)
            End Set
        End Property

        ''' <summary>Insurance DateTime effective date</summary>
        Public Property EffectiveDate() As InsDateTime
            Get
                Return Me.m_EffectiveDate
            End Get
            Set(Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_EffectiveDate, Value, "EffectiveDate", True)
            End Set
        End Property

        ''' <summary>Insurance DateTime effective time</summary>
        Public Property EffectiveTime() As InsDateTime
            Get
                Return Me.m_EffectiveTime
            End Get
            Set(Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_EffectiveTime, Value, "EffectiveTime", True)
            End Set
        End Property

        ''' <summary>Integer Previous Image Number</summary>
        Public Property PreviousImageNum() As Integer
            Get
                Return Me.m_PreviousImageNum
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PreviousImageNum, Value, "PreviousImageNum", True)
            End Set
        End Property

        ''' <summary>Insurance DateTime accounting date</summary>
        Public Property AccountingDate() As InsDateTime
            Get
                Return Me.m_AccountingDate
            End Get
            Set(Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_AccountingDate, Value, "AccountingDate", True)
            End Set
        End Property

        ''' <summary>Integer current pay plan ID</summary>
        Public Property CurrentPayplanId() As Integer
            Get
                Return Me.m_CurrentPayplanId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CurrentPayplanId, Value, "CurrentPayplanId", True)
            End Set
        End Property

        ''' <summary>Integer Transaction Reason ID</summary>
        Public Property TransactionReasonId() As Integer
            Get
                Return Me.m_TransactionReasonId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_TransactionReasonId, Value, "TransactionReasonId", _
                    True)
            End Set
        End Property

        ''' <summary>Integer transaction reason category ID</summary>
        Public Property TransReasonCategoryId() As Integer
            Get
                Return Me.m_TransReasonCategoryId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_TransReasonCategoryId, Value, _
                    "TransReasonCategoryId", True)
            End Set
        End Property

        ''' <summary>Boolean whether image is renewal version</summary>
        Public Property IsImageARenewalVersion() As Boolean
            Get
                Return Me.m_IsImageARenewalVersion
            End Get
            Set(Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsImageARenewalVersion, Value, _
                    "IsImageARenewalVersion", True)
            End Set
        End Property

        ''' <summary>Insurance DateTime transaction effective date</summary>
        Public Property TransactionEffectiveDate() As InsDateTime
            Get
                Return Me.m_TransactionEffectiveDate
            End Get
            Set(Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_TransactionEffectiveDate, Value, "TransactionEffectiveDate", True)
            End Set
        End Property

        ''' <summary>String Quote</summary>
        Public Property Quote() As String
            Get
                Return Me.m_Quote
            End Get
            Set(Value As String)
                Me.SetFieldValue(Of String)(Me.m_Quote, Value, "Quote", True)
            End Set
        End Property

        ''' <summary>Integer Bill-To ID</summary>
        Public Property BillToId() As Integer
            Get
                Return Me.m_BillToId
            End Get
            Set(Value As Integer)
                Dim overwrite As Boolean
                ' The flag is True when either the new or the current value is a real id, meaning
                ' anything other than 0 or -1. Current 0 to new 25 gives True, and current 25 to
                ' new 0 gives True. Current -1 to new 0 gives False, as does current 0 to new -1.
                ' Only a move between the two placeholder values gives False.
                overwrite = ((Value <> -1 AndAlso Value <> 0) OrElse (m_BillToId <> 0 AndAlso m_BillToId <> -1))
                ' Passes the computed flag in the position where other setters pass True.
                Me.SetFieldValue(Of Integer)(Me.m_BillToId, Value, "BillToId", overwrite)
            End Set
        End Property

        ''' <summary>Integer Initial Reapply Image Number</summary>
        Public Property InitialReapplyImageNum() As Integer
            Get
                Return Me.m_InitialReapplyImageNum
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_InitialReapplyImageNum, Value, "InitialReapplyImageNum", True)
            End Set
        End Property

        ''' <summary>Integer Agency ID</summary>
        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_AgencyId, Value, _
                    "AgencyId", True)
            End Set
        End Property

        ''' <summary>Insurance DateTime effective time</summary>
        Public Property TransactionEffectiveTime() As InsDateTime
            Get
                Return Me.m_TransactionEffectiveTime
            End Get
            Set(Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_TransactionEffectiveTime, Value, "TransactionEffectiveTime", True)
            End Set
        End Property


        ''' <summary>Integer Policy Image ID</summary>
        Public Property PolicyImageId() As Integer
            Get
                Return Me.m_PolicyImageId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PolicyImageId, Value, "PolicyImageId", True)
            End Set
        End Property

        ''' <summary>Integer Version ID</summary>
        Public Property VersionId() As Integer Implements IObjWithVersions.VersionId
            Get
                ' Same part-first routing. LOB has extra fallbacks to LOBCurrentPackagePartIndex
                ' and part 0, but the version ids do not. With CurrentPackagePartIndex at -1,
                ' these come from the image even when LOB comes from a part.
                If (Not PackageParts Is Nothing AndAlso PackageParts.Count <> 0) Then
                    'Means we are in Addformdefault which does not require the part Index
                    If (Not CurrentPackagePartIndex = -1) Then
                        Return PackageParts.Item(CurrentPackagePartIndex).VersionId
                    End If
                End If
                Return m_VersionId
            End Get
            Set(Value As Integer)
                If (Not PackageParts Is Nothing AndAlso PackageParts.Count <> 0) Then
                    'Means we are in Addformdefault which does not require the part Index
                    If (Not CurrentPackagePartIndex = -1) Then
                        ' With a part selected, the new VersionId goes only to that part.
                        PackageParts.Item(CurrentPackagePartIndex).VersionId = Value
                    Else
                        Me.SetFieldValue(Of Integer)(Me.m_VersionId, Value, "VersionId", True)
                    End If
                Else

                    Me.SetFieldValue(Of Integer)(Me.m_VersionId, Value, "VersionId", True)
                End If
            End Set
        End Property

#End Region

#Region " Task 236 "

        ''' <summary>Insurance DateTime Guaranteed Rate Period Effective Date</summary>
        Public Property GuaranteedRatePeriodEffectiveDate() As InsDateTime
            Get
                Return Me.m_GuaranteedRatePeriodEffectiveDate
            End Get
            Set(Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_GuaranteedRatePeriodEffectiveDate, Value, _
          "GuaranteedRatePeriodEffectiveDate", True)
            End Set
        End Property

#End Region

#Region " Task 309: OnDemandJobHandler tasks "
        ''' <summary>Insurance DateTime transaction date</summary>
        Public Property TransactionDate() As InsDateTime
            Get
                Return Me.m_TransactionDate
            End Get
            Set(Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_TransactionDate, Value, "TransactionDate", True)
            End Set
        End Property

#End Region

#Region " Task 1602 "

        ''' <summary>Agency Vendor System client code.</summary>
        Public Property AgencyVendorSystemClientCode() As String
            Get
                Return m_AgencyVendorSystemClientCode
            End Get
            Set(Value As String)
                Me.SetFieldValue(Of String)(Me.m_AgencyVendorSystemClientCode, Value, "AgencyVendorSystemClientCode", True)
            End Set
        End Property

#End Region

#Region " Rating Management Tool Properties "
        ' 7.5 LA WCP Marketplace Rate Submission
        ''' <summary>is this a pure new Business</summary>
        Public Property PureNewBusiness() As Boolean
            Get
                Return m_PureNewBusiness
            End Get
            Set(Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_PureNewBusiness, Value, "PureNewBusiness", True)
            End Set
        End Property


        ''' <summary>Quote users Id</summary>
        Public Property QuoteUsersId() As Integer
            Get
                Return m_QuoteUsersId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_QuoteUsersId, Value, "QuoteUsersId", True)
            End Set
        End Property

    ''' <summary>download status Id</summary>
    Public Property DownloadStatusId() As Integer
      Get
        Return m_DownloadStatusId
      End Get
      Set(Value As Integer)
        Me.SetFieldValue(Of Integer)(Me.m_DownloadStatusId, Value, "DownloadStatusId", True)
      End Set
    End Property

        ''' <summary>Date when renewal offer came into effect</summary>
        Public Property ProratedGuaranteedRatePeriodEffectiveDate() As InsDateTime
            Get
                Return m_ProratedGuaranteedRatePeriodEffectiveDate
            End Get
            Set(Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_ProratedGuaranteedRatePeriodEffectiveDate, Value, "ProratedGuaranteedRatePeriodEffectiveDate", True)
            End Set
        End Property

        ''' <summary>Is validation of the field to be overridden ?</summary>
        Public Property OverrideValidation() As Boolean
            Get
                Return m_OverrideValidation
            End Get
            Set(Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_OverrideValidation, Value, "OverrideValidation", True)
            End Set
        End Property

        ''' <summary>Are we processing renewal offer ?</summary>
        Public Property ProcessRenewalOffer() As Boolean
            Get
                Return m_ProcessRenewalOffer
            End Get
            Set(Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ProcessRenewalOffer, Value, "ProcessRenewalOffer", True)
            End Set
        End Property

        ''' <summary>Additional Transaction Information</summary>
        Public Property AdditionalTransactionInformation() As String
            Get
                Return m_AdditionalTransactionInformation
            End Get
            Set(Value As String)
                Me.SetFieldValue(Of String)(Me.m_AdditionalTransactionInformation, Value, "AdditionalTransactionInformation", True)
            End Set
        End Property

#End Region

#Region " Claim submission "

        ''' <summary>Is claim submission process in progress ?</summary>
        Public Property ClaimSubmissionInProgress() As Boolean
            Get
                Return m_ClaimSubmissionInProgress
            End Get
            Set(Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ClaimSubmissionInProgress, Value, "ClaimSubmissionInProgress", True)
            End Set
        End Property

#End Region

#Region " Claim submission "

        ''' <summary>Which user has started to claim the image ?</summary>
        Public Property ClaimSubmissionUsersId() As Integer
            Get
                Return m_ClaimSubmissionUsersId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimSubmissionUsersId, Value, "ClaimSubmissionUsersId", True)
            End Set
        End Property

#End Region

#Region " task 1420 "

        ''' <summary>
        ''' Returns the stored XML text as-is.
        ''' </summary>
        Public Property ExtendedPropertiesXml() As String
            Get
                Return m_ExtendedPropertiesXml
            End Get
            Set(Value As String)
                Me.SetFieldValue(Of String)(Me.m_ExtendedPropertiesXml, Value, "ExtendedPropertiesXml", True)
            End Set
        End Property
#End Region

        ''' <summary>External client identifier.</summary>
        Public Property ExternalClientIdentifier() As String
            Get
                Return m_ExternalClientIdentifier
            End Get
            Set(Value As String)
                Me.SetFieldValue(Of String)(Me.m_ExternalClientIdentifier, Value, "ExternalClientIdentifier", True)
            End Set
        End Property

#Region " task 1801 "
        ''' <summary>Renewal offer sent from different rating source.</summary>
        Public Property ExternalRateVersion() As String
            Get
                Return m_ExternalRateVersion
            End Get
            Set(Value As String)
                Me.SetFieldValue(Of String)(Me.m_ExternalRateVersion, Value, "ExternalRateVersion", True)
            End Set
        End Property

        ''' <summary>Prior term fullterm premium sent from different rating source.</summary>
        Public Property PriorTermFullterm() As Decimal
            Get
                Return Me.m_PriorTermFullterm
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PriorTermFullterm, Value, "PriorTermFullterm", True)
            End Set
        End Property

        ''' <summary>Current Outstanding sent from different rating source.</summary>
        Public Property RenewalOfferCurrentOutstanding() As Decimal
            Get
                Return Me.m_RenewalOfferCurrentOutstanding
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_RenewalOfferCurrentOutstanding, Value, "RenewalOfferCurrentOutstanding", True)
            End Set
        End Property

        ''' <summary>Transaction reference sent from different rating source.</summary>
        Public Property TransactionReference() As String
            Get
                Return Me.m_TransactionReference
            End Get
            Set(Value As String)
                Me.SetFieldValue(Of String)(Me.m_TransactionReference, Value, "TransactionReference", True)
            End Set
        End Property
#End Region
        ' Notes for setting Quote Type done by HO/Non-HO by system.
        ' Book Rollover sends Quote Type
        Public Property QuoteTypeId() As Integer
            Get
                Return Me.m_QuoteTypeId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_QuoteTypeId, Value, "QuoteTypeId", True)
            End Set
        End Property

        ''' <summary>Integer rate status type ID</summary>
        Public Property RateStatusTypeId() As Integer
            Get
                Return Me.m_RateStatusTypeId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_RateStatusTypeId, Value, "RateStatusTypeId", True)
            End Set
        End Property

        ''' <summary>Decimal Experience modification factor</summary>
        Public Property ExperienceModificationFactor() As Decimal
            Get
                Return Me.m_ExperienceModificationFactor
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_ExperienceModificationFactor, Value, "ExperienceModificationFactor", True)
            End Set
        End Property

#Region " Multi-Part additions "


        ''' <summary>
        ''' -1 means no part is selected, and the constructor starts it there. Any other value is
        ''' used as an index into PackageParts by the version ids and LOB, so it must be below
        ''' PackageParts.Count whenever parts exist.
        ''' </summary>
        Public Property CurrentPackagePartIndex() As Int32
            Get
                Return Me.m_CurrentPackagePartIndex
            End Get
            Set(Value As Int32)
                ' Passes False as the flag, as do LOBCurrentPackagePartIndex, FormDataObject,
                ' PackageParts and the two collection setters. The data-field setters pass True
                ' instead.
                Me.SetFieldValue(Of Int32)(Me.m_CurrentPackagePartIndex, Value, "CurrentPackagePartIndex", False)
            End Set
        End Property
        ''' <summary>
        ''' A secondary selector consulted only by LOB, and only while CurrentPackagePartIndex is
        ''' -1. A new image starts with 0 here, so LOB takes this branch to part 0. The final Else
        ''' in LOB is reached only after this is set to -1 explicitly.
        ''' </summary>
        Public Property LOBCurrentPackagePartIndex() As Int32
            Get
                Return Me.m_LOBCurrentPackagePartIndex
            End Get
            Set(Value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_LOBCurrentPackagePartIndex, Value, "LOBCurrentPackagePartIndex", False)
            End Set
        End Property
#End Region

        Public Property IsExternalPolicy() As Boolean
            Get
                Return Me.m_IsExternalPolicy
            End Get
            Set(Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsExternalPolicy, Value, "IsExternalPolicy", True)
            End Set
        End Property

        Public Property ExternalPreviousLossIndicator() As Boolean
            Get
                Return Me.m_ExternalPreviousLossIndicator
            End Get
            Set(Value As Boolean)
                ' Assigns the field directly instead of calling SetFieldValue, so that helper's
                ' handling is skipped for this flag.
                m_ExternalPreviousLossIndicator = Value
            End Set
        End Property

        Public Property IsShellPolicy() As Boolean
            Get
                Return Me.m_IsShellPolicy
            End Get
            Set(Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsShellPolicy, Value, "IsShellPolicy", True)
            End Set
        End Property

#Region " task 2638 "
        Public Property ExternalPolicyURL() As String
            Get
                Return Me.m_ExternalPolicyURL
            End Get
            Set(Value As String)
                Me.SetFieldValue(Of String)(Me.m_ExternalPolicyURL, Value, "ExternalPolicyURL", True)
            End Set
        End Property
#End Region

#Region " Prior Term Values "

        ''' <summary>Stores the Prior Term Annual Premium</summary>
        Public Property PriorTermAnnual() As Decimal
            Get
                Return Me.m_PriorTermAnnual
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PriorTermAnnual, Value, "PriorTermAnnual", True)
            End Set
        End Property

#End Region

#Region "Stores value in variable"

        ''' <summary>Stores the Total Number of Loss Claims for a Policy Image.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Property ClaimsCountUI() As Int32
            Get
                ' EditorBrowsable Never hides this property from editor member lists; it remains
                ' public and serialized.
                Return Me.m_ClaimsCountUI
            End Get
            Set(ByVal Value As Int32)
                ' Storing -1 again through this setter restores the "not filled in" value the
                ' field starts with.
                Me.SetFieldValue(Of Int32)(Me.m_ClaimsCountUI, Value, "ClaimsCountUI", True)
            End Set
        End Property

        ''' <summary>Stores the Total Number of TPD Claims for a Policy Image.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Property TPDCountUI() As Int32
            Get
                Return Me.m_TPDCountUI
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_TPDCountUI, Value, "TPDCountUI", True)
            End Set
        End Property

#End Region

#Region " Attachment Property. "

        ''' <summary>Stores the Total Number of Attachments for a Policy Image.</summary>
        Public Property AttachmentsCount() As Int32
            Get
                Return Me.m_AttachmentsCount
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_AttachmentsCount, Value, "AttachmentsCount", True)
            End Set
        End Property

        ''' <summary>Stores the Total Number of Notes for a Policy Image.</summary>
        Public Property TotalNotesCount() As Int32
            Get
                Return Me.m_TotalNotesCount
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_TotalNotesCount, Value, "TotalNotesCount", True)
            End Set
        End Property

        ''' <summary>Count of StickyNotes</summary>
        Public Property StickyNotesCount() As Int32
            Get
                Return Me.m_StickyNotesCount
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_StickyNotesCount, Value, "StickyNotesCount", True)
            End Set
        End Property

        ''' <summary>Sticky Note field "Title"</summary>
        Public Property StickyNoteTitle() As String
            Get
                Return Me.m_StickyNoteTitle
            End Get
            Set(ByVal Value As String)
                ' StickyNoteTitle and StickyNoteText assign directly, while StickyNoteUrgent goes
                ' through SetFieldValue.
                m_StickyNoteTitle = Value
            End Set
        End Property

        ''' <summary>Sticky Note field "Text"</summary>
        Public Property StickyNoteText() As String
            Get
                Return Me.m_StickyNoteText
            End Get
            Set(ByVal Value As String)
                m_StickyNoteText = Value
            End Set
        End Property

        ''' <summary>Sticky Note field "Urgent"</summary>
        Public Property StickyNoteUrgent() As Boolean
            Get
                Return Me.m_StickyNoteUrgent
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_StickyNoteUrgent, Value, "StickyNoteUrgent", True)
            End Set
        End Property


        ''' <summary>Stores the Total Number of Tasks for a Policy Image.</summary>
        Public Property TasksCount() As Int32
            Get
                Return Me.m_TasksCount
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_TasksCount, Value, "TasksCount", True)
            End Set
        End Property

#End Region

#Region " Multi-Part additions "

        Public Property PromoteDate() As InsDateTime
            Get
                Return Me.m_PromoteDate
            End Get
            Set(Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_PromoteDate, Value, "PromoteDate", True)
            End Set
        End Property

        Public Property DemoteDate() As InsDateTime
            Get
                Return Me.m_DemoteDate
            End Get
            Set(Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_DemoteDate, Value, "DemoteDate", True)
            End Set
        End Property


        Public Property AnnualPremiumFee() As Decimal
            Get
                Return Me.m_AnnualPremiumFee
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_AnnualPremiumFee, Value, "AnnualPremiumFee", True)
            End Set
        End Property

        Public Property ChangeInWrittenPremiumFee() As Decimal
            Get
                Return Me.m_ChangeInWrittenPremiumFee
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_ChangeInWrittenPremiumFee, Value, "ChangeInWrittenPremiumFee", True)
            End Set
        End Property

        Public Property DifferenceChangeInWrittenPremiumFee() As Decimal
            Get
                Return Me.m_DifferenceChangeInWrittenPremiumFee
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_DifferenceChangeInWrittenPremiumFee, Value, "DifferenceChangeInWrittenPremiumFee", True)
            End Set
        End Property

        Public Property FullTermPremiumFee() As Decimal
            Get
                Return Me.m_FullTermPremiumFee
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_FullTermPremiumFee, Value, "FullTermPremiumFee", True)
            End Set
        End Property

        Public Property WrittenPremiumFee() As Decimal
            Get
                Return Me.m_WrittenPremiumFee
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_WrittenPremiumFee, Value, "WrittenPremiumFee", True)
            End Set
        End Property

        Public Property PreviousAuditWrittenPremiumFee() As Decimal
            Get
                Return Me.m_PreviousAuditWrittenPremiumFee
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PreviousAuditWrittenPremiumFee, Value, "PreviousAuditWrittenPremiumFee", True)
            End Set
        End Property
        Public Property PreviousChangeInWrittenPremiumFee() As Decimal
            Get
                Return Me.m_PreviousChangeInWrittenPremiumFee
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PreviousChangeInWrittenPremiumFee, Value, "PreviousChangeInWrittenPremiumFee", True)
            End Set
        End Property

        Public Property DoNotReinstate() As Boolean
            Get
                Return Me.m_DoNotReinstate
            End Get
            Set(Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_DoNotReinstate, Value, "DoNotReinstate", True)
            End Set
        End Property

        Public Property DelayPrint() As Boolean
            Get
                Return Me.m_DelayPrint
            End Get
            Set(Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_DelayPrint, Value, "DelayPrint", True)
            End Set
        End Property

        Public Property GrandFatherRates() As Boolean
            Get
                Return Me.m_GrandFatherRates
            End Get
            Set(Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_GrandFatherRates, Value, "GrandFatherRates", True)
            End Set
        End Property

        Public Property CoverageDefaultPlanId() As Integer
            Get
                Return Me.m_CoverageDefaultPlanId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CoverageDefaultPlanId, Value, "CoverageDefaultPlanId", True)
            End Set
        End Property

#End Region

        ''' <summary>Stores the Is_4xTo5x_Converted of a Policy Image.</summary>
        Public Property Is4xTo5xConverted() As Boolean
            Get
                Return Me.m_Is4xTo5xConverted
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Is4xTo5xConverted, Value, "Is4xTo5xConverted", True)
            End Set
        End Property

#Region " Task 8581 "

        ''' <summary>Assessment Premium.</summary>
        Public Property AssessmentPremiumCommissionable() As Decimal
            Get
                Return Me.m_AssessmentPremiumCommissionable
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_AssessmentPremiumCommissionable, Value, "AssessmentPremiumCommissionable", True)
            End Set
        End Property

        ''' <summary>Premium Non Commissionable</summary>
        Public Property PremiumNonCommissionable() As Decimal
            Get
                Return Me.m_PremiumNonCommissionable
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PremiumNonCommissionable, Value, "PremiumNonCommissionable", True)
            End Set
        End Property

        '''<summary>Premium Commissionable </summary>
        Public Property PremiumCommissionable() As Decimal
            Get
                Return Me.m_PremiumCommissionable
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PremiumCommissionable, Value, "PremiumCommissionable", True)
            End Set
        End Property

        ''' <summary>User can select affiliate agency in book transfer.</summary>
        Public Property AffiliationAgencyID() As Integer
            Get
                Return Me.m_AffiliationAgencyID
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_AffiliationAgencyID, Value, "AffiliationAgencyID", True)
            End Set
        End Property

        ''' <summary>Previous/Current Holder Of The Book Before Book Transfer Being Originated.</summary>
        Public Property ChangedFromAgencyId() As Integer
            Get
                Return Me.m_ChangedFromAgencyId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ChangedFromAgencyId, Value, "ChangedFromAgencyId", True)
            End Set
        End Property

        ''' <summary>Financial Agency ID.</summary>
        Public Property FinancialAgencyId() As Integer
            Get
                Return Me.m_FinancialAgencyId
            End Get
            Set(Value As Integer)
                ' Uses SetFieldValue2 instead of SetFieldValue, with the same argument shape.
                ' FinancialAgencyProducerId, AffidavitNumber, NegotiationGroupId,
                ' UnderwriterUsersId and PrintAgencyGroup do the same.
                Me.SetFieldValue2(Of Integer)(Me.m_FinancialAgencyId, Value, "FinancialAgencyId", True)
            End Set
        End Property

        ''' <summary>Financial agency producer ID.</summary>
        Public Property FinancialAgencyProducerId() As Integer
            Get
                Return Me.m_FinancialAgencyProducerId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_FinancialAgencyProducerId, Value, "FinancialAgencyProducerId", True)
            End Set
        End Property

        ''' <summary>Affidavit Number </summary>
        Public Property AffidavitNumber() As String
            Get
                Return Me.m_AffidavitNumber
            End Get
            Set(Value As String)
                Me.SetFieldValue2(Of String)(Me.m_AffidavitNumber, Value, "AffidavitNumber", True)
            End Set
        End Property

        Public Property OriginalPremium() As Decimal
            Get
                Return Me.m_OriginalPremium
            End Get
            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_OriginalPremium, Value, "OriginalPremium", True)
            End Set
        End Property

        ''' <summary>Capping factor</summary>
        Public Property CappingFactor() As Decimal
            Get
                Return Me.m_CappingFactor
            End Get

            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CappingFactor, Value, "CappingFactor", True)
            End Set
        End Property

        ''' <summary>Negotiation Group Value</summary>
        Public Property NegotiationGroupId() As Integer
            Get
                Return Me.m_NegotiationGroupId
            End Get

            Set(Value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_NegotiationGroupId, Value, "NegotiationGroupId", True)
            End Set
        End Property

        ''' <summary>Uncapped Premium </summary>
        Public Property UncappedPremium() As Decimal
            Get
                Return Me.m_UncappedPremium
            End Get

            Set(Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_UncappedPremium, Value, "UncappedPremium", True)
            End Set
        End Property


        ''' <summary>Use Negotiation Factor </summary>
        Public Property UseNegotiationFactor() As Boolean
            Get
                Return Me.m_UseNegotiationFactor
            End Get

            Set(Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_UseNegotiationFactor, Value, "UseNegotiationFactor", True)
            End Set
        End Property

        ''' <summary>Underwriter Users Id </summary>
        Public Property UnderwriterUsersId() As Integer
            Get
                Return Me.m_UnderwriterUsersId
            End Get

            Set(Value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_UnderwriterUsersId, Value, "UnderwriterUsersId", True)
            End Set
        End Property

#End Region

#Region " Multiple Efftimes Project "

        ''' <summary>Stores the Efftime_Datetime_Adjusted of a Policy Image.</summary>
        Public Property EffTimeDateTimeAdjusted() As InsDateTime
            Get
                Return Me.m_EffTimeDateTimeAdjusted
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_EffTimeDateTimeAdjusted, Value, "EffTimeDateTimeAdjusted", True)
            End Set
        End Property

        ''' <summary>Stores the Efftime_Datetime_Adjusted_Offset of a Policy Image.</summary>
        Public Property EffTimeDateTimeAdjustedOffSet() As Decimal
            Get
                Return Me.m_EffTimeDateTimeAdjustedOffSet
            End Get
            Set(ByVal Value As Decimal)
                ' The name passed is EffDateTimeAdjustedOffSet, matching the DataMember name
                ' rather than the property name. SetFieldValue receives that spelling.
                Me.SetFieldValue(Of Decimal)(Me.m_EffTimeDateTimeAdjustedOffSet, Value, "EffDateTimeAdjustedOffSet", True)
            End Set
        End Property

        ''' <summary>Stores the Efftime_Datetime_user_entered of a Policy Image.</summary>
        Public Property EffTimeDateTimeuserEntered() As InsDateTime
            Get
                Return Me.m_EffTimeDateTimeuserEntered
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_EffTimeDateTimeuserEntered, Value, "EffTimeDateTimeuserEntered", True)
            End Set
        End Property

        ''' <summary>Stores the EffTimeDateTimeUserEnteredOffSet of a Policy Image.</summary>
        Public Property EffTimeDateTimeUserEnteredOffSet() As Decimal
            Get
                Return Me.m_EffTimeDateTimeUserEnteredOffSet
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_EffTimeDateTimeUserEnteredOffSet, Value, "EffTimeDateTimeUserEnteredOffSet", True)
            End Set
        End Property


        ''' <summary>Stores the EffDateTimeSystemOffSet of a Policy Image.</summary>
        Public Property EffTimeDateTimeSystemOffSet() As Decimal
            Get
                Return Me.m_EffTimeDateTimeSystemOffSet
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_EffTimeDateTimeSystemOffSet, Value, "EffTimeDateTimeSystemOffSet", True)
            End Set
        End Property

#End Region

#Region " task 9830 "
        ''' <summary>Stores if the Image is Package or not</summary>
        Public Property ExternalIsPackagePolicy() As Boolean
            Get
                Return Me.m_ExternalIsPackagePolicy
            End Get
            Set(Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ExternalIsPackagePolicy, Value, "ExternalIsPackagePolicy", True)
            End Set
        End Property

#End Region

        ''' <summary>Stores if the Image should be automatically issued. </summary>
        Public Property IsAutomaticTransaction() As Boolean
            Get
                Return Me.m_IsAutomaticTransaction
            End Get
            Set(ByVal Value As Boolean)
                ' The flags from here to DoNotCapPremium are stored by direct assignment, with no
                ' SetFieldValue call.
                m_IsAutomaticTransaction = Value
            End Set
        End Property

        Public Property WorkflowQueueId() As Integer
            Get
                Return Me.m_WorkflowQueueId
            End Get
            Set(ByVal Value As Integer)
                Me.m_WorkflowQueueId = Value
            End Set
        End Property

        Public Property CurrentPackagePartNum() As IdValue
            Get
                Return Me.m_CurrentPackagePartNum
            End Get
            Set(ByVal Value As IdValue)
                ' Setting this leaves CurrentPackagePartIndex alone, so it does not change which
                ' part the version ids and LOB route to.
                Me.m_CurrentPackagePartNum = Value
            End Set
        End Property

        ''' <summary>Stores if Transaction Effective Time is overriden. </summary>
        Public Property IsTransactionEffectiveTimeOverridden() As Boolean
            Get
                Return Me.m_IsTransactionEffectiveTimeOverridden
            End Get
            Set(ByVal Value As Boolean)
                m_IsTransactionEffectiveTimeOverridden = Value
            End Set
        End Property
        ''' <summary>Stores if "Automatically Issue Transaction" is checked.".</summary>
        Public Property IsAutomaticallyIssueTransactionChecked() As Boolean
            Get
                Return Me.m_IsAutomaticallyIssueTransactionChecked
            End Get
            Set(ByVal Value As Boolean)
                m_IsAutomaticallyIssueTransactionChecked = Value
            End Set
        End Property
        Public Property DoNotCapPremium() As Boolean
            Get
                Return Me.m_DoNotCapPremium
            End Get
            Set(ByVal Value As Boolean)
                m_DoNotCapPremium = Value
            End Set
        End Property
        Public Property Policy() As Policy
            Get
                ' A missing policy is replaced with a new Policy, and ResetIsChanged is called on
                ' it before it is returned, so reading Policy never yields Nothing.
                ' BillingAddressee, AgencyBookTransfer and PolicyHolder follow the same pattern.
                If m_Policy Is Nothing Then
                    m_Policy = New Policy
                    m_Policy.ResetIsChanged()
                End If
                Return Me.m_Policy
            End Get
            Set(value As Policy)
                ' Nothing may be assigned; the next read then creates a fresh placeholder.
                Me.m_Policy = value
            End Set
        End Property

        Public Property LOB() As LOB
            Get
                ' With no package parts, the image's own m_LOB is used.
                If (PackageParts Is Nothing OrElse PackageParts.Count = 0) Then
                    Return Me.m_LOB
                ElseIf Not CurrentPackagePartIndex = -1 Then
                    ' An index past the end yields Nothing rather than an exception. With two
                    ' parts and CurrentPackagePartIndex at 2, LOB returns Nothing. Negative values
                    ' other than -1 are not checked.
                    If CurrentPackagePartIndex >= PackageParts.Count Then Return Nothing
                    Return PackageParts.Item(CurrentPackagePartIndex).LOB
                ElseIf Not LOBCurrentPackagePartIndex = -1 Then
                    ' Used only when CurrentPackagePartIndex is -1. Example: three parts,
                    ' CurrentPackagePartIndex -1 and LOBCurrentPackagePartIndex 2 give part 2's
                    ' LOB.
                    If LOBCurrentPackagePartIndex >= PackageParts.Count Then Return Nothing
                    Return PackageParts.Item(LOBCurrentPackagePartIndex).LOB
                Else
                    ' Reached only when both selectors are -1.
                    Return PackageParts.Item(0).LOB
                End If


            End Get
            Set(Value As LOB)
                ' Follows the same order as the getter, but without the range checks, so an
                ' out-of-range selector goes straight to Item. Once any part exists, m_LOB is no
                ' longer written. A LOB set before parts were added stays in m_LOB and is not
                ' copied to a part.
                If (PackageParts Is Nothing OrElse PackageParts.Count = 0) Then
                    Me.m_LOB = Value
                ElseIf Not CurrentPackagePartIndex = -1 Then
                    PackageParts.Item(CurrentPackagePartIndex).LOB = Value
                ElseIf Not LOBCurrentPackagePartIndex = -1 Then
                    PackageParts.Item(LOBCurrentPackagePartIndex).LOB = Value
                Else
                    PackageParts.Item(0).LOB = Value
                End If

            End Set
        End Property

        Public Property FormDataObject() As FormDataObject
            Get
                Return Me.m_FormDataObject
            End Get
            Set(value As FormDataObject)
                ' No lazy creation here, unlike PackageParts and the other collections.
                Me.SetFieldValue(Of FormDataObject)(Me.m_FormDataObject, value, "FormDataObject", False)
            End Set
        End Property

        Public Property PackageParts() As InsCollection(Of PackagePart)
            Get
                ' Because of this, every reader of PackageParts in the class can use Count without
                ' a Nothing check.
                If m_PackageParts Is Nothing Then
                    m_PackageParts = New InsCollection(Of PackagePart)()

                End If
                Return Me.m_PackageParts
            End Get
            Set(value As InsCollection(Of PackagePart))
                ' Setting Nothing is allowed, and the next read creates an empty collection. An
                ' empty collection switches LOB and the version ids back to the image's own
                ' fields.
                Me.SetFieldValue(Of InsCollection(Of PackagePart))(Me.m_PackageParts, value, "PackageParts", False)
            End Set
        End Property

        Public Property PolicyHolder() As PolicyHolder
            Get
                ' A new holder gets a new Address, and ResetIsChanged is called on both before
                ' returning. Callers can therefore use PolicyHolder.Address without checking
                ' either for Nothing.
                If m_PolicyHolder Is Nothing Then
                    m_PolicyHolder = New PolicyHolder()
                    m_PolicyHolder.Address = New Address()
                    m_PolicyHolder.ResetIsChanged()
                    m_PolicyHolder.Address.ResetIsChanged()
                End If
                Return Me.m_PolicyHolder
            End Get
            Set(value As PolicyHolder)
                m_PolicyHolder = value
                If m_PolicyHolder IsNot Nothing Then
                    ' Every non-Nothing holder assigned here is tagged as the Policyholder1
                    ' source, overwriting any NameAddressSourceId it carried. The Children setter
                    ' goes through this property too, so holders assigned that way are tagged as
                    ' well.
                    m_PolicyHolder.NameAddressSourceId = Enums.NameAddressSource.Policyholder1
                End If
            End Set
        End Property

        Public Property PolicyHolder2() As PolicyHolder
            Get
                ' No lazy creation, so callers must check for Nothing.
                Return Me.m_PolicyHolder2
            End Get
            Set(value As PolicyHolder)
                m_PolicyHolder2 = value
                If m_PolicyHolder2 IsNot Nothing Then
                    ' Tagged as the Policyholder2 source. If the same object is assigned to both
                    ' PolicyHolder and PolicyHolder2, it keeps whichever tag was set last.
                    m_PolicyHolder2.NameAddressSourceId = Enums.NameAddressSource.Policyholder2
                End If
            End Set
        End Property

        Public Property BillingAddressee() As BillingAddressee
            Get
                ' Created on first read, with ResetIsChanged called on it, so this getter never
                ' returns Nothing.
                If m_BillingAddressee Is Nothing Then
                    m_BillingAddressee = New BillingAddressee()
                    m_BillingAddressee.ResetIsChanged()
                End If
                Return Me.m_BillingAddressee
            End Get
            Set(value As BillingAddressee)
                Me.m_BillingAddressee = value
            End Set
        End Property

        Public Property AgencyBookTransfer() As Agency.AgencyBookTransfer
            Get
                ' Same first-read creation and ResetIsChanged call as BillingAddressee.
                If m_AgencyBookTransfer Is Nothing Then
                    m_AgencyBookTransfer = New Agency.AgencyBookTransfer()
                    m_AgencyBookTransfer.ResetIsChanged()
                End If
                Return Me.m_AgencyBookTransfer
            End Get
            Set(value As Agency.AgencyBookTransfer)
                Me.m_AgencyBookTransfer = value
            End Set
        End Property

        Public Property Agency() As Agency.Agency
            Get
                ' Returned as stored; Agency can be Nothing. The setter assigns directly and does
                ' not touch AgencyId.
                Return Me.m_Agency
            End Get
            Set(value As Agency.Agency)
                Me.m_Agency = value
            End Set
        End Property

        Public Property Company() As Company
            Get
                ' Returned as stored and assigned directly; it can be Nothing.
                Return Me.m_Company
            End Get
            Set(value As Company)
                Me.m_Company = value
            End Set
        End Property

        Public Property AdditionalPolicyHolders() As InsCollection(Of AdditionalPolicyHolder)
            Get
                ' Created empty on first read. The setter uses SetFieldValue with False, like the
                ' other collection setters.
                If (m_AdditionalPolicyHolders Is Nothing) Then
                    m_AdditionalPolicyHolders = New InsCollection(Of AdditionalPolicyHolder)
                End If
                Return m_AdditionalPolicyHolders
            End Get
            Set(value As InsCollection(Of AdditionalPolicyHolder))
                Me.SetFieldValue(Of InsCollection(Of AdditionalPolicyHolder))(Me.m_AdditionalPolicyHolders, value, "AdditionalPolicyHolders", False)
            End Set
        End Property

        Public Property ContactInformation() As InsCollection(Of ContactInformation)
            Get
                ' Same first-read creation as AdditionalPolicyHolders.
                If (m_ContactInformation Is Nothing) Then
                    m_ContactInformation = New InsCollection(Of ContactInformation)()
                End If
                Return m_ContactInformation
            End Get
            Set(value As InsCollection(Of ContactInformation))
                Me.SetFieldValue(Of InsCollection(Of ContactInformation))(Me.m_ContactInformation,
                    value, "ContactInformation", False)
            End Set
        End Property

    Public Property PolicyImageAgencyFee() As PolicyImageAgencyFee
      Get
        ' Created on first read, but unlike the other placeholders ResetIsChanged is not called on
        ' it.
        If m_PolicyImageAgencyFee Is Nothing Then
          m_PolicyImageAgencyFee = New PolicyImageAgencyFee()
        End If
        Return Me.m_PolicyImageAgencyFee
      End Get
      Set(ByVal Value As PolicyImageAgencyFee)
        Me.m_PolicyImageAgencyFee = Value
      End Set
    End Property

    Public Property PrintAgencyGroup() As AgencyGroup
      Get
        Return Me.m_PrintAgencyGroup
      End Get
      Set(ByVal Value As AgencyGroup)
        ' Returned as stored, so it can be Nothing. The setter uses SetFieldValue2 with True.
        Me.SetFieldValue2(Of AgencyGroup)(Me.m_PrintAgencyGroup, Value, "PrintAgencyGroup", True)
      End Set
    End Property


        ''' <summary>Children of this object.</summary>
        ''' <returns>The children object.</returns>
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built once per instance on first read and reused afterwards. Because m_Children
                ' is not serialized, a deserialized image builds its own registry on first access.
                If m_Children Is Nothing Then
                    ' The registry is constructed around MyBase.Children before this class's
                    ' entries are added.
                    m_Children = New Children(Of Image)(MyBase.Children)
                    With m_Children
                        ' Each entry pairs a name with getter and setter lambdas that go through
                        ' the public properties. The lazy creation, part routing and policyholder
                        ' tagging above therefore apply whenever the registry reads or writes a
                        ' child. Reading the Policy entry on a fresh image creates and returns a
                        ' placeholder Policy.
                        .Add(Of Policy)("Policy", Function(x) x.Policy, Sub(x, y) x.Policy = y)
                        ' Goes through the LOB property, so when parts exist this entry yields the
                        ' LOB of the part the selectors pick, or Nothing for an out-of-range
                        ' index.
                        .Add(Of LOB)("LOB", Function(x) x.LOB, Sub(x, y) x.LOB = y)
                        .Add(Of InsCollection(Of PackagePart))("PackageParts", Function(x) x.PackageParts, Sub(x, y) x.PackageParts = y)
                        .Add(Of PolicyHolder)("PolicyHolder", Function(x) x.PolicyHolder, Sub(x, y) x.PolicyHolder = y)
                        ' Can yield Nothing, since the PolicyHolder2 getter creates nothing.
                        .Add(Of PolicyHolder)("PolicyHolder2", Function(x) x.PolicyHolder2, Sub(x, y) x.PolicyHolder2 = y)
                        .Add(Of BillingAddressee)("BillingAddressee", Function(x) x.BillingAddressee, Sub(x, y) x.BillingAddressee = y)
                        .Add(Of Agency.AgencyBookTransfer)("AgencyBookTransfer", Function(x) x.AgencyBookTransfer, Sub(x, y) x.AgencyBookTransfer = y)
                        .Add(Of Agency.Agency)("Agency", Function(x) x.Agency, Sub(x, y) x.Agency = y)
                        .Add(Of Company)("Company", Function(x) x.Company, Sub(x, y) x.Company = y)
                        .Add(Of InsCollection(Of AdditionalPolicyHolder))("AdditionalPolicyHolders", Function(x) x.AdditionalPolicyHolders, Sub(x, y) x.AdditionalPolicyHolders = y)
                        .Add(Of InsCollection(Of ContactInformation))("ContactInformation", Function(x) x.ContactInformation, Sub(x, y) x.ContactInformation = y)
                        ' Twelve entries are registered here; FormDataObject and
                        ' PolicyImageAgencyFee are not among them.
                        .Add(Of AgencyGroup)("PrintAgencyGroup", Function(x) x.PrintAgencyGroup, Sub(x, y) x.PrintAgencyGroup = y)
                    End With
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' True only with two or more parts. A single part is not a package, yet it still switches
        ''' the version ids and LOB over to part routing.
        ''' </summary>
        Public Function IsPackage() As Boolean
            Return PackageParts.Count > 1
        End Function

#Region " Serialization/deserialization procedures "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs just before serialization. A string set to Nothing is left out because of
            ' EmitDefaultValue False, so blank or whitespace-only values are dropped rather than
            ' written. The field itself changes, and OnSerializedMethod restores String.Empty. A
            ' remark of three spaces becomes Nothing here and String.Empty afterwards.
            If String.IsNullOrWhiteSpace(m_PrevQuoteNum) Then m_PrevQuoteNum = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionRemark) Then m_TransactionRemark = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Quote) Then m_Quote = Nothing
            If String.IsNullOrWhiteSpace(m_AgencyVendorSystemClientCode) Then m_AgencyVendorSystemClientCode = Nothing
            If String.IsNullOrWhiteSpace(m_AdditionalTransactionInformation) Then m_AdditionalTransactionInformation = Nothing
            If String.IsNullOrWhiteSpace(m_ExtendedPropertiesXml) Then m_ExtendedPropertiesXml = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalRateVersion) Then m_ExternalRateVersion = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionReference) Then m_TransactionReference = Nothing
            ' Handled here although this field has no initializer; a Nothing value simply stays
            ' Nothing.
            If String.IsNullOrWhiteSpace(m_ExternalPolicyURL) Then m_ExternalPolicyURL = Nothing

            ' The sticky note strings are also dropped when blank, even though their setters
            ' bypass SetFieldValue.
            If String.IsNullOrWhiteSpace(m_StickyNoteTitle) Then m_StickyNoteTitle = Nothing
            If String.IsNullOrWhiteSpace(m_StickyNoteText) Then m_StickyNoteText = Nothing

            ' Empty dates are switched to the nothing state with SetToNothing so they are left
            ' out. Only the dates named here, plus the promote/demote pair, are handled.
            ' EffectiveTime and the two effective date-time fields are written in whatever state
            ' they hold.
            If (m_TransactionExpirationDate.IsEmpty) Then m_TransactionExpirationDate.SetToNothing()
            If (m_ReceivedDate.IsEmpty) Then m_ReceivedDate.SetToNothing()
            If (m_GuaranteedRatePeriodExpirationDate.IsEmpty) Then m_GuaranteedRatePeriodExpirationDate.SetToNothing()
            If (m_ExpirationDate.IsEmpty) Then m_ExpirationDate.SetToNothing()
            If (m_EffectiveDate.IsEmpty) Then m_EffectiveDate.SetToNothing()
            If (m_AccountingDate.IsEmpty) Then m_AccountingDate.SetToNothing()
            If (m_TransactionEffectiveDate.IsEmpty) Then m_TransactionEffectiveDate.SetToNothing()
            If (m_TransactionEffectiveTime.IsEmpty) Then m_TransactionEffectiveTime.SetToNothing()
            If (m_GuaranteedRatePeriodEffectiveDate.IsEmpty) Then m_GuaranteedRatePeriodEffectiveDate.SetToNothing()
            If (m_TransactionDate.IsEmpty) Then m_TransactionDate.SetToNothing()
            If (m_ProratedGuaranteedRatePeriodEffectiveDate.IsEmpty) Then m_ProratedGuaranteedRatePeriodEffectiveDate.SetToNothing()

            ' Multi-Part Dates
            If (m_PromoteDate.IsEmpty) Then m_PromoteDate.SetToNothing()
            ' Last of the thirteen dates handled by this callback.
            If (m_DemoteDate.IsEmpty) Then m_DemoteDate.SetToNothing()

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs right after writing and undoes OnSerializingMethod. It tests for Nothing, so a
            ' listed string that was already Nothing before serialization also ends up as
            ' String.Empty.
            If m_PrevQuoteNum Is Nothing Then m_PrevQuoteNum = String.Empty
            If m_TransactionRemark Is Nothing Then m_TransactionRemark = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty

            If m_Quote Is Nothing Then m_Quote = String.Empty
            If m_AgencyVendorSystemClientCode Is Nothing Then m_AgencyVendorSystemClientCode = String.Empty

            If m_AdditionalTransactionInformation Is Nothing Then m_AdditionalTransactionInformation = String.Empty

            If m_ExtendedPropertiesXml Is Nothing Then m_ExtendedPropertiesXml = String.Empty

            If m_ExternalRateVersion Is Nothing Then m_ExternalRateVersion = String.Empty
            If m_TransactionReference Is Nothing Then m_TransactionReference = String.Empty

            ' ExternalPolicyURL starts as Nothing on a new image but comes out of any
            ' serialization as String.Empty.
            If m_ExternalPolicyURL Is Nothing Then m_ExternalPolicyURL = String.Empty

            If m_StickyNoteTitle Is Nothing Then m_StickyNoteTitle = String.Empty
            If m_StickyNoteText Is Nothing Then m_StickyNoteText = String.Empty

            ' Returns each listed date to its empty state, the form the rest of the class works
            ' with between serializations.
            If (m_TransactionExpirationDate.IsNothing) Then m_TransactionExpirationDate.SetToEmpty()
            If (m_ReceivedDate.IsNothing) Then m_ReceivedDate.SetToEmpty()
            If (m_GuaranteedRatePeriodExpirationDate.IsNothing) Then m_GuaranteedRatePeriodExpirationDate.SetToEmpty()
            If (m_ExpirationDate.IsNothing) Then m_ExpirationDate.SetToEmpty()
            If (m_EffectiveDate.IsNothing) Then m_EffectiveDate.SetToEmpty()
            If (m_AccountingDate.IsNothing) Then m_AccountingDate.SetToEmpty()
            If (m_TransactionEffectiveDate.IsNothing) Then m_TransactionEffectiveDate.SetToEmpty()
            If (m_TransactionEffectiveTime.IsNothing) Then m_TransactionEffectiveTime.SetToEmpty()
            If (m_GuaranteedRatePeriodEffectiveDate.IsNothing) Then m_GuaranteedRatePeriodEffectiveDate.SetToEmpty()
            If (m_TransactionDate.IsNothing) Then m_TransactionDate.SetToEmpty()
            If (m_ProratedGuaranteedRatePeriodEffectiveDate.IsNothing) Then m_ProratedGuaranteedRatePeriodEffectiveDate.SetToEmpty()

            ' Multi-Part Dates
            If (m_PromoteDate.IsNothing) Then m_PromoteDate.SetToEmpty()
            If (m_DemoteDate.IsNothing) Then m_DemoteDate.SetToEmpty()

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Data-contract deserialization runs neither the constructor nor field initializers,
            ' and omitted members stay Nothing. This callback puts String.Empty back into each
            ' listed string, using the same list as OnSerializedMethod.
            If m_PrevQuoteNum Is Nothing Then m_PrevQuoteNum = String.Empty
            If m_TransactionRemark Is Nothing Then m_TransactionRemark = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty

            If m_Quote Is Nothing Then m_Quote = String.Empty
            If m_AgencyVendorSystemClientCode Is Nothing Then m_AgencyVendorSystemClientCode = String.Empty

            If m_AdditionalTransactionInformation Is Nothing Then m_AdditionalTransactionInformation = String.Empty

            If m_ExtendedPropertiesXml Is Nothing Then m_ExtendedPropertiesXml = String.Empty

            If m_ExternalRateVersion Is Nothing Then m_ExternalRateVersion = String.Empty
            If m_TransactionReference Is Nothing Then m_TransactionReference = String.Empty

            If m_ExternalPolicyURL Is Nothing Then m_ExternalPolicyURL = String.Empty

            If m_StickyNoteTitle Is Nothing Then m_StickyNoteTitle = String.Empty
            If m_StickyNoteText Is Nothing Then m_StickyNoteText = String.Empty

            ' Omitted dates come back in their nothing state, and this turns the listed ones into
            ' the empty state instead. The other dates keep whatever state deserialization left.
            If (m_TransactionExpirationDate.IsNothing) Then m_TransactionExpirationDate.SetToEmpty()
            If (m_ReceivedDate.IsNothing) Then m_ReceivedDate.SetToEmpty()
            If (m_GuaranteedRatePeriodExpirationDate.IsNothing) Then m_GuaranteedRatePeriodExpirationDate.SetToEmpty()
            If (m_ExpirationDate.IsNothing) Then m_ExpirationDate.SetToEmpty()
            If (m_EffectiveDate.IsNothing) Then m_EffectiveDate.SetToEmpty()
            If (m_AccountingDate.IsNothing) Then m_AccountingDate.SetToEmpty()
            If (m_TransactionEffectiveDate.IsNothing) Then m_TransactionEffectiveDate.SetToEmpty()
            If (m_TransactionEffectiveTime.IsNothing) Then m_TransactionEffectiveTime.SetToEmpty()
            If (m_GuaranteedRatePeriodEffectiveDate.IsNothing) Then m_GuaranteedRatePeriodEffectiveDate.SetToEmpty()
            If (m_TransactionDate.IsNothing) Then m_TransactionDate.SetToEmpty()
            If (m_ProratedGuaranteedRatePeriodEffectiveDate.IsNothing) Then m_ProratedGuaranteedRatePeriodEffectiveDate.SetToEmpty()

            ' Multi-Part Dates
            If (m_PromoteDate.IsNothing) Then m_PromoteDate.SetToEmpty()
            ' The part selection is not touched here. CurrentPackagePartIndex keeps the serialized
            ' -1 because -1 is not the default and so is emitted.
            If (m_DemoteDate.IsNothing) Then m_DemoteDate.SetToEmpty()

        End Sub

#End Region

    End Class
End Namespace
