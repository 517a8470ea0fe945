Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy

Namespace Objects.Policy
    <Serializable()> _
     <KnownType(GetType(Policy))> _
     <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Partial Public Class ReadOnlyImage
        Inherits InsObject

#Region "Member Variables"
        ''' <summary>
        ''' All members use EmitDefaultValue False. Any member holding its type default (0, False,
        ''' Nothing, 0D, the Date default, TimeSpan.Zero) is left out of the message, and the
        ''' receiver gets that same default. A zero id and an absent id therefore look the same
        ''' after a round trip.
        ''' </summary>
        <DataMember(Name:="UsePreviousPremium", EmitDefaultValue:=False)> _
        Protected m_UsePreviousPremium As Boolean

        ''' <summary>
        ''' Unlike the other strings handled by the serialization hooks, this one has no
        ''' String.Empty initialiser, and the row constructor does not set it. It can be Nothing
        ''' until the hooks run during serialization.
        ''' </summary>
        <DataMember(Name:="PrevQuoteNum", EmitDefaultValue:=False)> _
        Protected m_PrevQuoteNum As String

        ''' <summary>
        ''' DataContractSerializer writes and reads members in alphabetical order of their Name
        ''' values, not in declaration order. Moving these fields around therefore leaves the
        ''' message unchanged, but changing a Name breaks exchange with any peer that still expects
        ''' the old name. Both constructors fill this flag, the row constructor from
        ''' is_converted_image.
        ''' </summary>
        <DataMember(Name:="IsConvertedImage", EmitDefaultValue:=False)> _
        Protected m_IsConvertedImage As Boolean

        <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)> _
        Protected m_PolicyStatusCodeId As Int32

        ''' <summary>
        ''' Both constructors fill this image number, the row constructor from
        ''' reappliedfromimage_num. It is a bare Int32. Nothing here loads, checks or links the
        ''' image it names, and the same holds for PreviousImageNum and InitialReapplyImageNum.
        ''' </summary>
        <DataMember(Name:="ReappliedFromImageNum", EmitDefaultValue:=False)> _
        Protected m_ReappliedFromImageNum As Int32

        ''' <summary>
        ''' Both constructors copy the renewal version. Only the row constructor also uses it to
        ''' derive another member, IsCurrentTerm, by comparing it with a value the caller passes in.
        ''' </summary>
        <DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)> _
        Protected m_RenewalVersion As Int32

        ''' <summary>
        ''' The String.Empty initialisers apply only when a constructor runs. The row constructor
        ''' can still store Nothing from a DBNull column, and deserialization skips initialisers,
        ''' which the hooks at the end of the class make up for.
        ''' </summary>
        <DataMember(Name:="TransactionRemark", EmitDefaultValue:=False)> _
        Protected m_TransactionRemark As String = String.Empty

        <DataMember(Name:="RatingVersionId", EmitDefaultValue:=False)> _
        Protected m_RatingVersionId As Int32

        <DataMember(Name:="PolicyTermId", EmitDefaultValue:=False)> _
        Protected m_PolicyTermId As Int32

        ''' <summary>
        ''' Row images take this value from the column named policy. It is one of nine strings that
        ''' all three serialization hooks handle. The writing hook turns a blank value into Nothing,
        ''' and the other two hooks turn Nothing back into String.Empty.
        ''' </summary>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As String = String.Empty

        <DataMember(Name:="AddFormsVersionId", EmitDefaultValue:=False)> _
        Protected m_AddFormsVersionId As Int32

        <DataMember(Name:="TransactionUsersId", EmitDefaultValue:=False)> _
        Protected m_TransactionUsersId As Int32

        ''' <summary>
        ''' This is one of eleven InsDateTime members. Every InsDateTime field in the class is on
        ''' the list that the serialization hooks test with IsEmpty before writing and with
        ''' IsNothing afterwards.
        ''' </summary>
        <DataMember(Name:="TransactionExpirationDate", EmitDefaultValue:=False)> _
        Protected m_TransactionExpirationDate As InsDateTime

        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)> _
        Protected m_ReceivedDate As InsDateTime

        <DataMember(Name:="GuaranteedRatePeriodExpirationDate", EmitDefaultValue:=False)> _
        Protected m_GuaranteedRatePeriodExpirationDate As InsDateTime

        ''' <summary>
        ''' The earned-day count is stored exactly as the source or the earn_days column gives it.
        ''' Nothing in this class derives or checks a day count from EffectiveDate and
        ''' ExpirationDate.
        ''' </summary>
        <DataMember(Name:="EarnDays", EmitDefaultValue:=False)> _
        Protected m_EarnDays As Int32

        <DataMember(Name:="UnderwritingVersionId", EmitDefaultValue:=False)> _
        Protected m_UnderwritingVersionId As Int32

        ''' <summary>
        ''' Both constructors keep the commission rate as Decimal. The row constructor reads
        ''' commission_rate with Field(Of Decimal) and does not pass it through CDbl as it does the
        ''' premium columns, so the rate keeps its exact decimal digits.
        ''' </summary>
        <DataMember(Name:="CommissionRate", EmitDefaultValue:=False)> _
        Protected m_CommissionRate As Decimal

        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
        Protected m_ExpirationDate As InsDateTime

        ''' <summary>
        ''' AgencyProducerId and FinancialAgencyProducerId are separate members that both
        ''' constructors fill, the row constructor from agencyproducer_id and
        ''' financial_agencyproducer_id. Neither is derived from the other. The same split applies
        ''' to AgencyId and FinancialAgencyId.
        ''' </summary>
        <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)> _
        Protected m_AgencyProducerId As Int32

        <DataMember(Name:="TransactionSourceId", EmitDefaultValue:=False)> _
        Protected m_TransactionSourceId As Int32

        <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)> _
        Protected m_TransactionTypeId As Int32

        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Protected m_EffectiveDate As InsDateTime

        ''' <summary>
        ''' The row constructor reads this from previmage_num, one of several columns whose names do
        ''' not follow the member names.
        ''' </summary>
        <DataMember(Name:="PreviousImageNum", EmitDefaultValue:=False)> _
        Protected m_PreviousImageNum As Int32

        <DataMember(Name:="AccountingDate", EmitDefaultValue:=False)> _
        Protected m_AccountingDate As InsDateTime

        <DataMember(Name:="CurrentPayplanId", EmitDefaultValue:=False)> _
        Protected m_CurrentPayplanId As Int32

        <DataMember(Name:="TransactionReasonId", EmitDefaultValue:=False)> _
        Protected m_TransactionReasonId As Int32

        ''' <summary>
        ''' Only the live-image constructor fills the reason category. The row constructor reads
        ''' transreason_id into TransactionReasonId but has no read for the category, so an image
        ''' built from a row reports 0 here.
        ''' </summary>
        <DataMember(Name:="TransReasonCategoryId", EmitDefaultValue:=False)> _
        Protected m_TransReasonCategoryId As Int32

        ''' <summary>
        ''' This flag is copied only from a live image, so a row image reports False. It is separate
        ''' from IsCurrentTerm, which only the row constructor derives, so neither flag can stand in
        ''' for the other across both kinds of image.
        ''' </summary>
        <DataMember(Name:="IsImageARenewalVersion", EmitDefaultValue:=False)> _
        Protected m_IsImageARenewalVersion As Boolean

        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)> _
        Protected m_TransactionEffectiveDate As InsDateTime

        ''' <summary>
        ''' Both constructors fill the quote, the row constructor from the quote column. A DBNull in
        ''' that column leaves Nothing here until one of the serialization hooks replaces it with
        ''' String.Empty.
        ''' </summary>
        <DataMember(Name:="Quote", EmitDefaultValue:=False)> _
        Protected m_Quote As String = String.Empty

        <DataMember(Name:="BillToId", EmitDefaultValue:=False)> _
        Protected m_BillToId As Int32

        <DataMember(Name:="InitialReapplyImageNum", EmitDefaultValue:=False)> _
        Protected m_InitialReapplyImageNum As Int32

        ''' <summary>
        ''' The Definition attribute only attaches descriptive text. DataContractSerializer acts on
        ''' its own attributes only, so this attribute does not change how the member is written.
        ''' Both constructors fill the member, the row constructor from agency_id.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        <Common.Attributes.Definition("Agency assigned to Policy Image")> _
        Protected m_AgencyId As Int32

        ''' <summary>
        ''' For a row image this value comes from parsing the teff_time column as text. The
        ''' live-image constructor copies the source's value without any parsing.
        ''' </summary>
        <DataMember(Name:="TransactionEffectiveTime", EmitDefaultValue:=False)> _
        Protected m_TransactionEffectiveTime As InsDateTime

        <DataMember(Name:="PolicyImageId", EmitDefaultValue:=False)> _
        Protected m_PolicyImageId As Int32

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Protected m_VersionId As Int32

        <DataMember(Name:="GuaranteedRatePeriodEffectiveDate", EmitDefaultValue:=False)> _
        Protected m_GuaranteedRatePeriodEffectiveDate As InsDateTime

        <DataMember(Name:="TransactionDate", EmitDefaultValue:=False)> _
        Protected m_TransactionDate As InsDateTime

        ''' <summary>
        ''' Only the live-image constructor fills this code. A row image keeps the String.Empty
        ''' initialiser here, because the row constructor reads avs_client_code into the separate
        ''' AvsClientCode member instead.
        ''' </summary>
        <DataMember(Name:="AgencyVendorSystemClientCode", EmitDefaultValue:=False)> _
        Protected m_AgencyVendorSystemClientCode As String = String.Empty

        ''' <summary>
        ''' This member and several below it are Private rather than Protected. A class that derives
        ''' from ReadOnlyImage can overwrite the Protected fields directly, but it can reach the
        ''' Private ones only through their read-only properties. Both constructors fill this flag,
        ''' the row constructor from pure_newbusiness.
        ''' </summary>
        <DataMember(Name:="PureNewBusiness", EmitDefaultValue:=False)> _
        Private m_PureNewBusiness As Boolean

        <DataMember(Name:="QuoteUsersId", EmitDefaultValue:=False)> _
        Private m_QuoteUsersId As Int32

        <DataMember(Name:="DownloadStatusId", EmitDefaultValue:=False)> _
        Private m_DownloadStatusId As Int32

        ''' <summary>
        ''' This is the only guaranteed-rate-period InsDateTime member that both constructors fill.
        ''' The row constructor wraps prorated_guaranteed_rate_period_eff_date in a new InsDateTime.
        ''' </summary>
        <DataMember(Name:="ProratedGuaranteedRatePeriodEffectiveDate", EmitDefaultValue:=False)> _
        Private m_ProratedGuaranteedRatePeriodEffectiveDate As InsDateTime

        ''' <summary>
        ''' This flag is Private and filled by both constructors, the row constructor from
        ''' override_validation. This class only carries the value. No code in it reads the flag or
        ''' acts on it.
        ''' </summary>
        <DataMember(Name:="OverrideValidation", EmitDefaultValue:=False)> _
        Private m_OverrideValidation As Boolean

        <DataMember(Name:="ProcessRenewalOffer", EmitDefaultValue:=False)> _
        Private m_ProcessRenewalOffer As Boolean

        <DataMember(Name:="AdditionalTransactionInformation", EmitDefaultValue:=False)> _
        Protected m_AdditionalTransactionInformation As String = String.Empty

        ''' <summary>
        ''' ClaimSubmissionInProgress and ClaimSubmissionUsersId are Private and filled by both
        ''' constructors. They are stored separately. Nothing here requires the user id to be set
        ''' when the flag is True, or to be 0 when it is False.
        ''' </summary>
        <DataMember(Name:="ClaimSubmissionInProgress", EmitDefaultValue:=False)> _
        Private m_ClaimSubmissionInProgress As Boolean

        <DataMember(Name:="ClaimSubmissionUsersId", EmitDefaultValue:=False)> _
        Private m_ClaimSubmissionUsersId As Int32

        ''' <summary>
        ''' The XML is held as unparsed text. It is never read, parsed or validated in this class.
        ''' Because of the serialization hooks, whitespace-only text comes back as String.Empty on
        ''' both the sender and the receiver.
        ''' </summary>
        <DataMember(Name:="ExtendedPropertiesXml", EmitDefaultValue:=False)> _
        Protected m_ExtendedPropertiesXml As String = String.Empty

        <DataMember(Name:="ExternalRateVersion", EmitDefaultValue:=False)> _
        Protected m_ExternalRateVersion As String = String.Empty

        ''' <summary>
        ''' Both constructors keep this prior-term figure as Decimal. The similarly named
        ''' PriorTermAnnualPremium, filled only from a row, goes through CDbl and is a Double, so
        ''' the two prior-term figures differ in type even on the same image.
        ''' </summary>
        <DataMember(Name:="PriorTermFullterm", EmitDefaultValue:=False)> _
        Protected m_PriorTermFullterm As Decimal

        <DataMember(Name:="RenewalOfferCurrentOutstanding", EmitDefaultValue:=False)> _
        Protected m_RenewalOfferCurrentOutstanding As Decimal

        <DataMember(Name:="TransactionReference", EmitDefaultValue:=False)> _
        Protected m_TransactionReference As String = String.Empty

        <DataMember(Name:="QuoteTypeId", EmitDefaultValue:=False)> _
        Protected m_QuoteTypeId As Int32

        ''' <summary>
        ''' Neither constructor assigns AuditTypeId or AuditFrequencyTypeId, so both are 0 on any
        ''' image built here. A 0 is left out of the message, so a deserialized copy of such an
        ''' image also reports 0.
        ''' </summary>
        <DataMember(Name:="AuditTypeId", EmitDefaultValue:=False)> _
        Protected m_AuditTypeId As Int32

        <DataMember(Name:="AuditFrequencyTypeId", EmitDefaultValue:=False)> _
        Protected m_AuditFrequencyTypeId As Int32

        <DataMember(Name:="RateStatusTypeId", EmitDefaultValue:=False)> _
        Protected m_RateStatusTypeId As Int32

        ''' <summary>
        ''' Both constructors keep the experience modification factor as Decimal. The row
        ''' constructor reads experiencemodificationfactor without converting it to Double.
        ''' </summary>
        <DataMember(Name:="ExperienceModificationFactor", EmitDefaultValue:=False)> _
        Protected m_ExperienceModificationFactor As Decimal

        ''' <summary>
        ''' This member has no DataMember attribute, so it is never written. After deserialization
        ''' it is 0 whatever the source image held. Only the LOB index below travels with the
        ''' object.
        ''' </summary>
        Protected m_CurrentPackagePartIndex As Int32

        ''' <summary>
        ''' Only the live-image constructor fills this index. Unlike CurrentPackagePartIndex above,
        ''' it is a data member, so it is written whenever it is not 0 and a deserialized copy keeps
        ''' it.
        ''' </summary>
        <DataMember(Name:="LOBCurrentPackagePartIndex", EmitDefaultValue:=False)> _
        Protected m_LOBCurrentPackagePartIndex As Int32

        ''' <summary>
        ''' IsExternalPolicy is filled by both constructors, but ExternalPolicyUrl is filled only
        ''' from a row. A live image can therefore report True here while its ExternalPolicyUrl is
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="IsExternalPolicy", EmitDefaultValue:=False)> _
        Protected m_IsExternalPolicy As Boolean

        ''' <summary>
        ''' IsAutomaticTransaction and IsTransactionEffectiveTimeOverridden are Private and filled
        ''' only by the live-image constructor. A row image reports False for both.
        ''' </summary>
        <DataMember(Name:="IsAutomaticTransaction", EmitDefaultValue:=False)> _
        Private m_IsAutomaticTransaction As Boolean

        <DataMember(Name:="IsTransactionEffectiveTimeOverridden", EmitDefaultValue:=False)> _
        Private m_IsTransactionEffectiveTimeOverridden As Boolean

        ''' <summary>
        ''' Only the live-image constructor copies the workflow queue id, so a row image reports 0.
        ''' </summary>
        <DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)> _
        Protected m_WorkflowQueueId As Int32

        <DataMember(Name:="DoNotReinstate", EmitDefaultValue:=False)> _
        Protected m_DoNotReinstate As Boolean

        ''' <summary>
        ''' Should the Package Non-Renewed policy semi-automatic package, if the package not offered at renewal, be grandfathered to renew the current Payment plan rates
        ''' </summary>
        <Common.Attributes.DataField("grandfather_rates")>
        <DataMember(Name:="GrandFatherRates", EmitDefaultValue:=False)>
        Protected m_GrandFatherRates As Boolean

        ''' <summary>
        ''' Premium for the image
        ''' </summary>
        <DataMember(Name:="EstimatedPremium", EmitDefaultValue:=False)>
        Protected m_EstimatedPremium As Decimal

        ''' <summary>
        ''' This Decimal premium set is filled only from a live image. An image built from a
        ''' database row leaves it at 0 and carries its figures in the Double premium members
        ''' further down.
        ''' </summary>
        <DataMember(Name:="FullTermPremiumOffsetForPreviousImage", EmitDefaultValue:=False)>
        Protected m_FullTermPremiumOffsetForPreviousImage As Decimal

        <DataMember(Name:="FullTermPremiumOffsetForReapplied", EmitDefaultValue:=False)>
        Protected m_FullTermPremiumOffsetForReapplied As Decimal

        <DataMember(Name:="FullTermPremiumOnsetForCurrent", EmitDefaultValue:=False)>
        Protected m_FullTermPremiumOnsetForCurrent As Decimal

        <DataMember(Name:="FullTermPremiumOnsetForReapplied", EmitDefaultValue:=False)>
        Protected m_FullTermPremiumOnsetForReapplied As Decimal

        ''' <summary>
        ''' No row column feeds a Double counterpart for this figure, and the same is true of
        ''' EstimatedPremium. An image built from a row therefore has no value for either of them.
        ''' </summary>
        <DataMember(Name:="FullTermMinimumLiabilityPremium", EmitDefaultValue:=False)>
        Protected m_FullTermMinimumLiabilityPremium As Decimal

        <DataMember(Name:="OffsetPremiumForPreviousImage", EmitDefaultValue:=False)> _
        Protected m_OffsetPremiumForPreviousImage As Decimal

        <DataMember(Name:="OffsetPremiumForReapplied", EmitDefaultValue:=False)> _
        Protected m_OffsetPremiumForReapplied As Decimal

        <DataMember(Name:="OnsetPremiumForCurrentImage", EmitDefaultValue:=False)>
        Protected m_OnsetPremiumForCurrentImage As Decimal

        <DataMember(Name:="OnsetPremiumForReapplied", EmitDefaultValue:=False)>
        Protected m_OnsetPremiumForReapplied As Decimal

        <DataMember(Name:="AnnualPremium", EmitDefaultValue:=False)>
        Protected m_AnnualPremium As Decimal

        <DataMember(Name:="ChangeInFullTermPremium", EmitDefaultValue:=False)>
        Protected m_ChangeInFullTermPremium As Decimal

        <DataMember(Name:="ChangeInWrittenPremium", EmitDefaultValue:=False)>
        Protected m_ChangeInWrittenPremium As Decimal

        <DataMember(Name:="DifferenceChangeInFullTermPremium", EmitDefaultValue:=False)>
        Protected m_DifferenceChangeInFullTermPremium As Decimal

        <DataMember(Name:="DifferenceChangeInWrittenPremium", EmitDefaultValue:=False)>
        Protected m_DifferenceChangeInWrittenPremium As Decimal

        <DataMember(Name:="FullTermPremium", EmitDefaultValue:=False)>
        Protected m_FullTermPremium As Decimal

        <DataMember(Name:="GuaranteedRatePeriodPremium", EmitDefaultValue:=False)>
        Protected m_GuaranteedRatePeriodPremium As Decimal

        <DataMember(Name:="PreviousChangeInFullTermPremium", EmitDefaultValue:=False)>
        Protected m_PreviousChangeInFullTermPremium As Decimal

        <DataMember(Name:="PreviousChangeInWrittenPremium", EmitDefaultValue:=False)>
        Protected m_PreviousChangeInWrittenPremium As Decimal

        <DataMember(Name:="PreviousWrittenPremium", EmitDefaultValue:=False)>
        Protected m_PreviousWrittenPremium As Decimal

        <DataMember(Name:="WrittenPremium", EmitDefaultValue:=False)>
        Protected m_WrittenPremium As Decimal

        <DataMember(Name:="PreviousAuditWrittenPremium", EmitDefaultValue:=False)>
        Protected m_PreviousAuditWrittenPremium As Decimal

        ''' <summary>
        ''' Both constructors fill PolicyId and PolicyImageNum. The Policy member, by contrast, is
        ''' set only for live images, so on a row image PolicyId holds a value while Policy is
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Int32

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Int32

        ''' <summary>
        ''' From here through IsCurrentTerm, members are filled only by the row constructor, and an
        ''' image built from a live version leaves them at their defaults. Members declared after
        ''' IsCurrentTerm are filled by both constructors.
        ''' </summary>
        <DataMember(Name:="AddedDate", EmitDefaultValue:=False)> _
        Protected m_AddedDate As Date

        ''' <summary>
        ''' Only the row constructor fills this, from avs_client_code.
        ''' </summary>
        <DataMember(Name:="AvsClientCode", EmitDefaultValue:=False)> _
        Protected m_AvsClientCode As String

        <DataMember(Name:="DelayPrint", EmitDefaultValue:=False)> _
        Protected m_DelayPrint As Boolean

        <DataMember(Name:="DemoteDate", EmitDefaultValue:=False)> _
        Protected m_DemoteDate As Date

        ''' <summary>
        ''' This is a TimeSpan read straight from eff_time, and only the row constructor fills it.
        ''' The separate TransactionEffectiveTime member is an InsDateTime built by parsing
        ''' teff_time. One holds only a time of day and the other a full date and time.
        ''' </summary>
        <DataMember(Name:="EffectiveTime", EmitDefaultValue:=False)> _
        Protected m_EffectiveTime As TimeSpan

        ''' <summary>
        ''' This URL has no initialiser and is outside the serialization hooks. Nothing is left out
        ''' of the message and arrives as Nothing. String.Empty, however, is written as an empty
        ''' value and read back as String.Empty.
        ''' </summary>
        <DataMember(Name:="ExternalPolicyUrl", EmitDefaultValue:=False)> _
        Protected m_ExternalPolicyUrl As String

        ''' <summary>
        ''' The Double premium set is filled only from a database row. An image built from a live
        ''' version leaves it at 0 and carries its figures in the Decimal premium members above.
        ''' </summary>
        <DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False)> _
        Protected m_PremiumAnnual As Double

        ''' <summary>
        ''' The Fee members of this set have no Decimal counterpart among the live-image members,
        ''' and neither does PremiumPreviousWrittenShortrate. An image built from a live version
        ''' therefore carries no fee figures at all.
        ''' </summary>
        <DataMember(Name:="PremiumAnnualFee", EmitDefaultValue:=False)> _
        Protected m_PremiumAnnualFee As Double

        <DataMember(Name:="PremiumChgAnnual", EmitDefaultValue:=False)> _
        Protected m_PremiumChgAnnual As Double

        <DataMember(Name:="PremiumChgFullterm", EmitDefaultValue:=False)> _
        Protected m_PremiumChgFullterm As Double

        <DataMember(Name:="PremiumChgWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumChgWritten As Double

        <DataMember(Name:="PremiumChgWrittenFee", EmitDefaultValue:=False)> _
        Protected m_PremiumChgWrittenFee As Double

        <DataMember(Name:="PremiumDiffChgAnnual", EmitDefaultValue:=False)> _
        Protected m_PremiumDiffChgAnnual As Double

        <DataMember(Name:="PremiumDiffChgFullterm", EmitDefaultValue:=False)> _
        Protected m_PremiumDiffChgFullterm As Double

        <DataMember(Name:="PremiumDiffChgWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumDiffChgWritten As Double

        <DataMember(Name:="PremiumDiffChgWrittenFee", EmitDefaultValue:=False)> _
        Protected m_PremiumDiffChgWrittenFee As Double

        <DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)> _
        Protected m_PremiumFullterm As Double

        <DataMember(Name:="PremiumFulltermFee", EmitDefaultValue:=False)> _
        Protected m_PremiumFulltermFee As Double

        <DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)> _
        Protected m_PremiumGuaranteedRatePeriod As Double

        <DataMember(Name:="PremiumPrevChgAnnual", EmitDefaultValue:=False)> _
        Protected m_PremiumPrevChgAnnual As Double

        <DataMember(Name:="PremiumPrevChgFullterm", EmitDefaultValue:=False)> _
        Protected m_PremiumPrevChgFullterm As Double

        <DataMember(Name:="PremiumPrevChgWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumPrevChgWritten As Double

        <DataMember(Name:="PremiumPrevChgWrittenFee", EmitDefaultValue:=False)> _
        Protected m_PremiumPrevChgWrittenFee As Double

        <DataMember(Name:="PremiumPrevauditWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumPrevauditWritten As Double

        <DataMember(Name:="PremiumPrevauditWrittenFee", EmitDefaultValue:=False)> _
        Protected m_PremiumPrevauditWrittenFee As Double

        <DataMember(Name:="PremiumPreviousWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumPreviousWritten As Double

        <DataMember(Name:="PremiumPreviousWrittenShortrate", EmitDefaultValue:=False)> _
        Protected m_PremiumPreviousWrittenShortrate As Double

        <DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumWritten As Double

        <DataMember(Name:="PremiumWrittenFee", EmitDefaultValue:=False)> _
        Protected m_PremiumWrittenFee As Double

        <DataMember(Name:="FtpOffsetForPrevImage", EmitDefaultValue:=False)> _
        Protected m_FtpOffsetForPrevImage As Double

        <DataMember(Name:="FtpOffsetForReapplied", EmitDefaultValue:=False)> _
        Protected m_FtpOffsetForReapplied As Double

        <DataMember(Name:="FtpOnsetForCurrent", EmitDefaultValue:=False)> _
        Protected m_FtpOnsetForCurrent As Double

        <DataMember(Name:="FtpOnsetForReapplied", EmitDefaultValue:=False)> _
        Protected m_FtpOnsetForReapplied As Double

        ''' <summary>
        ''' GuaranteedRatePeriodEffDate and GuaranteedRatePeriodExpDate are plain Date members
        ''' filled only by the row constructor. A live image leaves them at Date.MinValue, the Date
        ''' default, so they are also left out of its message.
        ''' </summary>
        <DataMember(Name:="GuaranteedRatePeriodEffDate", EmitDefaultValue:=False)> _
        Protected m_GuaranteedRatePeriodEffDate As Date

        <DataMember(Name:="GuaranteedRatePeriodExpDate", EmitDefaultValue:=False)> _
        Protected m_GuaranteedRatePeriodExpDate As Date

        <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> _
        Protected m_LastModifiedDate As Date

        <DataMember(Name:="OffsetForPrevImage", EmitDefaultValue:=False)> _
        Protected m_OffsetForPrevImage As Double

        <DataMember(Name:="OffsetForReapplied", EmitDefaultValue:=False)> _
        Protected m_OffsetForReapplied As Double

        <DataMember(Name:="OnsetForCurrent", EmitDefaultValue:=False)> _
        Protected m_OnsetForCurrent As Double

        <DataMember(Name:="OnsetForReapplied", EmitDefaultValue:=False)> _
        Protected m_OnsetForReapplied As Double

        <DataMember(Name:="PcaddedDate", EmitDefaultValue:=False)> _
        Protected m_PcaddedDate As Date

        ''' <summary>
        ''' The row constructor stores this prior-term figure as a Double through CDbl, while
        ''' PriorTermFullterm stays Decimal. Convert one of the two before comparing or combining
        ''' them.
        ''' </summary>
        <DataMember(Name:="PriorTermAnnualPremium", EmitDefaultValue:=False)> _
        Protected m_PriorTermAnnualPremium As Double

        <DataMember(Name:="PromoteDate", EmitDefaultValue:=False)> _
        Protected m_PromoteDate As Date

        <DataMember(Name:="IsCurrentTerm", EmitDefaultValue:=False)> _
        Protected m_IsCurrentTerm As Boolean

        ''' <summary>
        ''' Integer is the same type in Visual Basic as the Int32 used elsewhere in this class. Both
        ''' constructors fill this member, the row constructor from financial_agency_id.
        ''' </summary>
        <DataMember(Name:="FinancialAgencyId", EmitDefaultValue:=False)> _
        Protected m_FinancialAgencyId As Integer

        <DataMember(Name:="FinancialAgencyProducerId", EmitDefaultValue:=False)> _
        Protected m_FinancialAgencyProducerId As Integer

        ''' <summary>
        ''' Both constructors fill the affidavit number, but it has no String.Empty initialiser and
        ''' is left out of the serialization hooks. A Nothing, for example from a DBNull column,
        ''' therefore stays Nothing across a round trip.
        ''' </summary>
        <DataMember(Name:="AffidavitNumber", EmitDefaultValue:=False)> _
        Protected m_AffidavitNumber As String

        <DataMember(Name:="UnderwriterUsersId", EmitDefaultValue:=False)> _
        Protected m_UnderwriterUsersId As Int32

        ''' <summary>
        ''' Set only by the live-image constructor. An image read from a database row has Policy
        ''' equal to Nothing.
        ''' </summary>
        <DataMember(Name:="Policy", EmitDefaultValue:=False)> _
        Protected m_Policy As ReadOnlyPolicy
        ''' <summary>
        ''' Only the live-image constructor sets this, and only when the source's SafeCount is above
        ''' 0. When it is Nothing, EmitDefaultValue False leaves it out of the message and the
        ''' receiver also gets Nothing.
        ''' </summary>
        <DataMember(Name:="PackageParts", EmitDefaultValue:=False)>
        Protected m_PackageParts As InsCollection(Of ReadOnlyPackagePart)

#End Region

#Region "Constructors/Destructors"

        ''' <summary>
        ''' Builds the snapshot from a live image. sourceImage must not be Nothing, because its
        ''' Policy is read first. Members not assigned below keep their type default. These include
        ''' the Double premium set, AddedDate, DemoteDate, PromoteDate, LastModifiedDate,
        ''' PcaddedDate, EffectiveTime, DelayPrint, AvsClientCode, ExternalPolicyUrl, IsCurrentTerm
        ''' and GrandFatherRates.
        ''' </summary>
        Public Sub New(sourceImage As Image)
            ' The source policy is wrapped in a new ReadOnlyPolicy, so the snapshot holds a
            ' ReadOnlyPolicy rather than the live Policy object.
            m_Policy = New ReadOnlyPolicy(sourceImage.Policy)

            ' The collection is created only when the source has at least one part. With no parts,
            ' m_PackageParts is not assigned by this constructor.
            If sourceImage.PackageParts.SafeCount > 0 Then
                ' Each source part is wrapped in its own ReadOnlyPackagePart and added in the
                ' order the source enumerates them, so the snapshot list keeps that order. The
                ' source's PackagePart objects are not stored.
                m_PackageParts = New InsCollection(Of ReadOnlyPackagePart)
                For Each part As PackagePart In sourceImage.PackageParts
                    m_PackageParts.Add(New ReadOnlyPackagePart(part))
                Next
            End If

            ' From here each value is read once from the source and stored. Value-type and String
            ' members do not follow later changes to sourceImage, because value types are copied
            ' and strings cannot be changed in place.
            m_UsePreviousPremium = sourceImage.UsePreviousPremium
            m_PrevQuoteNum = sourceImage.PrevQuoteNum
            m_IsConvertedImage = sourceImage.IsConvertedImage
            m_PolicyStatusCodeId = sourceImage.PolicyStatusCodeId
            m_ReappliedFromImageNum = sourceImage.ReappliedFromImageNum
            m_RenewalVersion = sourceImage.RenewalVersion
            ' The hook strings are assigned as the source returns them, and this overwrites the
            ' String.Empty initialiser that has already run. A Nothing from the source therefore
            ' stays Nothing here until a serialization hook replaces it.
            m_TransactionRemark = sourceImage.TransactionRemark
            m_RatingVersionId = sourceImage.RatingVersionId
            m_PolicyTermId = sourceImage.PolicyTermId
            m_PolicyNumber = sourceImage.PolicyNumber
            m_AddFormsVersionId = sourceImage.AddFormsVersionId
            m_TransactionUsersId = sourceImage.TransactionUsersId
            m_TransactionExpirationDate = sourceImage.TransactionExpirationDate
            m_ReceivedDate = sourceImage.ReceivedDate
            m_GuaranteedRatePeriodExpirationDate = sourceImage.GuaranteedRatePeriodExpirationDate
            m_EarnDays = sourceImage.EarnDays
            m_UnderwritingVersionId = sourceImage.UnderwritingVersionId
            m_CommissionRate = sourceImage.CommissionRate
            m_ExpirationDate = sourceImage.ExpirationDate
            m_AgencyProducerId = sourceImage.AgencyProducerId
            m_TransactionSourceId = sourceImage.TransactionSourceId
            m_TransactionTypeId = sourceImage.TransactionTypeId
            m_EffectiveDate = sourceImage.EffectiveDate
            m_PreviousImageNum = sourceImage.PreviousImageNum
            m_AccountingDate = sourceImage.AccountingDate
            m_CurrentPayplanId = sourceImage.CurrentPayplanId
            m_TransactionReasonId = sourceImage.TransactionReasonId
            m_TransReasonCategoryId = sourceImage.TransReasonCategoryId
            m_IsImageARenewalVersion = sourceImage.IsImageARenewalVersion
            m_TransactionEffectiveDate = sourceImage.TransactionEffectiveDate
            m_Quote = sourceImage.Quote
            m_BillToId = sourceImage.BillToId
            m_InitialReapplyImageNum = sourceImage.InitialReapplyImageNum
            m_AgencyId = sourceImage.AgencyId
            m_TransactionEffectiveTime = sourceImage.TransactionEffectiveTime
            m_PolicyImageId = sourceImage.PolicyImageId
            m_VersionId = sourceImage.VersionId
            ' This constructor fills the InsDateTime guaranteed-rate-period members but not their
            ' plain Date counterparts GuaranteedRatePeriodEffDate and GuaranteedRatePeriodExpDate.
            ' A live image therefore reports Date.MinValue for those two.
            m_GuaranteedRatePeriodEffectiveDate = sourceImage.GuaranteedRatePeriodEffectiveDate
            m_TransactionDate = sourceImage.TransactionDate
            m_AgencyVendorSystemClientCode = sourceImage.AgencyVendorSystemClientCode
            m_PureNewBusiness = sourceImage.PureNewBusiness
            m_QuoteUsersId = sourceImage.QuoteUsersId
            m_DownloadStatusId = sourceImage.DownloadStatusId
            m_ProratedGuaranteedRatePeriodEffectiveDate = sourceImage.ProratedGuaranteedRatePeriodEffectiveDate
            m_OverrideValidation = sourceImage.OverrideValidation
            m_ProcessRenewalOffer = sourceImage.ProcessRenewalOffer
            m_AdditionalTransactionInformation = sourceImage.AdditionalTransactionInformation
            m_ClaimSubmissionInProgress = sourceImage.ClaimSubmissionInProgress
            m_ClaimSubmissionUsersId = sourceImage.ClaimSubmissionUsersId
            m_ExtendedPropertiesXml = sourceImage.ExtendedPropertiesXml
            m_ExternalRateVersion = sourceImage.ExternalRateVersion
            ' PriorTermFullterm and RenewalOfferCurrentOutstanding go into the same Decimal
            ' members that the row constructor also fills. Code can read them the same way
            ' whichever constructor built the image.
            m_PriorTermFullterm = sourceImage.PriorTermFullterm
            m_RenewalOfferCurrentOutstanding = sourceImage.RenewalOfferCurrentOutstanding
            m_TransactionReference = sourceImage.TransactionReference
            ' QuoteTypeId and RateStatusTypeId are copied. The AuditTypeId and
            ' AuditFrequencyTypeId members declared between them are not.
            m_QuoteTypeId = sourceImage.QuoteTypeId
            m_RateStatusTypeId = sourceImage.RateStatusTypeId
            m_ExperienceModificationFactor = sourceImage.ExperienceModificationFactor
            ' This value is copied for use inside this assembly only. Its field is not a data
            ' member, so the value does not survive serialization.
            m_CurrentPackagePartIndex = sourceImage.CurrentPackagePartIndex
            m_LOBCurrentPackagePartIndex = sourceImage.LOBCurrentPackagePartIndex
            m_IsExternalPolicy = sourceImage.IsExternalPolicy
            m_IsAutomaticTransaction = sourceImage.IsAutomaticTransaction
            m_WorkflowQueueId = sourceImage.WorkflowQueueId
            m_DoNotReinstate = sourceImage.DoNotReinstate
            m_EstimatedPremium = sourceImage.EstimatedPremium
            m_FullTermPremiumOffsetForPreviousImage = sourceImage.FullTermPremiumOffsetForPreviousImage
            m_FullTermPremiumOffsetForReapplied = sourceImage.FullTermPremiumOffsetForReapplied
            m_FullTermPremiumOnsetForCurrent = sourceImage.FullTermPremiumOnsetForCurrent
            m_FullTermPremiumOnsetForReapplied = sourceImage.FullTermPremiumOnsetForReapplied
            m_FullTermMinimumLiabilityPremium = sourceImage.FullTermMinimumLiabilityPremium
            m_OffsetPremiumForPreviousImage = sourceImage.OffsetPremiumForPreviousImage
            m_OffsetPremiumForReapplied = sourceImage.OffsetPremiumForReapplied
            m_OnsetPremiumForCurrentImage = sourceImage.OnsetPremiumForCurrentImage
            m_OnsetPremiumForReapplied = sourceImage.OnsetPremiumForReapplied
            m_AnnualPremium = sourceImage.AnnualPremium
            m_ChangeInFullTermPremium = sourceImage.ChangeInFullTermPremium
            m_ChangeInWrittenPremium = sourceImage.ChangeInWrittenPremium
            m_DifferenceChangeInFullTermPremium = sourceImage.DifferenceChangeInFullTermPremium
            m_DifferenceChangeInWrittenPremium = sourceImage.DifferenceChangeInWrittenPremium
            m_FullTermPremium = sourceImage.FullTermPremium
            m_GuaranteedRatePeriodPremium = sourceImage.GuaranteedRatePeriodPremium
            m_PreviousChangeInFullTermPremium = sourceImage.PreviousChangeInFullTermPremium
            m_PreviousChangeInWrittenPremium = sourceImage.PreviousChangeInWrittenPremium
            m_PreviousWrittenPremium = sourceImage.PreviousWrittenPremium
            m_WrittenPremium = sourceImage.WrittenPremium
            m_PreviousAuditWrittenPremium = sourceImage.PreviousAuditWrittenPremium
            m_PolicyId = sourceImage.PolicyId
            m_PolicyImageNum = sourceImage.PolicyImageNum
            m_IsTransactionEffectiveTimeOverridden = sourceImage.IsTransactionEffectiveTimeOverridden
            m_FinancialAgencyId = sourceImage.FinancialAgencyId
            m_FinancialAgencyProducerId = sourceImage.FinancialAgencyProducerId
            m_AffidavitNumber = sourceImage.AffidavitNumber
            m_UnderwriterUsersId = sourceImage.UnderwriterUsersId
        End Sub

        ''' <summary>
        ''' Every column named below must exist in the row's table, or Field throws an
        ''' ArgumentException. Field does no type conversion. A column whose stored type differs
        ''' from the one requested, such as an int column read as Decimal, throws an
        ''' InvalidCastException. Value-type reads (Int32, Boolean, Decimal, Date, TimeSpan) also
        ''' throw an InvalidCastException on DBNull, so the query must supply values for all of
        ''' them. String reads return Nothing for DBNull, which replaces the String.Empty
        ''' initialisers. Policy and PackageParts are not assigned by this constructor.
        ''' </summary>
        Public Sub New(row As DataRow, currentRenewalVersion As Integer)
            ' Each read fails on its own, and an exception from any of them ends construction, so
            ' the caller never receives a partly filled snapshot. IsCurrentTerm needs
            ' RenewalVersion to be read first. Apart from that, the reads can be put in any order.
            m_AccountingDate = New InsDateTime(row.Field(Of Date)("accounting_date"))
            ' Plain Date members such as this one hold exactly what the column held, including its
            ' time of day. No wrapping or normalising is done.
            m_AddedDate = row.Field(Of Date)("added_date")
            m_AddFormsVersionId = row.Field(Of Int32)("addformsversion_id")
            m_AdditionalTransactionInformation = row.Field(Of String)("additional_transaction_information")
            m_AgencyId = row.Field(Of Int32)("agency_id")
            m_AgencyProducerId = row.Field(Of Int32)("agencyproducer_id")
            m_AvsClientCode = row.Field(Of String)("avs_client_code")
            m_BillToId = row.Field(Of Int32)("billto_id")
            m_ClaimSubmissionInProgress = row.Field(Of Boolean)("claim_submission_in_progress")
            m_ClaimSubmissionUsersId = row.Field(Of Int32)("claim_submission_users_id")
            m_CommissionRate = row.Field(Of Decimal)("commission_rate")
            m_CurrentPayplanId = row.Field(Of Int32)("current_payplan_id")
            m_DelayPrint = row.Field(Of Boolean)("delay_print")
            m_DemoteDate = row.Field(Of Date)("demote_date")
            m_DoNotReinstate = row.Field(Of Boolean)("do_not_reinstate")
            m_DownloadStatusId = row.Field(Of Int32)("download_status_id")
            m_EarnDays = row.Field(Of Int32)("earn_days")
            m_EffectiveDate = New InsDateTime(row.Field(Of Date)("eff_date"))
            ' eff_time is read directly as TimeSpan, which a SQL time column maps to. Unlike
            ' teff_time it is not parsed, so a datetime column here would throw an
            ' InvalidCastException.
            m_EffectiveTime = row.Field(Of TimeSpan)("eff_time")
            m_ExpirationDate = New InsDateTime(row.Field(Of Date)("exp_date"))
            m_ExperienceModificationFactor = row.Field(Of Decimal)("experiencemodificationfactor")
            m_ExtendedPropertiesXml = row.Field(Of String)("extendedproperties_xml")
            m_ExternalPolicyUrl = row.Field(Of String)("external_policy_url")
            m_ExternalRateVersion = row.Field(Of String)("external_rateversion")
            ' Decimal columns are stored as Double from here on. A Double keeps about 15 to 17
            ' significant digits and cannot hold most decimal fractions exactly; for example, 0.1
            ' becomes 0.1000000000000000055. Compare or total these values with a tolerance. The
            ' Decimal premium members are not filled by this constructor.
            m_FtpOffsetForPrevImage = CDbl(row.Field(Of Decimal)("ftp_offset_for_prev_image"))
            m_FtpOffsetForReapplied = CDbl(row.Field(Of Decimal)("ftp_offset_for_reapplied"))
            m_FtpOnsetForCurrent = CDbl(row.Field(Of Decimal)("ftp_onset_for_current"))
            m_FtpOnsetForReapplied = CDbl(row.Field(Of Decimal)("ftp_onset_for_reapplied"))
            ' Of all the values read here, this is the only one that callers can change later,
            ' through the GrandFatherRates setter.
            m_GrandFatherRates = row.Field(Of Boolean)("grandfather_rates")
            ' These are the plain Date guaranteed-rate-period members. The InsDateTime members
            ' GuaranteedRatePeriodEffectiveDate and GuaranteedRatePeriodExpirationDate are filled
            ' only by the live-image constructor and are not assigned here.
            m_GuaranteedRatePeriodEffDate = row.Field(Of Date)("guaranteed_rate_period_eff_date")
            m_GuaranteedRatePeriodExpDate = row.Field(Of Date)("guaranteed_rate_period_exp_date")
            m_InitialReapplyImageNum = row.Field(Of Int32)("initialreapplyimage_num")
            m_IsConvertedImage = row.Field(Of Boolean)("is_converted_image")
            m_IsExternalPolicy = row.Field(Of Boolean)("is_external_policy")
            m_LastModifiedDate = row.Field(Of Date)("last_modified_date")
            m_OffsetForPrevImage = CDbl(row.Field(Of Decimal)("offset_for_prev_image"))
            m_OffsetForReapplied = CDbl(row.Field(Of Decimal)("offset_for_reapplied"))
            m_OnsetForCurrent = CDbl(row.Field(Of Decimal)("onset_for_current"))
            m_OnsetForReapplied = CDbl(row.Field(Of Decimal)("onset_for_reapplied"))
            m_OverrideValidation = row.Field(Of Boolean)("override_validation")
            m_PcaddedDate = row.Field(Of Date)("pcadded_date")
            ' The column is named policy, but its value is exposed as PolicyNumber.
            m_PolicyNumber = row.Field(Of String)("policy")
            m_PolicyId = row.Field(Of Int32)("policy_id")
            m_PolicyImageId = row.Field(Of Int32)("policyimage_id")
            m_PolicyImageNum = row.Field(Of Int32)("policyimage_num")
            m_PolicyStatusCodeId = row.Field(Of Int32)("policystatuscode_id")
            m_PolicyTermId = row.Field(Of Int32)("policyterm_id")
            ' Each CDbl result is the Double nearest to the stored Decimal, so sums of these
            ' members can drift. For example, 0.1 plus 0.2 as Doubles gives 0.30000000000000004
            ' rather than 0.3.
            m_PremiumAnnual = CDbl(row.Field(Of Decimal)("premium_annual"))
            m_PremiumAnnualFee = CDbl(row.Field(Of Decimal)("premium_annual_fee"))
            m_PremiumChgAnnual = CDbl(row.Field(Of Decimal)("premium_chg_annual"))
            m_PremiumChgFullterm = CDbl(row.Field(Of Decimal)("premium_chg_fullterm"))
            m_PremiumChgWritten = CDbl(row.Field(Of Decimal)("premium_chg_written"))
            m_PremiumChgWrittenFee = CDbl(row.Field(Of Decimal)("premium_chg_written_fee"))
            m_PremiumDiffChgAnnual = CDbl(row.Field(Of Decimal)("premium_diff_chg_annual"))
            m_PremiumDiffChgFullterm = CDbl(row.Field(Of Decimal)("premium_diff_chg_fullterm"))
            m_PremiumDiffChgWritten = CDbl(row.Field(Of Decimal)("premium_diff_chg_written"))
            m_PremiumDiffChgWrittenFee = CDbl(row.Field(Of Decimal)("premium_diff_chg_written_fee"))
            m_PremiumFullterm = CDbl(row.Field(Of Decimal)("premium_fullterm"))
            m_PremiumFulltermFee = CDbl(row.Field(Of Decimal)("premium_fullterm_fee"))
            m_PremiumGuaranteedRatePeriod = CDbl(row.Field(Of Decimal)("premium_guaranteed_rate_period"))
            m_PremiumPrevChgAnnual = CDbl(row.Field(Of Decimal)("premium_prev_chg_annual"))
            m_PremiumPrevChgFullterm = CDbl(row.Field(Of Decimal)("premium_prev_chg_fullterm"))
            m_PremiumPrevChgWritten = CDbl(row.Field(Of Decimal)("premium_prev_chg_written"))
            m_PremiumPrevChgWrittenFee = CDbl(row.Field(Of Decimal)("premium_prev_chg_written_fee"))
            m_PremiumPrevauditWritten = CDbl(row.Field(Of Decimal)("premium_prevaudit_written"))
            m_PremiumPrevauditWrittenFee = CDbl(row.Field(Of Decimal)("premium_prevaudit_written_fee"))
            m_PremiumPreviousWritten = CDbl(row.Field(Of Decimal)("premium_previous_written"))
            m_PremiumPreviousWrittenShortrate = CDbl(row.Field(Of Decimal)("premium_previous_written_shortrate"))
            m_PremiumWritten = CDbl(row.Field(Of Decimal)("premium_written"))
            m_PremiumWrittenFee = CDbl(row.Field(Of Decimal)("premium_written_fee"))
            m_PreviousImageNum = row.Field(Of Int32)("previmage_num")
            m_PriorTermAnnualPremium = CDbl(row.Field(Of Decimal)("prior_term_annual_premium"))
            ' Unlike the neighbouring premium columns, this one and
            ' renewaloffer_currentoutstanding stay Decimal. That matches the members the
            ' live-image constructor also fills.
            m_PriorTermFullterm = row.Field(Of Decimal)("prior_term_fullterm")
            m_ProcessRenewalOffer = row.Field(Of Boolean)("processrenewaloffer")
            m_PromoteDate = row.Field(Of Date)("promote_date")
            m_ProratedGuaranteedRatePeriodEffectiveDate = New InsDateTime(row.Field(Of Date)("prorated_guaranteed_rate_period_eff_date"))
            m_PureNewBusiness = row.Field(Of Boolean)("pure_newbusiness")
            m_Quote = row.Field(Of String)("quote")
            m_QuoteUsersId = row.Field(Of Int32)("quote_users_id")
            m_QuoteTypeId = row.Field(Of Int32)("quotetype_id")
            m_RateStatusTypeId = row.Field(Of Int32)("ratestatustype_id")
            m_RatingVersionId = row.Field(Of Int32)("ratingversion_id")
            m_ReappliedFromImageNum = row.Field(Of Int32)("reappliedfromimage_num")
            m_ReceivedDate = New InsDateTime(row.Field(Of Date)("received_date"))
            m_RenewalVersion = row.Field(Of Int32)("renewal_ver")
            m_RenewalOfferCurrentOutstanding = row.Field(Of Decimal)("renewaloffer_currentoutstanding")
            ' teff_date goes through Field(Of Date) like the other dates, so it must be a
            ' date-typed column and fails on DBNull. The teff_time read below instead fails on
            ' text it cannot parse. When teff_time is a datetime column, ToString uses the current
            ' culture's general pattern, which in common cultures has no fractional seconds. A
            ' stored 14:30:15.250 is then read back as 14:30:15.
            m_TransactionEffectiveDate = New InsDateTime(row.Field(Of Date)("teff_date"))
            ' This value is read through ToString and DateTime.Parse instead of Field, so the
            ' column may hold a time, a date-time or text. A time-only value such as 14:30:00
            ' parses to today's date at 14:30. Parsing uses the current culture. A DBNull value
            ' becomes an empty string, and DateTime.Parse then throws a FormatException.
            m_TransactionEffectiveTime = New InsDateTime(DateTime.Parse(row.Item("teff_time").ToString()))
            m_TransactionExpirationDate = New InsDateTime(row.Field(Of Date)("texp_date"))
            m_TransactionDate = New InsDateTime(row.Field(Of Date)("trans_date"))
            m_TransactionReference = row.Field(Of String)("trans_reference")
            m_TransactionRemark = row.Field(Of String)("trans_remark")
            m_TransactionUsersId = row.Field(Of Int32)("trans_users_id")
            m_TransactionReasonId = row.Field(Of Int32)("transreason_id")
            m_TransactionSourceId = row.Field(Of Int32)("transsource_id")
            m_TransactionTypeId = row.Field(Of Int32)("transtype_id")
            m_UnderwritingVersionId = row.Field(Of Int32)("underwritingversion_id")
            ' The column is useprevprem, but the member is UsePreviousPremium. As with policy,
            ' previmage_num and renewal_ver, column names here do not always match member names,
            ' so check the read when renaming either side.
            m_UsePreviousPremium = row.Field(Of Boolean)("useprevprem")
            m_VersionId = row.Field(Of Int32)("version_id")
            ' This line must stay after renewal_ver is read into m_RenewalVersion, or it compares
            ' against 0. It is True only when the row's renewal version equals the caller's. For
            ' example, renewal_ver 3 with currentRenewalVersion 3 gives True, and with 4 gives
            ' False. The live-image constructor never sets it, so those images report False.
            m_IsCurrentTerm = (m_RenewalVersion = currentRenewalVersion)
            m_FinancialAgencyId = row.Field(Of Int32)("financial_agency_id")
            m_FinancialAgencyProducerId = row.Field(Of Int32)("financial_agencyproducer_id")
            m_AffidavitNumber = row.Field(Of String)("affidavit_number")
            m_UnderwriterUsersId = row.Field(Of Int32)("underwriter_users_id")
        End Sub

#End Region

#Region "Property Get/Set"

        ''' <summary>
        ''' Each property in this region returns its backing field as stored, with no fallback or
        ''' conversion. A member that the constructor used did not fill reports its initialiser
        ''' value or its type default.
        ''' </summary>
        Public ReadOnly Property UsePreviousPremium As Boolean
            Get
                Return m_UsePreviousPremium
            End Get
        End Property

        ''' <summary>
        ''' For an image built from a row, this returns Nothing until the object is serialized.
        ''' After either post-serialization hook has run, it returns String.Empty, so callers should
        ''' test for both.
        ''' </summary>
        Public ReadOnly Property PrevQuoteNum As String
            Get
                Return m_PrevQuoteNum
            End Get
        End Property

        Public ReadOnly Property IsConvertedImage As Boolean
            Get
                Return m_IsConvertedImage
            End Get
        End Property

        Public ReadOnly Property PolicyStatusCodeId As Integer
            Get
                Return m_PolicyStatusCodeId
            End Get
        End Property

        Public ReadOnly Property ReappliedFromImageNum As Integer
            Get
                Return m_ReappliedFromImageNum
            End Get
        End Property

        Public ReadOnly Property RenewalVersion As Integer
            Get
                Return m_RenewalVersion
            End Get
        End Property

        Public ReadOnly Property TransactionRemark As String
            Get
                Return m_TransactionRemark
            End Get
        End Property

        Public ReadOnly Property RatingVersionId As Integer
            Get
                Return m_RatingVersionId
            End Get
        End Property

        Public ReadOnly Property PolicyTermId As Integer
            Get
                Return m_PolicyTermId
            End Get
        End Property

        ''' <summary>
        ''' For a row image this holds the value of the policy column. It can be Nothing when that
        ''' column was DBNull, but not after serialization, because the hooks restore String.Empty.
        ''' </summary>
        Public ReadOnly Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
        End Property

        Public ReadOnly Property AddFormsVersionId As Integer
            Get
                Return m_AddFormsVersionId
            End Get
        End Property

        Public ReadOnly Property TransactionUsersId As Integer
            Get
                Return m_TransactionUsersId
            End Get
        End Property

        Public ReadOnly Property TransactionExpirationDate As InsDateTime
            Get
                Return m_TransactionExpirationDate
            End Get
        End Property

        Public ReadOnly Property ReceivedDate As InsDateTime
            Get
                Return m_ReceivedDate
            End Get
        End Property

        Public ReadOnly Property GuaranteedRatePeriodExpirationDate As InsDateTime
            Get
                Return m_GuaranteedRatePeriodExpirationDate
            End Get
        End Property

        Public ReadOnly Property EarnDays As Integer
            Get
                Return m_EarnDays
            End Get
        End Property

        Public ReadOnly Property UnderwritingVersionId As Integer
            Get
                Return m_UnderwritingVersionId
            End Get
        End Property

        Public ReadOnly Property CommissionRate As Decimal
            Get
                Return m_CommissionRate
            End Get
        End Property

        Public ReadOnly Property ExpirationDate As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
        End Property

        Public ReadOnly Property AgencyProducerId As Integer
            Get
                Return m_AgencyProducerId
            End Get
        End Property

        Public ReadOnly Property TransactionSourceId As Integer
            Get
                Return m_TransactionSourceId
            End Get
        End Property

        Public ReadOnly Property TransactionTypeId As Integer
            Get
                Return m_TransactionTypeId
            End Get
        End Property

        Public ReadOnly Property EffectiveDate As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
        End Property

        Public ReadOnly Property PreviousImageNum As Integer
            Get
                Return m_PreviousImageNum
            End Get
        End Property

        Public ReadOnly Property AccountingDate As InsDateTime
            Get
                Return m_AccountingDate
            End Get
        End Property

        Public ReadOnly Property CurrentPayplanId As Integer
            Get
                Return m_CurrentPayplanId
            End Get
        End Property

        Public ReadOnly Property TransactionReasonId As Integer
            Get
                Return m_TransactionReasonId
            End Get
        End Property

        Public ReadOnly Property TransReasonCategoryId As Integer
            Get
                Return m_TransReasonCategoryId
            End Get
        End Property

        Public ReadOnly Property IsImageARenewalVersion As Boolean
            Get
                Return m_IsImageARenewalVersion
            End Get
        End Property

        Public ReadOnly Property TransactionEffectiveDate As InsDateTime
            Get
                Return m_TransactionEffectiveDate
            End Get
        End Property

        Public ReadOnly Property Quote As String
            Get
                Return m_Quote
            End Get
        End Property

        Public ReadOnly Property BillToId As Integer
            Get
                Return m_BillToId
            End Get
        End Property

        Public ReadOnly Property InitialReapplyImageNum As Integer
            Get
                Return m_InitialReapplyImageNum
            End Get
        End Property

        Public ReadOnly Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
        End Property

        ''' <summary>
        ''' When the teff_time column holds only a time, the date part of this value is the day the
        ''' row was read, so only the time of day carries meaning.
        ''' </summary>
        Public ReadOnly Property TransactionEffectiveTime As InsDateTime
            Get
                Return m_TransactionEffectiveTime
            End Get
        End Property

        Public ReadOnly Property PolicyImageId As Integer
            Get
                Return m_PolicyImageId
            End Get
        End Property

        Public ReadOnly Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
        End Property

        Public ReadOnly Property GuaranteedRatePeriodEffectiveDate As InsDateTime
            Get
                Return m_GuaranteedRatePeriodEffectiveDate
            End Get
        End Property

        Public ReadOnly Property TransactionDate As InsDateTime
            Get
                Return m_TransactionDate
            End Get
        End Property

        ''' <summary>
        ''' A live image fills only this code, and a row image fills only AvsClientCode further
        ''' down. Code that needs the client code from either kind of image has to check both.
        ''' </summary>
        Public ReadOnly Property AgencyVendorSystemClientCode As String
            Get
                Return m_AgencyVendorSystemClientCode
            End Get
        End Property

        Public ReadOnly Property PureNewBusiness As Boolean
            Get
                Return m_PureNewBusiness
            End Get
        End Property

        Public ReadOnly Property QuoteUsersId As Integer
            Get
                Return m_QuoteUsersId
            End Get
        End Property

        Public ReadOnly Property DownloadStatusId As Integer
            Get
                Return m_DownloadStatusId
            End Get
        End Property

        Public ReadOnly Property ProratedGuaranteedRatePeriodEffectiveDate As InsDateTime
            Get
                Return m_ProratedGuaranteedRatePeriodEffectiveDate
            End Get
        End Property

        Public ReadOnly Property OverrideValidation As Boolean
            Get
                Return m_OverrideValidation
            End Get
        End Property

        Public ReadOnly Property ProcessRenewalOffer As Boolean
            Get
                Return m_ProcessRenewalOffer
            End Get
        End Property

        Public ReadOnly Property AdditionalTransactionInformation As String
            Get
                Return m_AdditionalTransactionInformation
            End Get
        End Property

        Public ReadOnly Property ClaimSubmissionInProgress As Boolean
            Get
                Return m_ClaimSubmissionInProgress
            End Get
        End Property

        Public ReadOnly Property ClaimSubmissionUsersId As Integer
            Get
                Return m_ClaimSubmissionUsersId
            End Get
        End Property

        Public ReadOnly Property ExtendedPropertiesXml As String
            Get
                Return m_ExtendedPropertiesXml
            End Get
        End Property

        Public ReadOnly Property ExternalRateVersion As String
            Get
                Return m_ExternalRateVersion
            End Get
        End Property

        Public ReadOnly Property PriorTermFullterm As Decimal
            Get
                Return m_PriorTermFullterm
            End Get
        End Property

        Public ReadOnly Property RenewalOfferCurrentOutstanding As Decimal
            Get
                Return m_RenewalOfferCurrentOutstanding
            End Get
        End Property

        Public ReadOnly Property TransactionReference As String
            Get
                Return m_TransactionReference
            End Get
        End Property

        Public ReadOnly Property QuoteTypeId As Integer
            Get
                Return m_QuoteTypeId
            End Get
        End Property

        Public ReadOnly Property AuditTypeId As Integer
            Get
                Return m_AuditTypeId
            End Get
        End Property

        Public ReadOnly Property AuditFrequencyTypeId As Integer
            Get
                Return m_AuditFrequencyTypeId
            End Get
        End Property

        Public ReadOnly Property RateStatusTypeId As Integer
            Get
                Return m_RateStatusTypeId
            End Get
        End Property

        Public ReadOnly Property ExperienceModificationFactor As Decimal
            Get
                Return m_ExperienceModificationFactor
            End Get
        End Property

        ''' <summary>
        ''' Friend, so only code in this assembly can read it. The backing field is not serialized,
        ''' so the value is 0 on any deserialized copy.
        ''' </summary>
        Friend ReadOnly Property CurrentPackagePartIndex As Integer
            Get
                Return m_CurrentPackagePartIndex
            End Get
        End Property

        Public ReadOnly Property LOBCurrentPackagePartIndex As Integer
            Get
                Return m_LOBCurrentPackagePartIndex
            End Get
        End Property

        Public ReadOnly Property IsExternalPolicy As Boolean
            Get
                Return m_IsExternalPolicy
            End Get
        End Property

        Public ReadOnly Property IsAutomaticTransaction As Boolean
            Get
                Return m_IsAutomaticTransaction
            End Get
        End Property

        Public ReadOnly Property IsTransactionEffectiveTimeOverridden As Boolean
            Get
                Return m_IsTransactionEffectiveTimeOverridden
            End Get
        End Property

        Public ReadOnly Property WorkflowQueueId As Integer
            Get
                Return m_WorkflowQueueId
            End Get
        End Property

        Public ReadOnly Property DoNotReinstate As Boolean
            Get
                Return m_DoNotReinstate
            End Get
        End Property

        ''' <summary>
        ''' This is the only property with a setter; every other member is fixed after construction.
        ''' The row constructor reads grandfather_rates, but the live-image constructor does not
        ''' copy it, so it stays False there until set through this property.
        ''' </summary>
        Public Property GrandFatherRates As Boolean
            Get
                Return m_GrandFatherRates
            End Get
            Set(value As Boolean)
                ' Writes go through the inherited SetFieldValue rather than assigning the field
                ' directly, unlike the row constructor, which assigns m_GrandFatherRates straight
                ' from the row. The field's DataField attribute names grandfather_rates, the same
                ' column the row constructor reads.
                SetFieldValue(m_GrandFatherRates, value, "GrandFatherRates", True)
            End Set
        End Property

        Public ReadOnly Property EstimatedPremium As Decimal
            Get
                Return m_EstimatedPremium
            End Get
        End Property

        Public ReadOnly Property FullTermPremiumOffsetForPreviousImage As Decimal
            Get
                Return m_FullTermPremiumOffsetForPreviousImage
            End Get
        End Property

        Public ReadOnly Property FullTermPremiumOffsetForReapplied As Decimal
            Get
                Return m_FullTermPremiumOffsetForReapplied
            End Get
        End Property

        Public ReadOnly Property FullTermPremiumOnsetForCurrent As Decimal
            Get
                Return m_FullTermPremiumOnsetForCurrent
            End Get
        End Property

        Public ReadOnly Property FullTermPremiumOnsetForReapplied As Decimal
            Get
                Return m_FullTermPremiumOnsetForReapplied
            End Get
        End Property

        Public ReadOnly Property FullTermMinimumLiabilityPremium As Decimal
            Get
                Return m_FullTermMinimumLiabilityPremium
            End Get
        End Property

        Public ReadOnly Property OffsetPremiumForPreviousImage As Decimal
            Get
                Return m_OffsetPremiumForPreviousImage
            End Get
        End Property

        Public ReadOnly Property OffsetPremiumForReapplied As Decimal
            Get
                Return m_OffsetPremiumForReapplied
            End Get
        End Property

        Public ReadOnly Property OnsetPremiumForCurrentImage As Decimal
            Get
                Return m_OnsetPremiumForCurrentImage
            End Get
        End Property

        Public ReadOnly Property OnsetPremiumForReapplied As Decimal
            Get
                Return m_OnsetPremiumForReapplied
            End Get
        End Property

        Public ReadOnly Property AnnualPremium As Decimal
            Get
                Return m_AnnualPremium
            End Get
        End Property

        Public ReadOnly Property ChangeInFullTermPremium As Decimal
            Get
                Return m_ChangeInFullTermPremium
            End Get
        End Property

        Public ReadOnly Property ChangeInWrittenPremium As Decimal
            Get
                Return m_ChangeInWrittenPremium
            End Get
        End Property

        Public ReadOnly Property DifferenceChangeInFullTermPremium As Decimal
            Get
                Return m_DifferenceChangeInFullTermPremium
            End Get
        End Property

        Public ReadOnly Property DifferenceChangeInWrittenPremium As Decimal
            Get
                Return m_DifferenceChangeInWrittenPremium
            End Get
        End Property

        ''' <summary>
        ''' The row and live-image premium sets are kept apart. Worked example: for a row whose
        ''' premium_fullterm is 1250.00, FullTermPremium returns 0 and PremiumFullterm returns
        ''' 1250.0. For a live image it is the other way round, with the figure in FullTermPremium
        ''' and 0 in PremiumFullterm.
        ''' </summary>
        Public ReadOnly Property FullTermPremium As Decimal
            Get
                Return m_FullTermPremium
            End Get
        End Property

        Public ReadOnly Property GuaranteedRatePeriodPremium As Decimal
            Get
                Return m_GuaranteedRatePeriodPremium
            End Get
        End Property

        Public ReadOnly Property PreviousChangeInFullTermPremium As Decimal
            Get
                Return m_PreviousChangeInFullTermPremium
            End Get
        End Property

        Public ReadOnly Property PreviousChangeInWrittenPremium As Decimal
            Get
                Return m_PreviousChangeInWrittenPremium
            End Get
        End Property

        Public ReadOnly Property PreviousWrittenPremium As Decimal
            Get
                Return m_PreviousWrittenPremium
            End Get
        End Property

        Public ReadOnly Property WrittenPremium As Decimal
            Get
                Return m_WrittenPremium
            End Get
        End Property

        Public ReadOnly Property PreviousAuditWrittenPremium As Decimal
            Get
                Return m_PreviousAuditWrittenPremium
            End Get
        End Property

        Public ReadOnly Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
        End Property

        Public ReadOnly Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
        End Property

        Public ReadOnly Property AddedDate As Date
            Get
                Return m_AddedDate
            End Get
        End Property

        ''' <summary>
        ''' This can return Nothing for a live image, for a row whose avs_client_code was DBNull,
        ''' and for a deserialized copy of either. Test it with String.IsNullOrEmpty rather than
        ''' comparing it with String.Empty.
        ''' </summary>
        Public ReadOnly Property AvsClientCode As String
            Get
                Return m_AvsClientCode
            End Get
        End Property

        Public ReadOnly Property DelayPrint As Boolean
            Get
                Return m_DelayPrint
            End Get
        End Property

        Public ReadOnly Property DemoteDate As Date
            Get
                Return m_DemoteDate
            End Get
        End Property

        Public ReadOnly Property EffectiveTime As TimeSpan
            Get
                Return m_EffectiveTime
            End Get
        End Property

        Public ReadOnly Property ExternalPolicyUrl As String
            Get
                Return m_ExternalPolicyUrl
            End Get
        End Property

        Public ReadOnly Property PremiumAnnual As Double
            Get
                Return m_PremiumAnnual
            End Get
        End Property

        Public ReadOnly Property PremiumAnnualFee As Double
            Get
                Return m_PremiumAnnualFee
            End Get
        End Property

        Public ReadOnly Property PremiumChgAnnual As Double
            Get
                Return m_PremiumChgAnnual
            End Get
        End Property

        Public ReadOnly Property PremiumChgFullterm As Double
            Get
                Return m_PremiumChgFullterm
            End Get
        End Property

        Public ReadOnly Property PremiumChgWritten As Double
            Get
                Return m_PremiumChgWritten
            End Get
        End Property

        Public ReadOnly Property PremiumChgWrittenFee As Double
            Get
                Return m_PremiumChgWrittenFee
            End Get
        End Property

        Public ReadOnly Property PremiumDiffChgAnnual As Double
            Get
                Return m_PremiumDiffChgAnnual
            End Get
        End Property

        Public ReadOnly Property PremiumDiffChgFullterm As Double
            Get
                Return m_PremiumDiffChgFullterm
            End Get
        End Property

        Public ReadOnly Property PremiumDiffChgWritten As Double
            Get
                Return m_PremiumDiffChgWritten
            End Get
        End Property

        Public ReadOnly Property PremiumDiffChgWrittenFee As Double
            Get
                Return m_PremiumDiffChgWrittenFee
            End Get
        End Property

        Public ReadOnly Property PremiumFullterm As Double
            Get
                Return m_PremiumFullterm
            End Get
        End Property

        Public ReadOnly Property PremiumFulltermFee As Double
            Get
                Return m_PremiumFulltermFee
            End Get
        End Property

        Public ReadOnly Property PremiumGuaranteedRatePeriod As Double
            Get
                Return m_PremiumGuaranteedRatePeriod
            End Get
        End Property

        Public ReadOnly Property PremiumPrevChgAnnual As Double
            Get
                Return m_PremiumPrevChgAnnual
            End Get
        End Property

        Public ReadOnly Property PremiumPrevChgFullterm As Double
            Get
                Return m_PremiumPrevChgFullterm
            End Get
        End Property

        Public ReadOnly Property PremiumPrevChgWritten As Double
            Get
                Return m_PremiumPrevChgWritten
            End Get
        End Property

        Public ReadOnly Property PremiumPrevChgWrittenFee As Double
            Get
                Return m_PremiumPrevChgWrittenFee
            End Get
        End Property

        Public ReadOnly Property PremiumPrevauditWritten As Double
            Get
                Return m_PremiumPrevauditWritten
            End Get
        End Property

        Public ReadOnly Property PremiumPrevauditWrittenFee As Double
            Get
                Return m_PremiumPrevauditWrittenFee
            End Get
        End Property

        Public ReadOnly Property PremiumPreviousWritten As Double
            Get
                Return m_PremiumPreviousWritten
            End Get
        End Property

        Public ReadOnly Property PremiumPreviousWrittenShortrate As Double
            Get
                Return m_PremiumPreviousWrittenShortrate
            End Get
        End Property

        Public ReadOnly Property PremiumWritten As Double
            Get
                Return m_PremiumWritten
            End Get
        End Property

        Public ReadOnly Property PremiumWrittenFee As Double
            Get
                Return m_PremiumWrittenFee
            End Get
        End Property

        Public ReadOnly Property FtpOffsetForPrevImage As Double
            Get
                Return m_FtpOffsetForPrevImage
            End Get
        End Property

        Public ReadOnly Property FtpOffsetForReapplied As Double
            Get
                Return m_FtpOffsetForReapplied
            End Get
        End Property

        Public ReadOnly Property FtpOnsetForCurrent As Double
            Get
                Return m_FtpOnsetForCurrent
            End Get
        End Property

        Public ReadOnly Property FtpOnsetForReapplied As Double
            Get
                Return m_FtpOnsetForReapplied
            End Get
        End Property

        Public ReadOnly Property GuaranteedRatePeriodEffDate As Date
            Get
                Return m_GuaranteedRatePeriodEffDate
            End Get
        End Property

        Public ReadOnly Property GuaranteedRatePeriodExpDate As Date
            Get
                Return m_GuaranteedRatePeriodExpDate
            End Get
        End Property

        Public ReadOnly Property LastModifiedDate As Date
            Get
                Return m_LastModifiedDate
            End Get
        End Property

        Public ReadOnly Property OffsetForPrevImage As Double
            Get
                Return m_OffsetForPrevImage
            End Get
        End Property

        Public ReadOnly Property OffsetForReapplied As Double
            Get
                Return m_OffsetForReapplied
            End Get
        End Property

        Public ReadOnly Property OnsetForCurrent As Double
            Get
                Return m_OnsetForCurrent
            End Get
        End Property

        Public ReadOnly Property OnsetForReapplied As Double
            Get
                Return m_OnsetForReapplied
            End Get
        End Property

        ''' <summary>
        ''' The property is spelled PCAddedDate, while the field and the wire name are PcaddedDate.
        ''' Only the DataMember name matters to the message, so renaming this property does not
        ''' affect serialization.
        ''' </summary>
        Public ReadOnly Property PCAddedDate As Date
            Get
                Return m_PcaddedDate
            End Get
        End Property

        Public ReadOnly Property PriorTermAnnualPremium As Double
            Get
                Return m_PriorTermAnnualPremium
            End Get
        End Property

        Public ReadOnly Property PromoteDate As Date
            Get
                Return m_PromoteDate
            End Get
        End Property

        ''' <summary>
        ''' A live image and a row from another renewal version both report False. False alone
        ''' therefore does not show that the image belongs to a different term.
        ''' </summary>
        Public ReadOnly Property IsCurrentTerm As Boolean
            Get
                Return m_IsCurrentTerm
            End Get
        End Property

        Public ReadOnly Property FinancialAgencyId As Integer
            Get
                Return m_FinancialAgencyId
            End Get
        End Property

        Public ReadOnly Property FinancialAgencyProducerId As Integer
            Get
                Return m_FinancialAgencyProducerId
            End Get
        End Property

        Public ReadOnly Property AffidavitNumber As String
            Get
                Return m_AffidavitNumber
            End Get
        End Property

        Public ReadOnly Property UnderwriterUsersId As Integer
            Get
                Return m_UnderwriterUsersId
            End Get
        End Property

        ''' <summary>
        ''' For an image built from a row this is Nothing, so any member access through Policy
        ''' throws a NullReferenceException there. Test Policy for Nothing first, or use PolicyId,
        ''' which both constructors fill.
        ''' </summary>
        Public ReadOnly Property Policy As ReadOnlyPolicy
            Get
                Return m_Policy
            End Get
        End Property

        ''' <summary>
        ''' ReadOnly only stops the property from being reassigned. It returns the collection held
        ''' by this object, not a copy, and for a snapshot built from a row or a part-less image its
        ''' field was never assigned by the constructor.
        ''' </summary>
        Public ReadOnly Property PackageParts As InsCollection(Of ReadOnlyPackagePart)
            Get
                Return m_PackageParts
            End Get
        End Property

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Runs just before writing. Every member uses EmitDefaultValue False, which leaves out
        ''' only values equal to the type default. String.Empty is not the default for a String, so
        ''' a blank string would still be written without this step. Setting it to Nothing keeps it
        ''' off the wire, and the hooks below restore String.Empty on both sides.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace also matches text made only of spaces. A value such as "   " is
            ' therefore sent as absent and ends up as String.Empty on both the sending and the
            ' receiving object.
            If String.IsNullOrWhiteSpace(m_PrevQuoteNum) Then m_PrevQuoteNum = Nothing
            ' On a row image, TransactionRemark can reach this point as Nothing from a DBNull
            ' column. IsNullOrWhiteSpace accepts Nothing, so the value stays Nothing and is left
            ' out, and the after-write hook then sets String.Empty.
            If String.IsNullOrWhiteSpace(m_TransactionRemark) Then m_TransactionRemark = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Quote) Then m_Quote = Nothing
            If String.IsNullOrWhiteSpace(m_AgencyVendorSystemClientCode) Then m_AgencyVendorSystemClientCode = Nothing
            If String.IsNullOrWhiteSpace(m_AdditionalTransactionInformation) Then m_AdditionalTransactionInformation = Nothing
            If String.IsNullOrWhiteSpace(m_ExtendedPropertiesXml) Then m_ExtendedPropertiesXml = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalRateVersion) Then m_ExternalRateVersion = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionReference) Then m_TransactionReference = Nothing
            ' The InsDateTime members get the same treatment as the strings. An empty date is put
            ' into its nothing state for writing, and the two hooks below return it to empty.
            ' Plain Date members such as AddedDate are not part of this and are written unless
            ' they hold the Date default.
            If m_TransactionExpirationDate.IsEmpty Then m_TransactionExpirationDate.SetToNothing()
            If m_ReceivedDate.IsEmpty Then m_ReceivedDate.SetToNothing()
            If m_GuaranteedRatePeriodExpirationDate.IsEmpty Then m_GuaranteedRatePeriodExpirationDate.SetToNothing()
            If m_ExpirationDate.IsEmpty Then m_ExpirationDate.SetToNothing()
            If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing()
            If m_AccountingDate.IsEmpty Then m_AccountingDate.SetToNothing()
            If m_TransactionEffectiveDate.IsEmpty Then m_TransactionEffectiveDate.SetToNothing()
            If m_TransactionEffectiveTime.IsEmpty Then m_TransactionEffectiveTime.SetToNothing()
            If m_GuaranteedRatePeriodEffectiveDate.IsEmpty Then m_GuaranteedRatePeriodEffectiveDate.SetToNothing()
            If m_TransactionDate.IsEmpty Then m_TransactionDate.SetToNothing()
            If m_ProratedGuaranteedRatePeriodEffectiveDate.IsEmpty Then m_ProratedGuaranteedRatePeriodEffectiveDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing and restores String.Empty in every string the writing hook cleared,
        ''' so the sending object keeps its non-null strings once the call returns. Whitespace-only
        ''' text is not brought back; it stays String.Empty.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This also replaces strings that were already Nothing before writing started, such as
            ' PrevQuoteNum on a row image. Serializing the object therefore changes what such a
            ' getter returns, from Nothing to String.Empty.
            If m_PrevQuoteNum Is Nothing Then m_PrevQuoteNum = String.Empty
            If m_TransactionRemark Is Nothing Then m_TransactionRemark = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_Quote Is Nothing Then m_Quote = String.Empty
            If m_AgencyVendorSystemClientCode Is Nothing Then m_AgencyVendorSystemClientCode = String.Empty
            If m_AdditionalTransactionInformation Is Nothing Then m_AdditionalTransactionInformation = String.Empty
            If m_ExtendedPropertiesXml Is Nothing Then m_ExtendedPropertiesXml = String.Empty
            If m_ExternalRateVersion Is Nothing Then m_ExternalRateVersion = String.Empty
            If m_TransactionReference Is Nothing Then m_TransactionReference = String.Empty
            ' Each string or InsDateTime member handled in the writing hook has a matching line
            ' here and in the deserialization hook. A member added to one hook and not the others
            ' stays Nothing, or in its nothing state, after a call.
            If m_TransactionExpirationDate.IsNothing Then m_TransactionExpirationDate.SetToEmpty()
            If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
            If m_GuaranteedRatePeriodExpirationDate.IsNothing Then m_GuaranteedRatePeriodExpirationDate.SetToEmpty()
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_AccountingDate.IsNothing Then m_AccountingDate.SetToEmpty()
            If m_TransactionEffectiveDate.IsNothing Then m_TransactionEffectiveDate.SetToEmpty()
            If m_TransactionEffectiveTime.IsNothing Then m_TransactionEffectiveTime.SetToEmpty()
            If m_GuaranteedRatePeriodEffectiveDate.IsNothing Then m_GuaranteedRatePeriodEffectiveDate.SetToEmpty()
            If m_TransactionDate.IsNothing Then m_TransactionDate.SetToEmpty()
            If m_ProratedGuaranteedRatePeriodEffectiveDate.IsNothing Then m_ProratedGuaranteedRatePeriodEffectiveDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' No hook runs before reading, so all repairs happen after every member has been read.
        ''' Numbers, Booleans and Decimals need no repair, because a value left out of the message
        ''' arrives as the same type default that caused it to be left out.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The data contract serializer builds the object without running constructors or field
            ' initializers, so a string left out of the message arrives as Nothing. This hook puts
            ' String.Empty back, so the receiver sees the same non-null strings as the sender
            ' after its own hooks ran. Strings outside this list, such as AvsClientCode,
            ' ExternalPolicyUrl and AffidavitNumber, are not touched and can still be Nothing.
            If m_PrevQuoteNum Is Nothing Then m_PrevQuoteNum = String.Empty
            If m_TransactionRemark Is Nothing Then m_TransactionRemark = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_Quote Is Nothing Then m_Quote = String.Empty
            If m_AgencyVendorSystemClientCode Is Nothing Then m_AgencyVendorSystemClientCode = String.Empty
            If m_AdditionalTransactionInformation Is Nothing Then m_AdditionalTransactionInformation = String.Empty
            If m_ExtendedPropertiesXml Is Nothing Then m_ExtendedPropertiesXml = String.Empty
            If m_ExternalRateVersion Is Nothing Then m_ExternalRateVersion = String.Empty
            If m_TransactionReference Is Nothing Then m_TransactionReference = String.Empty
            If m_TransactionExpirationDate.IsNothing Then m_TransactionExpirationDate.SetToEmpty()
            If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
            If m_GuaranteedRatePeriodExpirationDate.IsNothing Then m_GuaranteedRatePeriodExpirationDate.SetToEmpty()
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_AccountingDate.IsNothing Then m_AccountingDate.SetToEmpty()
            If m_TransactionEffectiveDate.IsNothing Then m_TransactionEffectiveDate.SetToEmpty()
            If m_TransactionEffectiveTime.IsNothing Then m_TransactionEffectiveTime.SetToEmpty()
            If m_GuaranteedRatePeriodEffectiveDate.IsNothing Then m_GuaranteedRatePeriodEffectiveDate.SetToEmpty()
            If m_TransactionDate.IsNothing Then m_TransactionDate.SetToEmpty()
            If m_ProratedGuaranteedRatePeriodEffectiveDate.IsNothing Then m_ProratedGuaranteedRatePeriodEffectiveDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
