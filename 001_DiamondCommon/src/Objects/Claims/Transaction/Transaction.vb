Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Enums
Imports System.Runtime.Serialization

Namespace Objects.Claims.Transaction
    ''' <summary>
    ''' Other endpoints match on the contract name and namespace. Changing either of them, or any
    ''' DataMember Name below, breaks exchange with parties built against the current contract, even
    ''' though the VB code still compiles. Because every member sets EmitDefaultValue to False, 0,
    ''' False and Nothing are left out of the output. A receiver cannot tell a zero amount, a False
    ''' flag or an id of 0 from a member that was never sent.
    ''' </summary>
    <Serializable, DataContract(Name:="ClaimTransaction", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimTransaction", "", "claimcontrol_id", "claimant_num", "claimfeature_num", "claimtransaction_num")>
    <KnownType(GetType(Diamond.Common.Objects.Claims.Transaction.Transaction))>
    Public Class Transaction
        Inherits InsTableObject

        ''' <summary>
        ''' Another Transaction of the same type, written under "Original" only when it is not
        ''' Nothing. It has no DataField, so this class does not map it to a column of the table.
        ''' </summary>
        <DataMember(Name:="Original", EmitDefaultValue:=False)>
        Protected m_Original As Transaction

        ''' <summary>
        ''' This is the first of the key columns named in the DataTable attribute. Like every id
        ''' here, a value of 0 is not written when serialized.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' Second of the four key columns named in the DataTable attribute, after claimcontrol_id
        ''' and before claimfeature_num and claimtransaction_num. This class checks none of the four
        ''' for zero, sign or range. Like every field here it is Protected, so a derived class can
        ''' assign it directly and bypass the SetFieldValue call that the public setter makes.
        ''' </summary>
        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

        ''' <summary>
        ''' Third key column. Nothing here ties its value to ClaimantNum or ClaimControlId. Any
        ''' Integer, including 0 or a negative number, is stored as given, and only 0 is left out
        ''' when serialized.
        ''' </summary>
        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer

        ''' <summary>
        ''' Fourth and last key column in the DataTable attribute. ClaimTransactionSplitNum,
        ''' RelatedClaimTransactionNum and OriginatingClaimTransactionNum are separate columns and
        ''' are not in that key list.
        ''' </summary>
        <DataField("claimtransaction_num")>
        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionNum As Integer

        ''' <summary>
        ''' An ordinary column outside the key list. A receiver that reads 0 cannot tell whether the
        ''' sender had no cycle or never set the member, because 0 is never written.
        ''' </summary>
        <DataField("claimscheduledpaymentcycle_id")>
        <DataMember(Name:="ClaimScheduledPaymentCycleId", EmitDefaultValue:=False)>
        Protected m_ClaimScheduledPaymentCycleId As Integer

        ''' <summary>
        ''' A related or originating transaction number of 0 is omitted on the wire, so receivers
        ''' see 0 both for "none" and for "not sent".
        ''' </summary>
        <DataField("related_claimtransaction_num")>
        <DataMember(Name:="RelatedClaimTransactionNum", EmitDefaultValue:=False)>
        Protected m_RelatedClaimTransactionNum As Integer

        ''' <summary>
        ''' Held apart from RelatedClaimTransactionNum. Setting either property leaves the other
        ''' unchanged, and neither is compared with ClaimTransactionNum by this class.
        ''' </summary>
        <DataField("originating_claimtransaction_num")>
        <DataMember(Name:="OriginatingClaimTransactionNum", EmitDefaultValue:=False)>
        Protected m_OriginatingClaimTransactionNum As Integer

        ''' <summary>
        ''' Starts at -1 on a constructed object, unlike every other amount here. Zero is the
        ''' Decimal default, so with EmitDefaultValue False a 0 is never written, while -1 is. A
        ''' received object whose sender omitted the member reads 0, not -1, because field
        ''' initializers do not run on deserialization. A test for -1 will therefore not match such
        ''' an object.
        ''' </summary>
        <DataField("issuance_reserve")>
        <DataMember(Name:="IssuanceReserve", EmitDefaultValue:=False)>
        Protected m_IssuanceReserve As Decimal = Decimal.MinusOne

        ''' <summary>
        ''' The category and type ids are plain Integers. The class does no lookup against any list
        ''' of codes, so an unknown id is kept and sent exactly as given.
        ''' </summary>
        <DataField("claimtransactioncategory_id")>
        <DataMember(Name:="ClaimTransactionCategoryId", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionCategoryId As Integer

        ''' <summary>
        ''' Stored independently of ClaimTransactionCategoryId. Nothing here checks that a type
        ''' belongs to the category held beside it.
        ''' </summary>
        <DataField("claimtransactiontype_id")>
        <DataMember(Name:="ClaimTransactionTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionTypeId As Integer

        ''' <summary>
        ''' False is the Boolean default and is left out when written. On the wire, only True
        ''' appears for this member and for each other Boolean member here.
        ''' </summary>
        <DataField("manual_check")>
        <DataMember(Name:="ManualCheck", EmitDefaultValue:=False)>
        Protected m_ManualCheck As Boolean

        ''' <summary>
        ''' One of the eight dates handled by the serialization callbacks. An empty CheckDate is put
        ''' in the Nothing state before a write and omitted. It is returned to the empty state after
        ''' the write and on receipt.
        ''' </summary>
        <DataField("check_date")>
        <DataMember(Name:="CheckDate", EmitDefaultValue:=False)>
        Protected m_CheckDate As InsDateTime

        ''' <summary>
        ''' First of the six strings handled by the callbacks. The initializer gives a new object
        ''' String.Empty, and OnDeserializedMethod gives the same value to a received object that
        ''' lacked the member.
        ''' </summary>
        <DataField("check_number")>
        <DataMember(Name:="CheckNumber", EmitDefaultValue:=False)>
        Protected m_CheckNumber As String = String.Empty

        ''' <summary>
        ''' Starts as String.Empty but is not in the callback lists. An empty check author is
        ''' written as an empty element rather than left out, and a received object that lacks it
        ''' holds Nothing.
        ''' </summary>
        <DataField("check_author")>
        <DataMember(Name:="CheckAuthor", EmitDefaultValue:=False)>
        Protected m_CheckAuthor As String = String.Empty

        ''' <summary>
        ''' Column claimchecktype_id, sent as ClaimCheckTypeId. An id of 0 is omitted, so it reads
        ''' back as 0 whether it was set to 0 or never sent.
        ''' </summary>
        <DataField("claimchecktype_id")>
        <DataMember(Name:="ClaimCheckTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimCheckTypeId As Integer

        ''' <summary>
        ''' This class does not derive Amount, TotalAmount, SetPaymentAmount or SetPaymentAmountTax
        ''' from one another; each is stored as set.
        ''' </summary>
        <DataField("amount")>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal

        ''' <summary>
        ''' Stored separately from Amount and SetPaymentAmountTax. A Decimal of 0 is omitted, while
        ''' any non-zero value, including a negative one, is written as held.
        ''' </summary>
        <DataField("set_payment_amount")>
        <DataMember(Name:="SetPaymentAmount", EmitDefaultValue:=False)>
        Protected m_SetPaymentAmount As Decimal

        ''' <summary>
        ''' Kept beside SetPaymentAmount, but this class never adds the two together or copies their
        ''' sum into Amount or TotalAmount.
        ''' </summary>
        <DataField("set_payment_amount_tax")>
        <DataMember(Name:="SetPaymentAmountTax", EmitDefaultValue:=False)>
        Protected m_SetPaymentAmountTax As Decimal

        ''' <summary>
        ''' One of three user-id columns, together with approvedby_users_id and rejectedby_users_id.
        ''' Each is set on its own, and UsersId is never copied into the other two.
        ''' </summary>
        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Integer

        ''' <summary>
        ''' Column eff_date travels under the wire name EffectiveDate. It is among the eight dates
        ''' that the callbacks switch between the empty and Nothing states.
        ''' </summary>
        <DataField("eff_date")>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime

        ''' <summary>
        ''' Approved, ApprovedBy and ApprovedDate are set independently. This class does not keep
        ''' them consistent with one another.
        ''' </summary>
        <DataField("approved")>
        <DataMember(Name:="Approved", EmitDefaultValue:=False)>
        Protected m_Approved As Boolean

        ''' <summary>
        ''' The wire name ApprovedBy drops the _users_id suffix of its column, approvedby_users_id.
        ''' A user id of 0 is omitted when written.
        ''' </summary>
        <DataField("approvedby_users_id")>
        <DataMember(Name:="ApprovedBy", EmitDefaultValue:=False)>
        Protected m_ApprovedBy As Integer

        ''' <summary>
        ''' One of the eight callback dates. Setting Approved to True does not fill this date; it
        ''' keeps whatever was last set through its own property.
        ''' </summary>
        <DataField("approved_date")>
        <DataMember(Name:="ApprovedDate", EmitDefaultValue:=False)>
        Protected m_ApprovedDate As InsDateTime

        ''' <summary>
        ''' The pay type and recovery type ids are separate columns. The class does not require
        ''' either one to be 0 when the other is set.
        ''' </summary>
        <DataField("claimpaytype_id")>
        <DataMember(Name:="ClaimPayTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayTypeId As Integer

        ''' <summary>
        ''' Column claimrecoverytype_id. Zero is omitted on the wire, as for every Integer member.
        ''' </summary>
        <DataField("claimrecoverytype_id")>
        <DataMember(Name:="ClaimRecoveryTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimRecoveryTypeId As Integer

        ''' <summary>
        ''' Remark is one of the six strings blanked to Nothing before a write and restored to
        ''' String.Empty afterwards and on receipt.
        ''' </summary>
        <DataField("remark")>
        <DataMember(Name:="Remark", EmitDefaultValue:=False)>
        Protected m_Remark As String = ""

        ''' <summary>
        ''' OldReserve and NewReserve are stored as given. Nothing here computes either one from the
        ''' other or from Amount.
        ''' </summary>
        <DataField("old_reserve")>
        <DataMember(Name:="OldReserve", EmitDefaultValue:=False)>
        Protected m_OldReserve As Decimal

        ''' <summary>
        ''' Column new_reserve. For example, with OldReserve 1000 and NewReserve 750, both values
        ''' are stored and written as given. Nothing here records the difference of -250 or checks
        ''' it against Amount.
        ''' </summary>
        <DataField("new_reserve")>
        <DataMember(Name:="NewReserve", EmitDefaultValue:=False)>
        Protected m_NewReserve As Decimal

        ''' <summary>
        ''' Initialized to "". The callbacks treat that the same as String.Empty: they blank it
        ''' before a write, so it is omitted, and restore String.Empty after the write and on
        ''' receipt.
        ''' </summary>
        <DataField("pay_to_the_order_of")>
        <DataMember(Name:="PayToTheOrderOf", EmitDefaultValue:=False)>
        Protected m_PayToTheOrderOf As String = ""

        ''' <summary>
        ''' Flag column system_generated. A False value is never written, so a receiver reads False
        ''' both for "not system generated" and for "not sent".
        ''' </summary>
        <DataField("system_generated")>
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Protected m_SystemGenerated As Boolean

        ''' <summary>
        ''' Benefit and the benefit fields after it are set independently. Turning Benefit off does
        ''' not clear BenefitStart, BenefitEnd, the benefit codes or BenefitOffsetAmount.
        ''' </summary>
        <DataField("benefit")>
        <DataMember(Name:="Benefit", EmitDefaultValue:=False)>
        Protected m_Benefit As Boolean

        ''' <summary>
        ''' One of the eight callback dates. The class does not check that BenefitStart falls on or
        ''' before BenefitEnd; any pair is stored and sent.
        ''' </summary>
        <DataField("benefit_start")>
        <DataMember(Name:="BenefitStart", EmitDefaultValue:=False)>
        Protected m_BenefitStart As InsDateTime

        ''' <summary>
        ''' Also among the eight callback dates, and handled line for line the same way as
        ''' BenefitStart in all three callbacks.
        ''' </summary>
        <DataField("benefit_end")>
        <DataMember(Name:="BenefitEnd", EmitDefaultValue:=False)>
        Protected m_BenefitEnd As InsDateTime

        ''' <summary>
        ''' Column lump_sum_indicator is sent under the shorter wire name LumpSum. Only True is
        ''' written.
        ''' </summary>
        <DataField("lump_sum_indicator")>
        <DataMember(Name:="LumpSum", EmitDefaultValue:=False)>
        Protected m_LumpSum As Boolean

        ''' <summary>
        ''' Column claimtransactionbenefittypecode_id. As with the other code ids, 0 is omitted and
        ''' reads back as 0 on receipt.
        ''' </summary>
        <DataField("claimtransactionbenefittypecode_id")>
        <DataMember(Name:="ClaimTransactionBenefitTypeCodeId", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionBenefitTypeCodeId As Integer

        ''' <summary>
        ''' Column benefitoffsetcode_id. It is stored separately from BenefitOffsetAmount, and one
        ''' can be set without the other.
        ''' </summary>
        <DataField("benefitoffsetcode_id")>
        <DataMember(Name:="BenefitOffsetCodeId", EmitDefaultValue:=False)>
        Protected m_BenefitOffsetCodeId As Integer

        ''' <summary>
        ''' Column benefit_offset_amount. The class does not subtract it from Amount or from any
        ''' other figure it holds.
        ''' </summary>
        <DataField("benefit_offset_amount")>
        <DataMember(Name:="BenefitOffsetAmount", EmitDefaultValue:=False)>
        Protected m_BenefitOffsetAmount As Decimal

        ''' <summary>
        ''' Column jurisdiction_state_id, sent as JurisdictionStateId. Any Integer is accepted
        ''' without lookup.
        ''' </summary>
        <DataField("jurisdiction_state_id")>
        <DataMember(Name:="JurisdictionStateId", EmitDefaultValue:=False)>
        Protected m_JurisdictionStateId As Integer

        ''' <summary>
        ''' Unlike the deductible fields after it, this has no DataField, so it travels only in
        ''' serialized form.
        ''' </summary>
        <DataMember(Name:="ClaimDeductibleNum", EmitDefaultValue:=False)>
        Protected m_ClaimDeductibleNum As Integer

        ''' <summary>
        ''' DeductibleApplied, DeductibleAmount and ShouldReimburseDeductible are three separate
        ''' columns. None of them is derived from another in this class.
        ''' </summary>
        <DataField("deductible_applied")>
        <DataMember(Name:="DeductibleApplied", EmitDefaultValue:=False)>
        Protected m_DeductibleApplied As Boolean

        ''' <summary>
        ''' For example, DeductibleApplied False with DeductibleAmount 500 is kept and sent as is.
        ''' The class does not zero the amount when the flag is False, and does not subtract it from
        ''' Amount.
        ''' </summary>
        <DataField("deductible_amount")>
        <DataMember(Name:="DeductibleAmount", EmitDefaultValue:=False)>
        Protected m_DeductibleAmount As Decimal

        ''' <summary>
        ''' Flag column enclosures. Only a True value is written.
        ''' </summary>
        <DataField("enclosures")>
        <DataMember(Name:="Enclosures", EmitDefaultValue:=False)>
        Protected m_Enclosures As Boolean

        ''' <summary>
        ''' Status id column. It is not changed here when Approved, Rejected, Reissued or Voided
        ''' change; each of those is set through its own property.
        ''' </summary>
        <DataField("claimtransactionstatus_id")>
        <DataMember(Name:="ClaimTransactionStatusId", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionStatusId As Integer

        ''' <summary>
        ''' Column claimtransactiontrackingcode_id. Zero is omitted when written.
        ''' </summary>
        <DataField("claimtransactiontrackingcode_id")>
        <DataMember(Name:="ClaimTransactionTrackingCodeId", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionTrackingCodeId As Integer

        ''' <summary>
        ''' Column claimpaymentformtype_id. ShowExpensePaymentFormType, declared further down, is a
        ''' separate Boolean and does not change this id.
        ''' </summary>
        <DataField("claimpaymentformtype_id")>
        <DataMember(Name:="ClaimPaymentFormTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPaymentFormTypeId As Integer

        ''' <summary>
        ''' Column checkitem_id. An id of 0 is omitted on the wire.
        ''' </summary>
        <DataField("checkitem_id")>
        <DataMember(Name:="CheckItemId", EmitDefaultValue:=False)>
        Protected m_CheckItemId As Integer

        ''' <summary>
        ''' Flag column processed_by_eod, sent as ProcessedByEOD. The class never sets it itself.
        ''' </summary>
        <DataField("processed_by_eod")>
        <DataMember(Name:="ProcessedByEOD", EmitDefaultValue:=False)>
        Protected m_ProcessedByEOD As Boolean

        ''' <summary>
        ''' A Decimal column named target. Zero is omitted, so 0 and "not sent" read the same on
        ''' receipt.
        ''' </summary>
        <DataField("target")>
        <DataMember(Name:="Target", EmitDefaultValue:=False)>
        Protected m_Target As Decimal

        ''' <summary>
        ''' Column claimstoppmt_id travels under the longer wire name ClaimStopPaymentId.
        ''' </summary>
        <DataField("claimstoppmt_id")>
        <DataMember(Name:="ClaimStopPaymentId", EmitDefaultValue:=False)>
        Protected m_ClaimStopPaymentId As Integer

        ''' <summary>
        ''' Despite the wire name Voided, this holds the voided_date column, a date rather than a
        ''' flag. It is one of the eight dates emptied before and restored after serialization.
        ''' </summary>
        <DataField("voided_date")>
        <DataMember(Name:="Voided", EmitDefaultValue:=False)>
        Protected m_Voided As InsDateTime

        ''' <summary>
        ''' Stored as set, next to Amount. Setting Amount, the set payment amounts or the deductible
        ''' does not change it.
        ''' </summary>
        <DataField("total_amount")>
        <DataMember(Name:="TotalAmount", EmitDefaultValue:=False)>
        Protected m_TotalAmount As Decimal

        ''' <summary>
        ''' Column claimtransactionsplit_num. It is not one of the key columns listed in the
        ''' DataTable attribute.
        ''' </summary>
        <DataField("claimtransactionsplit_num")>
        <DataMember(Name:="ClaimTransactionSplitNum", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionSplitNum As Integer

        ''' <summary>
        ''' Rejected, RejectedDate and RejectedByUsersId are set independently. This class does not
        ''' tie them together.
        ''' </summary>
        <DataField("rejected")>
        <DataMember(Name:="Rejected", EmitDefaultValue:=False)>
        Protected m_Rejected As Boolean

        ''' <summary>
        ''' One of the eight callback dates. Setting Rejected does not fill it.
        ''' </summary>
        <DataField("rejected_date")>
        <DataMember(Name:="RejectedDate", EmitDefaultValue:=False)>
        Protected m_RejectedDate As InsDateTime

        ''' <summary>
        ''' Column rejectedby_users_id, sent as RejectedByUsersId. A user id of 0 is omitted.
        ''' </summary>
        <DataField("rejectedby_users_id")>
        <DataMember(Name:="RejectedByUsersId", EmitDefaultValue:=False)>
        Protected m_RejectedByUsersId As Integer

        ''' <summary>
        ''' Flag column is_converted, sent as IsConverted. Only True is written.
        ''' </summary>
        <DataField("is_converted")>
        <DataMember(Name:="IsConverted", EmitDefaultValue:=False)>
        Protected m_IsConverted As Boolean

        ''' <summary>
        ''' A reason id kept apart from the Voided date. Setting one does not set or clear the
        ''' other.
        ''' </summary>
        <DataField("claimtransactionvoidreason_id")>
        <DataMember(Name:="ClaimTransactionVoidReasonId", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionVoidReasonId As Integer

        ''' <summary>
        ''' Flag column check_possession. A False value is left out when written.
        ''' </summary>
        <DataField("check_possession")>
        <DataMember(Name:="CheckPossession", EmitDefaultValue:=False)>
        Protected m_CheckPossession As Boolean

        ''' <summary>
        ''' Initialized to "" and one of the six callback strings, so a blank memo is omitted on the
        ''' wire and comes back as String.Empty.
        ''' </summary>
        <DataField("memo")>
        <DataMember(Name:="Memo", EmitDefaultValue:=False)>
        Protected m_Memo As String = ""

        ''' <summary>
        ''' Reissued and ReissuedDate are separate fields. Setting one does not change the other.
        ''' </summary>
        <DataField("reissued")>
        <DataMember(Name:="Reissued", EmitDefaultValue:=False)>
        Protected m_Reissued As Boolean

        ''' <summary>
        ''' One of the eight callback dates. It is stored apart from Reissued.
        ''' </summary>
        <DataField("reissued_date")>
        <DataMember(Name:="ReissuedDate", EmitDefaultValue:=False)>
        Protected m_ReissuedDate As InsDateTime

        ''' <summary>
        ''' The second True argument also appears on FormsCount, ShowExpensePaymentFormType,
        ''' UserDisplayName, UserLoginName and CoinsuranceAmt. Its effect is decided by DataField.
        ''' </summary>
        <DataField("bulk_check", True)>
        <DataMember(Name:="BulkCheck", EmitDefaultValue:=False)>
        Protected m_BulkCheck As Boolean

        ''' <summary>
        ''' From here through ClaimReinsuranceLossRecovery, the feature-level and claim-level totals
        ''' have no DataField, so they are not columns of this table. Their setters still go through
        ''' SetFieldValue, unlike the transient region.
        ''' </summary>
        <DataMember(Name:="FeatureLossReserve", EmitDefaultValue:=False)>
        Protected m_FeatureLossReserve As Decimal

        ''' <summary>
        ''' Like FeatureLossReserve, this feature-level total has no column. Reserve and paid
        ''' figures are separate fields, and the class does not compute any remaining reserve from
        ''' them.
        ''' </summary>
        <DataMember(Name:="FeatureLossPaid", EmitDefaultValue:=False)>
        Protected m_FeatureLossPaid As Decimal

        ''' <summary>
        ''' The DCC expense totals follow the same reserve-and-paid pairing as the loss totals. Each
        ''' is a separate Decimal, stored as set.
        ''' </summary>
        <DataMember(Name:="FeatureDCCExpenseReserve", EmitDefaultValue:=False)>
        Protected m_FeatureDCCExpenseReserve As Decimal

        <DataMember(Name:="FeatureDCCExpensePaid", EmitDefaultValue:=False)>
        Protected m_FeatureDCCExpensePaid As Decimal

        ''' <summary>
        ''' The AO expense reserve and paid totals at feature level are stored as set, with no link
        ''' to the DCC or loss totals.
        ''' </summary>
        <DataMember(Name:="FeatureAOExpenseReserve", EmitDefaultValue:=False)>
        Protected m_FeatureAOExpenseReserve As Decimal

        <DataMember(Name:="FeatureAOExpensePaid", EmitDefaultValue:=False)>
        Protected m_FeatureAOExpensePaid As Decimal

        ''' <summary>
        ''' Anticipated and actual salvage are two fields. The class never moves an amount from the
        ''' anticipated figure to the actual one.
        ''' </summary>
        <DataMember(Name:="FeatureAnticipatedSalvage", EmitDefaultValue:=False)>
        Protected m_FeatureAnticipatedSalvage As Decimal

        <DataMember(Name:="FeatureSalvage", EmitDefaultValue:=False)>
        Protected m_FeatureSalvage As Decimal

        ''' <summary>
        ''' Subrogation follows the same split as salvage: the anticipated and actual totals are
        ''' independent.
        ''' </summary>
        <DataMember(Name:="FeatureAnticipatedSubro", EmitDefaultValue:=False)>
        Protected m_FeatureAnticipatedSubro As Decimal

        <DataMember(Name:="FeatureSubro", EmitDefaultValue:=False)>
        Protected m_FeatureSubro As Decimal

        ''' <summary>
        ''' The four feature-level reinsurance recovery totals, expense and loss, each anticipated
        ''' and actual, are separate members with no arithmetic between them.
        ''' </summary>
        <DataMember(Name:="FeatureAnticipatedReinsuranceExpenseRecovery", EmitDefaultValue:=False)>
        Protected m_FeatureAnticipatedReinsuranceExpenseRecovery As Decimal

        <DataMember(Name:="FeatureReinsuranceExpenseRecovery", EmitDefaultValue:=False)>
        Protected m_FeatureReinsuranceExpenseRecovery As Decimal

        <DataMember(Name:="FeatureAnticipatedReinsuranceLossRecovery", EmitDefaultValue:=False)>
        Protected m_FeatureAnticipatedReinsuranceLossRecovery As Decimal

        <DataMember(Name:="FeatureReinsuranceLossRecovery", EmitDefaultValue:=False)>
        Protected m_FeatureReinsuranceLossRecovery As Decimal

        ''' <summary>
        ''' First of the claim-level totals. Each one has a feature-level counterpart with the same
        ''' suffix, such as FeatureLossReserve. The two are separate fields, and neither is summed
        ''' from the other in this class.
        ''' </summary>
        <DataMember(Name:="ClaimLossReserve", EmitDefaultValue:=False)>
        Protected m_ClaimLossReserve As Decimal

        <DataMember(Name:="ClaimLossPaid", EmitDefaultValue:=False)>
        Protected m_ClaimLossPaid As Decimal

        <DataMember(Name:="ClaimDCCExpenseReserve", EmitDefaultValue:=False)>
        Protected m_ClaimDCCExpenseReserve As Decimal

        <DataMember(Name:="ClaimDCCExpensePaid", EmitDefaultValue:=False)>
        Protected m_ClaimDCCExpensePaid As Decimal

        <DataMember(Name:="ClaimAOExpenseReserve", EmitDefaultValue:=False)>
        Protected m_ClaimAOExpenseReserve As Decimal

        <DataMember(Name:="ClaimAOExpensePaid", EmitDefaultValue:=False)>
        Protected m_ClaimAOExpensePaid As Decimal

        ''' <summary>
        ''' Claim-level anticipated salvage. It is kept apart from FeatureAnticipatedSalvage and
        ''' from the transient AnticipatedSalvage, which makes three members with three wire names.
        ''' </summary>
        <DataMember(Name:="ClaimAnticipatedSalvage", EmitDefaultValue:=False)>
        Protected m_ClaimAnticipatedSalvage As Decimal

        <DataMember(Name:="ClaimSalvage", EmitDefaultValue:=False)>
        Protected m_ClaimSalvage As Decimal

        <DataMember(Name:="ClaimAnticipatedSubro", EmitDefaultValue:=False)>
        Protected m_ClaimAnticipatedSubro As Decimal

        <DataMember(Name:="ClaimSubro", EmitDefaultValue:=False)>
        Protected m_ClaimSubro As Decimal

        <DataMember(Name:="ClaimAnticipatedReinsuranceExpenseRecovery", EmitDefaultValue:=False)>
        Protected m_ClaimAnticipatedReinsuranceExpenseRecovery As Decimal

        <DataMember(Name:="ClaimReinsuranceExpenseRecovery", EmitDefaultValue:=False)>
        Protected m_ClaimReinsuranceExpenseRecovery As Decimal

        ''' <summary>
        ''' Claim-level anticipated reinsurance loss recovery. Its actual counterpart,
        ''' ClaimReinsuranceLossRecovery, is declared after the two depreciation columns.
        ''' </summary>
        <DataMember(Name:="ClaimAnticipatedReinsuranceLossRecovery", EmitDefaultValue:=False)>
        Protected m_ClaimAnticipatedReinsuranceLossRecovery As Decimal

        ''' <summary>
        ''' These two depreciation amounts sit among the claim totals but, unlike them, are columns.
        ''' </summary>
        <DataField("recoverable_depreciation_amount")>
        <DataMember(Name:="RecoverableDepreciationAmount", EmitDefaultValue:=False)>
        Protected m_RecoverableDepreciationAmount As Decimal

        ''' <summary>
        ''' The wire name capitalizes the R of Recoverable, while the column is
        ''' nonrecoverable_depreciation_amount. Neither depreciation amount is derived from the
        ''' other.
        ''' </summary>
        <DataField("nonrecoverable_depreciation_amount")>
        <DataMember(Name:="NonRecoverableDepreciationAmount", EmitDefaultValue:=False)>
        Protected m_NonRecoverableDepreciationAmount As Decimal

        ''' <summary>
        ''' Declaration position does not set wire order. With no Order on the DataMember
        ''' attributes, DataContractSerializer writes members alphabetically by Name, so moving a
        ''' declaration changes nothing on the wire.
        ''' </summary>
        <DataMember(Name:="ClaimReinsuranceLossRecovery", EmitDefaultValue:=False)>
        Protected m_ClaimReinsuranceLossRecovery As Decimal

        ''' <summary>
        ''' Column formscount carries the True flag on DataField, like the other members listed on
        ''' BulkCheck. A count of 0 is omitted.
        ''' </summary>
        <DataField("formscount", True)>
        <DataMember(Name:="FormsCount", EmitDefaultValue:=False)>
        Protected m_FormsCount As Integer

        ''' <summary>
        ''' The wire name carries a "Name" prefix that the field and property lack. Serialized data
        ''' uses NameShowExpensePaymentFormType.
        ''' </summary>
        <DataField("show_expense_paymentformtype", True)>
        <DataMember(Name:="NameShowExpensePaymentFormType", EmitDefaultValue:=False)>
        Protected m_ShowExpensePaymentFormType As Boolean

        ''' <summary>
        ''' This field has no initializer, and the same is true of UserLoginName, VendorClaimType
        ''' and InvoiceNumber. All four start as Nothing and are not normalized by the serialization
        ''' callbacks.
        ''' </summary>
        <DataField("users_display_name", True)>
        <DataMember(Name:="UserDisplayName", EmitDefaultValue:=False)>
        Protected m_UserDisplayName As String

        ''' <summary>
        ''' Column users_login_name, with the True flag. With no initializer, a new object holds
        ''' Nothing, so the member is left out of a write until it is set.
        ''' </summary>
        <DataField("users_login_name", True)>
        <DataMember(Name:="UserLoginName", EmitDefaultValue:=False)>
        Protected m_UserLoginName As String

        ''' <summary>
        ''' Column coinsurance_amount travels as CoinsuranceAmt, with the True flag on DataField.
        ''' Zero is omitted.
        ''' </summary>
        <DataField("coinsurance_amount", True)>
        <DataMember(Name:="CoinsuranceAmt", EmitDefaultValue:=False)>
        Protected m_CoinsuranceAmt As Decimal

        ''' <summary>
        ''' Unlike the members just above it, this DataField has no second True argument.
        ''' </summary>
        <DataField("should_reimburse_deductible")>
        <DataMember(Name:="ShouldReimburseDeductible", EmitDefaultValue:=False)>
        Protected m_ShouldReimburseDeductible As Boolean

        ''' <summary>
        ''' Not in the callback lists. For a String the default is Nothing, not "", so a value of ""
        ''' is written as an empty element while Nothing is omitted.
        ''' </summary>
        <DataField("vendor_claim_type")>
        <DataMember(Name:="VendorClaimType", EmitDefaultValue:=False)>
        Protected m_VendorClaimType As String

        ''' <summary>
        ''' Not part of the date normalization in the callbacks, so whatever state it holds is
        ''' written as is.
        ''' </summary>
        <DataField("invoice_date")>
        <DataMember(Name:="InvoiceDate", EmitDefaultValue:=False)>
        Protected m_InvoiceDate As InsDateTime

        ''' <summary>
        ''' Follows the same rule as VendorClaimType: "" is written, Nothing is omitted, and a
        ''' received object that lacks the member holds Nothing.
        ''' </summary>
        <DataField("invoice_number")>
        <DataMember(Name:="InvoiceNumber", EmitDefaultValue:=False)>
        Protected m_InvoiceNumber As String

        ''' <summary>
        ''' Despite the name ending in Type, this holds an Integer id from column
        ''' advancedpaymethodtype_id. An id of 0 is omitted.
        ''' </summary>
        <DataField("advancedpaymethodtype_id")>
        <DataMember(Name:="AdvancedPayMethodType", EmitDefaultValue:=False)>
        Protected m_AdvancedPayMethodType As Integer

        ''' <summary>
        ''' Column ach_indicator travels as IsACHPayment. Only True is written.
        ''' </summary>
        <DataField("ach_indicator")>
        <DataMember(Name:="IsACHPayment", EmitDefaultValue:=False)>
        Protected m_IsACHPayment As Boolean

        ''' <summary>
        ''' An Integer id from column mailinginstructiontype_id, sent as MailingInstructionType.
        ''' </summary>
        <DataField("mailinginstructiontype_id")>
        <DataMember(Name:="MailingInstructionType", EmitDefaultValue:=False)>
        Protected m_MailingInstructionType As Integer

        ''' <summary>
        ''' Estimate and mitigation amounts are separate columns. Neither is added into Amount or
        ''' TotalAmount here.
        ''' </summary>
        <DataField("estimate_amount")>
        <DataMember(Name:="EstimateAmount", EmitDefaultValue:=False)>
        Protected m_EstimateAmount As Decimal

        <DataField("mitigation_amount")>
        <DataMember(Name:="MitigationAmount", EmitDefaultValue:=False)>
        Protected m_MitigationAmount As Decimal

        ''' <summary>
        ''' Column is_calculated travels as Calculated. It is a stored flag, and nothing here sets
        ''' it when other amounts change.
        ''' </summary>
        <DataField("is_calculated")>
        <DataMember(Name:="Calculated", EmitDefaultValue:=False)>
        Protected m_Calculated As Boolean

        ''' <summary>
        ''' The wire name drops the word Correction that the column name
        ''' claimtransactionpaymentcorrectionreason_id carries.
        ''' </summary>
        <DataField("claimtransactionpaymentcorrectionreason_id")>
        <DataMember(Name:="ClaimTransactionPaymentReasonId", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionPaymentReasonId As Integer

        ''' <summary>
        ''' The column name also carries Correction, unlike the wire and property names. There is no
        ''' initializer, so a new object holds Nothing until its getter runs.
        ''' </summary>
        <DataField("claimtransactionpaymentcorrectionreason_remarks")>
        <DataMember(Name:="ClaimTransactionPaymentReasonRemarks", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionPaymentReasonRemarks As String

        ''' <summary>
        ''' Integer column settlement_number. A settlement number of 0 is omitted when serialized.
        ''' </summary>
        <DataField("settlement_number")>
        <DataMember(Name:="SettlementNumber", EmitDefaultValue:=False)>
        Protected m_SettlementNumber As Integer

        ''' <summary>
        ''' This field has no initializer. The getter and the serialization callbacks are what turn
        ''' Nothing into String.Empty.
        ''' </summary>
        <DataField("external_transaction_identifier")>
        <DataMember(Name:="ExternalTransactionIdentifier", EmitDefaultValue:=False)>
        Protected m_ExternalTransactionIdentifier As String

        ''' <summary>
        ''' Column claimdigitalpaymentstatus_id. Zero is omitted.
        ''' </summary>
        <DataField("claimdigitalpaymentstatus_id")>
        <DataMember(Name:="ClaimDigitalPaymentStatusId", EmitDefaultValue:=False)>
        Protected m_ClaimDigitalPaymentStatusId As Integer

        ''' <summary>
        ''' This field is in the callback lists, so a blank draft number is omitted when written and
        ''' comes back as String.Empty.
        ''' </summary>
        <DataField("digital_payment_draft_number")>
        <DataMember(Name:="DigitalPaymentDraftNumber", EmitDefaultValue:=False)>
        Protected m_DigitalPaymentDraftNumber As String = String.Empty

        ''' <summary>
        ''' Column is_ofac_match, sent as IsOFACMatch. Only True is written.
        ''' </summary>
        <DataField("is_ofac_match")>
        <DataMember(Name:="IsOFACMatch", EmitDefaultValue:=False)>
        Protected m_IsOFACMatch As Boolean

        ''' <summary>
        ''' Column other_amount. It is a different member from the transient OtherRecovery and
        ''' AnticipatedOtherRecovery.
        ''' </summary>
        <DataField("other_amount")>
        <DataMember(Name:="OtherAmount", EmitDefaultValue:=False)>
        Protected m_OtherAmount As Decimal

        ''' <summary>
        ''' Not among the eight callback dates. An empty value is not switched to Nothing before a
        ''' write, and a received object that lacked the member is not reset to the empty state.
        ''' </summary>
        <DataField("digital_payment_issued_date")>
        <DataMember(Name:="DigitalPaymentIssuedDate", EmitDefaultValue:=False)>
        Protected m_DigitalPaymentIssuedDate As InsDateTime

        ''' <summary>
        ''' The field name ends in "Methode", while the wire name and the property end in "Method".
        ''' The setter passes the field spelling to SetFieldValue through NameOf, so renaming the
        ''' field changes that string but not the wire name.
        ''' </summary>
        <DataField("digitalpayment_changepaymentmethod_indicator")>
        <DataMember(Name:="DigitalPaymentChangePaymentMethod", EmitDefaultValue:=False)>
        Protected m_DigitalPaymentChangePaymentMethode As Boolean

        ''' <summary>
        ''' The three check option columns are named is_check_..., while their wire names drop the
        ''' Is prefix.
        ''' </summary>
        <DataField("is_check_certified")>
        <DataMember(Name:="CheckCertified", EmitDefaultValue:=False)>
        Protected m_CheckCertified As Boolean

        ''' <summary>
        ''' Column is_check_expedite, sent as CheckExpedite.
        ''' </summary>
        <DataField("is_check_expedite")>
        <DataMember(Name:="CheckExpedite", EmitDefaultValue:=False)>
        Protected m_CheckExpedite As Boolean

        ''' <summary>
        ''' Column is_check_print_now, sent as CheckPrintNow.
        ''' </summary>
        <DataField("is_check_print_now")>
        <DataMember(Name:="CheckPrintNow", EmitDefaultValue:=False)>
        Protected m_CheckPrintNow As Boolean

        ''' <summary>
        ''' The fourteen amounts from here to OtherRecovery have no DataField. Their properties, in
        ''' the Transient region, assign the field directly.
        ''' </summary>
        <DataMember(Name:="IndemnityReserve", EmitDefaultValue:=False)>
        Protected m_IndemnityReserve As Decimal

        <DataMember(Name:="IndemnityPaid", EmitDefaultValue:=False)>
        Protected m_IndemnityPaid As Decimal

        <DataMember(Name:="ExpenseReserve", EmitDefaultValue:=False)>
        Protected m_ExpenseReserve As Decimal

        <DataMember(Name:="ExpensePaid", EmitDefaultValue:=False)>
        Protected m_ExpensePaid As Decimal

        <DataMember(Name:="ALAEReserve", EmitDefaultValue:=False)>
        Protected m_ALAEReserve As Decimal

        <DataMember(Name:="ALAEPaid", EmitDefaultValue:=False)>
        Protected m_ALAEPaid As Decimal

        ''' <summary>
        ''' Expense recovery, salvage, subro and other recovery each come as an anticipated field
        ''' and an actual field, stored independently.
        ''' </summary>
        <DataMember(Name:="AnticipatedExpenseRecovery", EmitDefaultValue:=False)>
        Protected m_AnticipatedExpenseRecovery As Decimal

        <DataMember(Name:="ExpenseRecovery", EmitDefaultValue:=False)>
        Protected m_ExpenseRecovery As Decimal

        ''' <summary>
        ''' Separate from FeatureAnticipatedSalvage and ClaimAnticipatedSalvage, and sent under its
        ''' own wire name, AnticipatedSalvage.
        ''' </summary>
        <DataMember(Name:="AnticipatedSalvage", EmitDefaultValue:=False)>
        Protected m_AnticipatedSalvage As Decimal

        <DataMember(Name:="Salvage", EmitDefaultValue:=False)>
        Protected m_Salvage As Decimal

        <DataMember(Name:="AnticipatedSubro", EmitDefaultValue:=False)>
        Protected m_AnticipatedSubro As Decimal

        <DataMember(Name:="Subro", EmitDefaultValue:=False)>
        Protected m_Subro As Decimal

        <DataMember(Name:="AnticipatedOtherRecovery", EmitDefaultValue:=False)>
        Protected m_AnticipatedOtherRecovery As Decimal

        ''' <summary>
        ''' Last of the transient amounts. Like the others, a value of 0 is omitted when written.
        ''' </summary>
        <DataMember(Name:="OtherRecovery", EmitDefaultValue:=False)>
        Protected m_OtherRecovery As Decimal

        ''' <summary>
        ''' A property with no access modifier is Public in VB, the same as the properties declared
        ''' Public explicitly.
        ''' </summary>
        Property Original As Transaction
            Get
                ' Returns the stored reference, not a copy. Changes made through the returned
                ' Transaction therefore change the one held here.
                Return m_Original
            End Get
            Set(value As Transaction)
                ' When set, the nested Transaction is serialized as part of this object, and its
                ' own callbacks run for it. Its blank strings and empty dates go through the same
                ' switch as this object's.
                SetFieldValue(m_Original, value, NameOf(m_Original), True)
            End Set
        End Property

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                ' Every persisted setter in this class passes four things to SetFieldValue: the
                ' field, the new value, the field name from NameOf, and True. SetFieldValue
                ' receives the field name, not the column or wire name.
                SetFieldValue(m_ClaimControlId, value, NameOf(m_ClaimControlId), True)
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                ' Same pattern as ClaimControlId, for the second key column.
                SetFieldValue(m_ClaimantNum, value, NameOf(m_ClaimantNum), True)
            End Set
        End Property

        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                ' Same pattern, for the third key column.
                SetFieldValue(m_ClaimFeatureNum, value, NameOf(m_ClaimFeatureNum), True)
            End Set
        End Property

        Public Property ClaimTransactionNum As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(value As Integer)
                ' Changing ClaimTransactionNum does not update RelatedClaimTransactionNum or
                ' OriginatingClaimTransactionNum.
                SetFieldValue(m_ClaimTransactionNum, value, NameOf(m_ClaimTransactionNum), True)
            End Set
        End Property

        Public Property ClaimScheduledPaymentCycleId As Integer
            Get
                Return m_ClaimScheduledPaymentCycleId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimScheduledPaymentCycleId, value, NameOf(m_ClaimScheduledPaymentCycleId), True)
            End Set
        End Property

        Public Property RelatedClaimTransactionNum As Integer
            Get
                Return m_RelatedClaimTransactionNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_RelatedClaimTransactionNum, value, NameOf(m_RelatedClaimTransactionNum), True)
            End Set
        End Property

        Public Property OriginatingClaimTransactionNum As Integer
            Get
                Return m_OriginatingClaimTransactionNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_OriginatingClaimTransactionNum, value, NameOf(m_OriginatingClaimTransactionNum), True)
            End Set
        End Property

        Public Property IssuanceReserve As Decimal
            Get
                ' For example, a new Transaction returns -1 here until set, and a write sends that
                ' -1. If the value is set to 0 first, the member is omitted and the receiver reads
                ' 0.
                Return m_IssuanceReserve
            End Get
            Set(value As Decimal)
                ' Setting -1 again restores the constructed value. Setting 0 makes the member drop
                ' out of the next write.
                SetFieldValue(m_IssuanceReserve, value, NameOf(m_IssuanceReserve), True)
            End Set
        End Property

        Public Property ClaimTransactionCategoryId As Integer
            Get
                Return m_ClaimTransactionCategoryId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionCategoryId, value, NameOf(m_ClaimTransactionCategoryId), True)
            End Set
        End Property

        Public Property ClaimTransactionTypeId As Integer
            Get
                Return m_ClaimTransactionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionTypeId, value, NameOf(m_ClaimTransactionTypeId), True)
            End Set
        End Property

        Public Property ManualCheck As Boolean
            Get
                Return m_ManualCheck
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ManualCheck, value, NameOf(m_ManualCheck), True)
            End Set
        End Property

        Public Property CheckDate As InsDateTime
            Get
                ' Returns the field as held. During a write it may be in the Nothing state set by
                ' OnSerializingMethod.
                Return m_CheckDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_CheckDate, value, NameOf(m_CheckDate), True)
            End Set
        End Property

        Public Property CheckNumber As String
            Get
                ' There is no Nothing guard here, unlike ExternalTransactionIdentifier. The
                ' initializer and the callbacks are what keep this String.Empty on new, sent and
                ' received objects.
                Return m_CheckNumber
            End Get
            Set(value As String)
                SetFieldValue(m_CheckNumber, value, NameOf(m_CheckNumber), True)
            End Set
        End Property

        Public Property CheckAuthor As String
            Get
                ' CheckAuthor has no Nothing guard and is not in the callback lists. A received
                ' object that lacked the member returns Nothing here.
                Return m_CheckAuthor
            End Get
            Set(value As String)
                SetFieldValue(m_CheckAuthor, value, NameOf(m_CheckAuthor), True)
            End Set
        End Property

        Public Property ClaimCheckTypeId As Integer
            Get
                Return m_ClaimCheckTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimCheckTypeId, value, NameOf(m_ClaimCheckTypeId), True)
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                ' Returns the stored amount. Nothing here recomputes it from SetPaymentAmount, the
                ' tax or the deductible.
                Return m_Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Amount, value, NameOf(m_Amount), True)
            End Set
        End Property

        Public Property SetPaymentAmount As Decimal
            Get
                Return m_SetPaymentAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_SetPaymentAmount, value, NameOf(m_SetPaymentAmount), True)
            End Set
        End Property

        Public Property SetPaymentAmountTax As Decimal
            Get
                Return m_SetPaymentAmountTax
            End Get
            Set(value As Decimal)
                SetFieldValue(m_SetPaymentAmountTax, value, NameOf(m_SetPaymentAmountTax), True)
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UsersId, value, NameOf(m_UsersId), True)
            End Set
        End Property

        Public Property EffectiveDate As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, NameOf(m_EffectiveDate), True)
            End Set
        End Property

        Public Property Approved As Boolean
            Get
                Return m_Approved
            End Get
            Set(value As Boolean)
                ' Setting Approved does not set ApprovedBy or ApprovedDate.
                SetFieldValue(m_Approved, value, NameOf(m_Approved), True)
            End Set
        End Property

        Public Property ApprovedBy As Integer
            Get
                Return m_ApprovedBy
            End Get
            Set(value As Integer)
                SetFieldValue(m_ApprovedBy, value, NameOf(m_ApprovedBy), True)
            End Set
        End Property

        Public Property ApprovedDate As InsDateTime
            Get
                Return m_ApprovedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ApprovedDate, value, NameOf(m_ApprovedDate), True)
            End Set
        End Property

        Public Property ClaimPayTypeId As Integer
            Get
                Return m_ClaimPayTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimPayTypeId, value, NameOf(m_ClaimPayTypeId), True)
            End Set
        End Property

        Public Property ClaimRecoveryTypeId As Integer
            Get
                Return m_ClaimRecoveryTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimRecoveryTypeId, value, NameOf(m_ClaimRecoveryTypeId), True)
            End Set
        End Property

        Public Property Remark As String
            Get
                ' After any write or receipt, the callbacks leave this field as String.Empty
                ' instead of Nothing, so this getter returns "" even if Nothing was set before.
                Return m_Remark
            End Get
            Set(value As String)
                SetFieldValue(m_Remark, value, NameOf(m_Remark), True)
            End Set
        End Property

        Public Property OldReserve As Decimal
            Get
                Return m_OldReserve
            End Get
            Set(value As Decimal)
                ' OldReserve and NewReserve are set through separate calls. Neither setter touches
                ' the other.
                SetFieldValue(m_OldReserve, value, NameOf(m_OldReserve), True)
            End Set
        End Property

        Public Property NewReserve As Decimal
            Get
                Return m_NewReserve
            End Get
            Set(value As Decimal)
                SetFieldValue(m_NewReserve, value, NameOf(m_NewReserve), True)
            End Set
        End Property

        Public Property PayToTheOrderOf As String
            Get
                Return m_PayToTheOrderOf
            End Get
            Set(value As String)
                SetFieldValue(m_PayToTheOrderOf, value, NameOf(m_PayToTheOrderOf), True)
            End Set
        End Property

        Public Property SystemGenerated As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SystemGenerated, value, NameOf(m_SystemGenerated), True)
            End Set
        End Property

        Public Property Benefit As Boolean
            Get
                Return m_Benefit
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Benefit, value, NameOf(m_Benefit), True)
            End Set
        End Property

        Public Property BenefitStart As InsDateTime
            Get
                Return m_BenefitStart
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_BenefitStart, value, NameOf(m_BenefitStart), True)
            End Set
        End Property

        Public Property BenefitEnd As InsDateTime
            Get
                Return m_BenefitEnd
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_BenefitEnd, value, NameOf(m_BenefitEnd), True)
            End Set
        End Property

        Public Property LumpSum As Boolean
            Get
                Return m_LumpSum
            End Get
            Set(value As Boolean)
                SetFieldValue(m_LumpSum, value, NameOf(m_LumpSum), True)
            End Set
        End Property

        Public Property ClaimTransactionBenefitTypeCodeId As Integer
            Get
                Return m_ClaimTransactionBenefitTypeCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionBenefitTypeCodeId, value, NameOf(m_ClaimTransactionBenefitTypeCodeId), True)
            End Set
        End Property

        Public Property BenefitOffsetCodeId As Integer
            Get
                Return m_BenefitOffsetCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BenefitOffsetCodeId, value, NameOf(m_BenefitOffsetCodeId), True)
            End Set
        End Property

        Public Property BenefitOffsetAmount As Decimal
            Get
                Return m_BenefitOffsetAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_BenefitOffsetAmount, value, NameOf(m_BenefitOffsetAmount), True)
            End Set
        End Property

        Public Property JurisdictionStateId As Integer
            Get
                Return m_JurisdictionStateId
            End Get
            Set(value As Integer)
                SetFieldValue(m_JurisdictionStateId, value, NameOf(m_JurisdictionStateId), True)
            End Set
        End Property

        Public Property ClaimDeductibleNum As Integer
            Get
                Return m_ClaimDeductibleNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimDeductibleNum, value, NameOf(m_ClaimDeductibleNum), True)
            End Set
        End Property

        Public Property DeductibleApplied As Boolean
            Get
                Return m_DeductibleApplied
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DeductibleApplied, value, NameOf(m_DeductibleApplied), True)
            End Set
        End Property

        Public Property DeductibleAmount As Decimal
            Get
                Return m_DeductibleAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_DeductibleAmount, value, NameOf(m_DeductibleAmount), True)
            End Set
        End Property

        Public Property Enclosures As Boolean
            Get
                Return m_Enclosures
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Enclosures, value, NameOf(m_Enclosures), True)
            End Set
        End Property

        Public Property ClaimTransactionStatusId As Integer
            Get
                Return m_ClaimTransactionStatusId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionStatusId, value, NameOf(m_ClaimTransactionStatusId), True)
            End Set
        End Property

        Public Property ClaimTransactionTrackingCodeId As Integer
            Get
                Return m_ClaimTransactionTrackingCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionTrackingCodeId, value, NameOf(m_ClaimTransactionTrackingCodeId), True)
            End Set
        End Property

        Public Property ClaimPaymentFormTypeId As Integer
            Get
                Return m_ClaimPaymentFormTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimPaymentFormTypeId, value, NameOf(m_ClaimPaymentFormTypeId), True)
            End Set
        End Property

        Public Property CheckItemId As Integer
            Get
                Return m_CheckItemId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CheckItemId, value, NameOf(m_CheckItemId), True)
            End Set
        End Property

        Public Property ProcessedByEOD As Boolean
            Get
                Return m_ProcessedByEOD
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ProcessedByEOD, value, NameOf(m_ProcessedByEOD), True)
            End Set
        End Property

        Public Property Target As Decimal
            Get
                Return m_Target
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Target, value, NameOf(m_Target), True)
            End Set
        End Property

        Public Property ClaimStopPaymentId As Integer
            Get
                Return m_ClaimStopPaymentId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimStopPaymentId, value, NameOf(m_ClaimStopPaymentId), True)
            End Set
        End Property

        Public Property Voided As InsDateTime
            Get
                ' Returns a date, although the name reads like a flag.
                Return m_Voided
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_Voided, value, NameOf(m_Voided), True)
            End Set
        End Property

        Public Property TotalAmount As Decimal
            Get
                Return m_TotalAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_TotalAmount, value, NameOf(m_TotalAmount), True)
            End Set
        End Property

        Public Property ClaimTransactionSplitNum As Integer
            Get
                Return m_ClaimTransactionSplitNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionSplitNum, value, NameOf(m_ClaimTransactionSplitNum), True)
            End Set
        End Property

        Public Property Rejected As Boolean
            Get
                Return m_Rejected
            End Get
            Set(value As Boolean)
                ' Setting Rejected does not set RejectedDate or RejectedByUsersId.
                SetFieldValue(m_Rejected, value, NameOf(m_Rejected), True)
            End Set
        End Property

        Public Property RejectedDate As InsDateTime
            Get
                Return m_RejectedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_RejectedDate, value, NameOf(m_RejectedDate), True)
            End Set
        End Property

        Public Property RejectedByUsersId As Integer
            Get
                Return m_RejectedByUsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_RejectedByUsersId, value, NameOf(m_RejectedByUsersId), True)
            End Set
        End Property

        Public Property IsConverted As Boolean
            Get
                Return m_IsConverted
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsConverted, value, NameOf(m_IsConverted), True)
            End Set
        End Property

        Public Property ClaimTransactionVoidReasonId As Integer
            Get
                Return m_ClaimTransactionVoidReasonId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionVoidReasonId, value, NameOf(m_ClaimTransactionVoidReasonId), True)
            End Set
        End Property

        ''' <summary>
        ''' Like Original, this property has no modifier and is therefore Public.
        ''' </summary>
        Property CheckPossession As Boolean
            Get
                Return m_CheckPossession
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CheckPossession, value, NameOf(m_CheckPossession), True)
            End Set
        End Property

        Public Property Memo As String
            Get
                Return m_Memo
            End Get
            Set(value As String)
                SetFieldValue(m_Memo, value, NameOf(m_Memo), True)
            End Set
        End Property

        Public Property Reissued As Boolean
            Get
                Return m_Reissued
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Reissued, value, NameOf(m_Reissued), True)
            End Set
        End Property

        Public Property ReissuedDate As InsDateTime
            Get
                Return m_ReissuedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ReissuedDate, value, NameOf(m_ReissuedDate), True)
            End Set
        End Property

        Public Property BulkCheck As Boolean
            Get
                Return m_BulkCheck
            End Get
            Set(value As Boolean)
                SetFieldValue(m_BulkCheck, value, NameOf(m_BulkCheck), True)
            End Set
        End Property

        Public Property FeatureLossReserve As Decimal
            Get
                Return m_FeatureLossReserve
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FeatureLossReserve, value, NameOf(m_FeatureLossReserve), True)
            End Set
        End Property

        Public Property FeatureLossPaid As Decimal
            Get
                Return m_FeatureLossPaid
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FeatureLossPaid, value, NameOf(m_FeatureLossPaid), True)
            End Set
        End Property

        Public Property FeatureDCCExpenseReserve As Decimal
            Get
                Return m_FeatureDCCExpenseReserve
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FeatureDCCExpenseReserve, value, NameOf(m_FeatureDCCExpenseReserve), True)
            End Set
        End Property

        Public Property FeatureDCCExpensePaid As Decimal
            Get
                Return m_FeatureDCCExpensePaid
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FeatureDCCExpensePaid, value, NameOf(m_FeatureDCCExpensePaid), True)
            End Set
        End Property

        Public Property FeatureAOExpenseReserve As Decimal
            Get
                Return m_FeatureAOExpenseReserve
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FeatureAOExpenseReserve, value, NameOf(m_FeatureAOExpenseReserve), True)
            End Set
        End Property

        Public Property FeatureAOExpensePaid As Decimal
            Get
                Return m_FeatureAOExpensePaid
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FeatureAOExpensePaid, value, NameOf(m_FeatureAOExpensePaid), True)
            End Set
        End Property

        Public Property FeatureAnticipatedSalvage As Decimal
            Get
                Return m_FeatureAnticipatedSalvage
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FeatureAnticipatedSalvage, value, NameOf(m_FeatureAnticipatedSalvage), True)
            End Set
        End Property

        Public Property FeatureSalvage As Decimal
            Get
                Return m_FeatureSalvage
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FeatureSalvage, value, NameOf(m_FeatureSalvage), True)
            End Set
        End Property

        Public Property FeatureAnticipatedSubro As Decimal
            Get
                Return m_FeatureAnticipatedSubro
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FeatureAnticipatedSubro, value, NameOf(m_FeatureAnticipatedSubro), True)
            End Set
        End Property

        Public Property FeatureSubro As Decimal
            Get
                Return m_FeatureSubro
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FeatureSubro, value, NameOf(m_FeatureSubro), True)
            End Set
        End Property

        Public Property FeatureAnticipatedReinsuranceExpenseRecovery As Decimal
            Get
                Return m_FeatureAnticipatedReinsuranceExpenseRecovery
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FeatureAnticipatedReinsuranceExpenseRecovery, value, NameOf(m_FeatureAnticipatedReinsuranceExpenseRecovery), True)
            End Set
        End Property

        Public Property FeatureReinsuranceExpenseRecovery As Decimal
            Get
                Return m_FeatureReinsuranceExpenseRecovery
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FeatureReinsuranceExpenseRecovery, value, NameOf(m_FeatureReinsuranceExpenseRecovery), True)
            End Set
        End Property

        Public Property FeatureAnticipatedReinsuranceLossRecovery As Decimal
            Get
                Return m_FeatureAnticipatedReinsuranceLossRecovery
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FeatureAnticipatedReinsuranceLossRecovery, value, NameOf(m_FeatureAnticipatedReinsuranceLossRecovery), True)
            End Set
        End Property

        Public Property FeatureReinsuranceLossRecovery As Decimal
            Get
                Return m_FeatureReinsuranceLossRecovery
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FeatureReinsuranceLossRecovery, value, NameOf(m_FeatureReinsuranceLossRecovery), True)
            End Set
        End Property

        Public Property ClaimLossReserve As Decimal
            Get
                Return m_ClaimLossReserve
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimLossReserve, value, NameOf(m_ClaimLossReserve), True)
            End Set
        End Property

        Public Property ClaimLossPaid As Decimal
            Get
                Return m_ClaimLossPaid
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimLossPaid, value, NameOf(m_ClaimLossPaid), True)
            End Set
        End Property

        Public Property ClaimDCCExpenseReserve As Decimal
            Get
                Return m_ClaimDCCExpenseReserve
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimDCCExpenseReserve, value, NameOf(m_ClaimDCCExpenseReserve), True)
            End Set
        End Property

        Public Property ClaimDCCExpensePaid As Decimal
            Get
                Return m_ClaimDCCExpensePaid
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimDCCExpensePaid, value, NameOf(m_ClaimDCCExpensePaid), True)
            End Set
        End Property

        Public Property ClaimAOExpenseReserve As Decimal
            Get
                Return m_ClaimAOExpenseReserve
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimAOExpenseReserve, value, NameOf(m_ClaimAOExpenseReserve), True)
            End Set
        End Property

        Public Property ClaimAOExpensePaid As Decimal
            Get
                Return m_ClaimAOExpensePaid
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimAOExpensePaid, value, NameOf(m_ClaimAOExpensePaid), True)
            End Set
        End Property

        Public Property ClaimAnticipatedSalvage As Decimal
            Get
                Return m_ClaimAnticipatedSalvage
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimAnticipatedSalvage, value, NameOf(m_ClaimAnticipatedSalvage), True)
            End Set
        End Property

        Public Property ClaimSalvage As Decimal
            Get
                Return m_ClaimSalvage
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimSalvage, value, NameOf(m_ClaimSalvage), True)
            End Set
        End Property

        Public Property ClaimAnticipatedSubro As Decimal
            Get
                Return m_ClaimAnticipatedSubro
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimAnticipatedSubro, value, NameOf(m_ClaimAnticipatedSubro), True)
            End Set
        End Property

        Public Property ClaimSubro As Decimal
            Get
                Return m_ClaimSubro
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimSubro, value, NameOf(m_ClaimSubro), True)
            End Set
        End Property

        Public Property ClaimAnticipatedReinsuranceExpenseRecovery As Decimal
            Get
                Return m_ClaimAnticipatedReinsuranceExpenseRecovery
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimAnticipatedReinsuranceExpenseRecovery, value, NameOf(m_ClaimAnticipatedReinsuranceExpenseRecovery), True)
            End Set
        End Property

        Public Property ClaimReinsuranceExpenseRecovery As Decimal
            Get
                Return m_ClaimReinsuranceExpenseRecovery
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimReinsuranceExpenseRecovery, value, NameOf(m_ClaimReinsuranceExpenseRecovery), True)
            End Set
        End Property

        Public Property ClaimAnticipatedReinsuranceLossRecovery As Decimal
            Get
                Return m_ClaimAnticipatedReinsuranceLossRecovery
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimAnticipatedReinsuranceLossRecovery, value, NameOf(m_ClaimAnticipatedReinsuranceLossRecovery), True)
            End Set
        End Property

        Public Property RecoverableDepreciationAmount As Decimal
            Get
                Return m_RecoverableDepreciationAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_RecoverableDepreciationAmount, value, NameOf(m_RecoverableDepreciationAmount), True)
            End Set
        End Property

        Public Property NonRecoverableDepreciationAmount As Decimal
            Get
                Return m_NonRecoverableDepreciationAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_NonRecoverableDepreciationAmount, value, NameOf(m_NonRecoverableDepreciationAmount), True)
            End Set
        End Property

        Public Property ClaimReinsuranceLossRecovery As Decimal
            Get
                Return m_ClaimReinsuranceLossRecovery
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimReinsuranceLossRecovery, value, NameOf(m_ClaimReinsuranceLossRecovery), True)
            End Set
        End Property

        Public Property FormsCount As Integer
            Get
                Return m_FormsCount
            End Get
            Set(value As Integer)
                SetFieldValue(m_FormsCount, value, NameOf(m_FormsCount), True)
            End Set
        End Property

        Public Property ShowExpensePaymentFormType As Boolean
            Get
                Return m_ShowExpensePaymentFormType
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ShowExpensePaymentFormType, value, NameOf(m_ShowExpensePaymentFormType), True)
            End Set
        End Property

        Public Property UserDisplayName As String
            Get
                ' There is no Nothing guard. This getter returns Nothing on a new object until
                ' set, unlike ClaimTransactionPaymentReasonRemarks.
                Return m_UserDisplayName
            End Get
            Set(value As String)
                SetFieldValue(m_UserDisplayName, value, NameOf(m_UserDisplayName), True)
            End Set
        End Property

        Public Property UserLoginName As String
            Get
                ' Can also return Nothing, for the same reason as UserDisplayName.
                Return m_UserLoginName
            End Get
            Set(value As String)
                SetFieldValue(m_UserLoginName, value, NameOf(m_UserLoginName), True)
            End Set
        End Property

        Public Property CoinsuranceAmt As Decimal
            Get
                Return m_CoinsuranceAmt
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CoinsuranceAmt, value, NameOf(m_CoinsuranceAmt), True)
            End Set
        End Property

        Public Property ShouldReimburseDeductible As Boolean
            Get
                Return m_ShouldReimburseDeductible
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ShouldReimburseDeductible, value, NameOf(m_ShouldReimburseDeductible), True)
            End Set
        End Property

        Public Property VendorClaimType As String
            Get
                ' Can return Nothing on a new or received object, since neither the initializer
                ' nor the callbacks cover this field.
                Return m_VendorClaimType
            End Get
            Set(value As String)
                SetFieldValue(m_VendorClaimType, value, NameOf(m_VendorClaimType), True)
            End Set
        End Property

        Public Property InvoiceDate As InsDateTime
            Get
                ' Returned without the normalization that the callbacks apply to the eight other
                ' dates.
                Return m_InvoiceDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_InvoiceDate, value, NameOf(m_InvoiceDate), True)
            End Set
        End Property

        Public Property InvoiceNumber As String
            Get
                ' Can return Nothing, like VendorClaimType.
                Return m_InvoiceNumber
            End Get
            Set(value As String)
                SetFieldValue(m_InvoiceNumber, value, NameOf(m_InvoiceNumber), True)
            End Set
        End Property

        Public Property AdvancedPayMethodType As Integer
            Get
                Return m_AdvancedPayMethodType
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdvancedPayMethodType, value, NameOf(m_AdvancedPayMethodType), True)
            End Set
        End Property

        Public Property IsACHPayment As Boolean
            Get
                Return m_IsACHPayment
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsACHPayment, value, NameOf(m_IsACHPayment), True)
            End Set
        End Property

        Public Property MailingInstructionType As Integer
            Get
                Return m_MailingInstructionType
            End Get
            Set(value As Integer)
                SetFieldValue(m_MailingInstructionType, value, NameOf(m_MailingInstructionType), True)
            End Set
        End Property

        Public Property EstimateAmount As Decimal
            Get
                Return m_EstimateAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_EstimateAmount, value, NameOf(m_EstimateAmount), True)
            End Set
        End Property

        Public Property MitigationAmount As Decimal
            Get
                Return m_MitigationAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_MitigationAmount, value, NameOf(m_MitigationAmount), True)
            End Set
        End Property

        Public Property Calculated As Boolean
            Get
                Return m_Calculated
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Calculated, value, NameOf(m_Calculated), True)
            End Set
        End Property

        Public Property ClaimTransactionPaymentReasonId As Integer
            Get
                Return m_ClaimTransactionPaymentReasonId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionPaymentReasonId, value, NameOf(m_ClaimTransactionPaymentReasonId), True)
            End Set
        End Property

        Property ClaimTransactionPaymentReasonRemarks As String
            Get
                ' This field has no initializer and is not part of the serialization callbacks. It
                ' is Nothing on a new object and on a received one that lacked the member. The
                ' getter substitutes String.Empty so callers never see Nothing. It writes the
                ' field directly, not through SetFieldValue.
                If m_ClaimTransactionPaymentReasonRemarks Is Nothing Then
                    m_ClaimTransactionPaymentReasonRemarks = String.Empty
                End If

                Return m_ClaimTransactionPaymentReasonRemarks
            End Get
            Set(value As String)
                ' If the field is Nothing after this call, the next get replaces it with
                ' String.Empty again.
                SetFieldValue(m_ClaimTransactionPaymentReasonRemarks, value, NameOf(m_ClaimTransactionPaymentReasonRemarks), True)
            End Set
        End Property

        Property SettlementNumber As Integer
            Get
                Return m_SettlementNumber
            End Get
            Set(value As Integer)
                SetFieldValue(m_SettlementNumber, value, NameOf(m_SettlementNumber), True)
            End Set
        End Property

        Property ExternalTransactionIdentifier As String
            Get
                ' The field has no initializer, so this covers a newly constructed object. The
                ' serialization callbacks cover the received case.
                If m_ExternalTransactionIdentifier Is Nothing Then
                    m_ExternalTransactionIdentifier = String.Empty
                End If

                Return m_ExternalTransactionIdentifier
            End Get
            Set(value As String)
                ' If the field is Nothing after this call, the next get or the next serialization
                ' pass turns it into String.Empty.
                SetFieldValue(m_ExternalTransactionIdentifier, value, NameOf(m_ExternalTransactionIdentifier), True)
            End Set
        End Property

        Property ClaimDigitalPaymentStatusId As Integer
            Get
                Return m_ClaimDigitalPaymentStatusId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimDigitalPaymentStatusId, value, NameOf(m_ClaimDigitalPaymentStatusId), True)
            End Set
        End Property

        Property DigitalPaymentDraftNumber As String
            Get
                ' There is no Nothing guard here, unlike ExternalTransactionIdentifier just above.
                ' The initializer and the callbacks keep it non-Nothing.
                Return m_DigitalPaymentDraftNumber
            End Get
            Set(value As String)
                SetFieldValue(m_DigitalPaymentDraftNumber, value, NameOf(m_DigitalPaymentDraftNumber), True)
            End Set
        End Property

        Property IsOFACMatch As Boolean
            Get
                Return m_IsOFACMatch
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsOFACMatch, value, NameOf(m_IsOFACMatch), True)
            End Set
        End Property

        Property OtherAmount As Decimal
            Get
                Return m_OtherAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_OtherAmount, value, NameOf(m_OtherAmount), True)
            End Set
        End Property

        Property DigitalPaymentIssuedDate As InsDateTime
            Get
                Return m_DigitalPaymentIssuedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_DigitalPaymentIssuedDate, value, NameOf(m_DigitalPaymentIssuedDate), True)
            End Set
        End Property

        ''' <summary>
        ''' The property name differs from its field name; see the field declaration.
        ''' </summary>
        Property DigitalPaymentChangePaymentMethod As Boolean
            Get
                ' Reads the field spelled with "Methode".
                Return m_DigitalPaymentChangePaymentMethode
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DigitalPaymentChangePaymentMethode, value, NameOf(m_DigitalPaymentChangePaymentMethode), True)
            End Set
        End Property

        Property CheckCertified As Boolean
            Get
                Return m_CheckCertified
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CheckCertified, value, NameOf(m_CheckCertified), True)
            End Set
        End Property

        Property CheckExpedite As Boolean
            Get
                Return m_CheckExpedite
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CheckExpedite, value, NameOf(m_CheckExpedite), True)
            End Set
        End Property

        Public Property CheckPrintNow As Boolean
            Get
                Return m_CheckPrintNow
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CheckPrintNow, value, NameOf(m_CheckPrintNow), True)
            End Set
        End Property

#Region " Transient "

        ''' <summary>
        ''' These setters assign the field directly instead of calling SetFieldValue, and none of
        ''' these fields has a DataField. They are still DataMembers, so they travel whenever the
        ''' object is serialized.
        ''' </summary>
        Public Property IndemnityReserve As Decimal
            Get
                ' Returns the value last assigned, or the value received when the object was
                ' deserialized.
                Return m_IndemnityReserve
            End Get
            Set(value As Decimal)
                ' A direct assignment, so this change does not pass through SetFieldValue as the
                ' persisted properties' changes do.
                m_IndemnityReserve = value
            End Set
        End Property

        Public Property IndemnityPaid As Decimal
            Get
                Return m_IndemnityPaid
            End Get
            Set(value As Decimal)
                ' A direct assignment like IndemnityReserve. No field name or flag is passed
                ' anywhere.
                m_IndemnityPaid = value
            End Set
        End Property

        Public Property ExpenseReserve As Decimal
            Get
                Return m_ExpenseReserve
            End Get
            Set(value As Decimal)
                m_ExpenseReserve = value
            End Set
        End Property

        Public Property ExpensePaid As Decimal
            Get
                Return m_ExpensePaid
            End Get
            Set(value As Decimal)
                m_ExpensePaid = value
            End Set
        End Property

        Public Property ALAEReserve As Decimal
            Get
                Return m_ALAEReserve
            End Get
            Set(value As Decimal)
                m_ALAEReserve = value
            End Set
        End Property

        Public Property ALAEPaid As Decimal
            Get
                Return m_ALAEPaid
            End Get
            Set(value As Decimal)
                m_ALAEPaid = value
            End Set
        End Property

        Public Property AnticipatedExpenseRecovery As Decimal
            Get
                Return m_AnticipatedExpenseRecovery
            End Get
            Set(value As Decimal)
                m_AnticipatedExpenseRecovery = value
            End Set
        End Property

        Public Property ExpenseRecovery As Decimal
            Get
                Return m_ExpenseRecovery
            End Get
            Set(value As Decimal)
                m_ExpenseRecovery = value
            End Set
        End Property

        Public Property AnticipatedSalvage As Decimal
            Get
                Return m_AnticipatedSalvage
            End Get
            Set(value As Decimal)
                m_AnticipatedSalvage = value
            End Set
        End Property

        Public Property Salvage As Decimal
            Get
                Return m_Salvage
            End Get
            Set(value As Decimal)
                m_Salvage = value
            End Set
        End Property

        Public Property AnticipatedSubro As Decimal
            Get
                Return m_AnticipatedSubro
            End Get
            Set(value As Decimal)
                m_AnticipatedSubro = value
            End Set
        End Property

        Public Property Subro As Decimal
            Get
                Return m_Subro
            End Get
            Set(value As Decimal)
                m_Subro = value
            End Set
        End Property

        Public Property AnticipatedOtherRecovery As Decimal
            Get
                Return m_AnticipatedOtherRecovery
            End Get
            Set(value As Decimal)
                m_AnticipatedOtherRecovery = value
            End Set
        End Property

        Public Property OtherRecovery As Decimal
            Get
                Return m_OtherRecovery
            End Get
            Set(value As Decimal)
                m_OtherRecovery = value
            End Set
        End Property

#End Region

#Region " Serialization Callbacks "

        ''' <summary>
        ''' Runs just before this instance is written. Blank or whitespace-only text and empty dates
        ''' are switched to Nothing. Every member has EmitDefaultValue set to False, so the
        ''' serializer then leaves those members out instead of writing empty elements. The six
        ''' strings and eight dates listed here must match the lists in OnSerializedMethod and
        ''' OnDeserializedMethod. A field added to one list but not the others will either write an
        ''' empty value or stay Nothing afterwards. Between this callback and OnSerializedMethod the
        ''' live object holds Nothing in these fields, so code reading them during a write, for
        ''' example from another thread, can see Nothing.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace is used rather than IsNullOrEmpty, so a check number of "   " is
            ' dropped too. OnSerializedMethod restores String.Empty, not the old text, so
            ' serializing this object also turns "   " into "" on the sending side.
            If String.IsNullOrWhiteSpace(Me.m_CheckNumber) Then Me.m_CheckNumber = Nothing
            ' For example, a Remark of three spaces becomes Nothing here, is omitted from the
            ' output, and reads "" after the write.
            If String.IsNullOrWhiteSpace(Me.m_Remark) Then Me.m_Remark = Nothing
            ' Text with spaces around it is not trimmed. Only strings made wholly of whitespace
            ' are cleared.
            If String.IsNullOrWhiteSpace(Me.m_PayToTheOrderOf) Then Me.m_PayToTheOrderOf = Nothing
            ' Memo follows the same rule as Remark.
            If String.IsNullOrWhiteSpace(Me.m_Memo) Then Me.m_Memo = Nothing
            ' On a new object this field starts as Nothing. IsNullOrWhiteSpace is True for
            ' Nothing, so it stays Nothing and is omitted.
            If String.IsNullOrWhiteSpace(Me.m_ExternalTransactionIdentifier) Then Me.m_ExternalTransactionIdentifier = Nothing
            ' A blank draft number is cleared so that it is left out of the output.
            If String.IsNullOrWhiteSpace(Me.m_DigitalPaymentDraftNumber) Then Me.m_DigitalPaymentDraftNumber = Nothing
            ' Only these eight dates take part. InvoiceDate and DigitalPaymentIssuedDate are not
            ' in the list and are written in whatever state they hold.
            If Me.m_CheckDate.IsEmpty Then Me.m_CheckDate.SetToNothing()
            ' Only an empty date is switched. A date that holds a value is left alone and written.
            If Me.m_EffectiveDate.IsEmpty Then Me.m_EffectiveDate.SetToNothing()
            If Me.m_ApprovedDate.IsEmpty Then Me.m_ApprovedDate.SetToNothing()
            If Me.m_BenefitStart.IsEmpty Then Me.m_BenefitStart.SetToNothing()
            If Me.m_BenefitEnd.IsEmpty Then Me.m_BenefitEnd.SetToNothing()
            ' Voided holds a date, so an unset void date is omitted here rather than written.
            If Me.m_Voided.IsEmpty Then Me.m_Voided.SetToNothing()
            If Me.m_RejectedDate.IsEmpty Then Me.m_RejectedDate.SetToNothing()
            If Me.m_ReissuedDate.IsEmpty Then Me.m_ReissuedDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after the write has finished and undoes the switch made in OnSerializingMethod on
        ''' this same instance. Code that keeps using the object after sending it therefore reads
        ''' String.Empty and empty dates, not Nothing. If the serializer throws partway, this
        ''' callback does not run and the fields stay Nothing.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' This test cannot tell a string blanked by OnSerializingMethod from one that was
            ' already Nothing. Either way, the field comes out of a write as String.Empty.
            If Me.m_CheckNumber Is Nothing Then Me.m_CheckNumber = String.Empty
            ' Restores Remark. A Remark that the caller had set to Nothing also comes back as "".
            If Me.m_Remark Is Nothing Then Me.m_Remark = String.Empty
            If Me.m_PayToTheOrderOf Is Nothing Then Me.m_PayToTheOrderOf = String.Empty
            If Me.m_Memo Is Nothing Then Me.m_Memo = String.Empty
            ' An ExternalTransactionIdentifier that began as Nothing on a new object ends the
            ' write as String.Empty, so the write itself changes the field.
            If Me.m_ExternalTransactionIdentifier Is Nothing Then Me.m_ExternalTransactionIdentifier = String.Empty
            If Me.m_DigitalPaymentDraftNumber Is Nothing Then Me.m_DigitalPaymentDraftNumber = String.Empty
            ' The same holds for dates: one that was in the Nothing state before the write ends up
            ' empty after it.
            If Me.m_CheckDate.IsNothing Then Me.m_CheckDate.SetToEmpty()
            ' Each line touches one field, so the order of the date restores does not matter.
            If Me.m_EffectiveDate.IsNothing Then Me.m_EffectiveDate.SetToEmpty()
            If Me.m_ApprovedDate.IsNothing Then Me.m_ApprovedDate.SetToEmpty()
            If Me.m_BenefitStart.IsNothing Then Me.m_BenefitStart.SetToEmpty()
            If Me.m_BenefitEnd.IsNothing Then Me.m_BenefitEnd.SetToEmpty()
            If Me.m_Voided.IsNothing Then Me.m_Voided.SetToEmpty()
            If Me.m_RejectedDate.IsNothing Then Me.m_RejectedDate.SetToEmpty()
            If Me.m_ReissuedDate.IsNothing Then Me.m_ReissuedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' DataContractSerializer builds the object without running a constructor or field
        ''' initializers. The = String.Empty initializers above therefore do not apply to a received
        ''' object, and members the sender left out arrive as Nothing. This pass sets the same six
        ''' strings and eight dates back to String.Empty and the empty date state.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Example: a sender with CheckNumber = "" omits the member, the receiver reads Nothing
            ' here, and this line sets it back to "".
            If Me.m_CheckNumber Is Nothing Then Me.m_CheckNumber = String.Empty
            ' Only Nothing is replaced. A sender that wrote whitespace text keeps that text,
            ' because this pass does not trim.
            If Me.m_Remark Is Nothing Then Me.m_Remark = String.Empty
            If Me.m_PayToTheOrderOf Is Nothing Then Me.m_PayToTheOrderOf = String.Empty
            If Me.m_Memo Is Nothing Then Me.m_Memo = String.Empty
            ' Covers the received case for ExternalTransactionIdentifier; its getter covers a new
            ' object.
            If Me.m_ExternalTransactionIdentifier Is Nothing Then Me.m_ExternalTransactionIdentifier = String.Empty
            If Me.m_DigitalPaymentDraftNumber Is Nothing Then Me.m_DigitalPaymentDraftNumber = String.Empty
            ' An empty date was left out by the sender, so it arrives in the Nothing state and is
            ' turned back into an empty date here.
            If Me.m_CheckDate.IsNothing Then Me.m_CheckDate.SetToEmpty()
            ' A date the sender wrote with a value is left as received.
            If Me.m_EffectiveDate.IsNothing Then Me.m_EffectiveDate.SetToEmpty()
            If Me.m_ApprovedDate.IsNothing Then Me.m_ApprovedDate.SetToEmpty()
            If Me.m_BenefitStart.IsNothing Then Me.m_BenefitStart.SetToEmpty()
            If Me.m_BenefitEnd.IsNothing Then Me.m_BenefitEnd.SetToEmpty()
            If Me.m_Voided.IsNothing Then Me.m_Voided.SetToEmpty()
            If Me.m_RejectedDate.IsNothing Then Me.m_RejectedDate.SetToEmpty()
            ' InvoiceDate and DigitalPaymentIssuedDate are not touched here, so they keep whatever
            ' state deserialization left them in.
            If Me.m_ReissuedDate.IsNothing Then Me.m_ReissuedDate.SetToEmpty()
        End Sub

#End Region
    End Class

End Namespace
