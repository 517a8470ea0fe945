Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Billing

    ''' <summary>
    ''' One row of the BillingPayPlan table, keyed by billingpayplan_id. Each Protected field
    ''' carries two separate names: a column name (DataField) and a wire name (DataMember). Renaming
    ''' a property changes neither of them. Renaming a DataField breaks the column mapping, and
    ''' renaming a DataMember breaks every client of the contract. Every member uses
    ''' EmitDefaultValue:=False, so a member holding its type's default (0, False, Nothing,
    ''' Date.MinValue) is left out of the message and arrives as that same default. This means a
    ''' deliberate zero or False cannot be told apart from an unset value on the wire. Because the
    ''' fields are Protected, a subclass that writes one directly skips the change reporting done by
    ''' SetFieldValue.
    ''' </summary>
    <DataTable("Connection_Company", "BillingPayPlan", Nothing, "billingpayplan_id")>
    <DataFieldMissing("added_date", "pcadded_date")>
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PayPlanDetailData
        Inherits InsObject

        ''' <summary>
        ''' Declaration order here does not decide message order. DataContractSerializer writes any
        ''' InsObject data members first, then these members alphabetically by DataMember name when
        ''' no Order is given. So RescissionOption goes out after AccountLateFee even though it is
        ''' declared first. Moving fields within the class leaves the message unchanged, but
        ''' renaming a DataMember can move that member.
        ''' </summary>
        <DataField("rescissionoption"),
         DataMember(Name:="RescissionOption", EmitDefaultValue:=False)>
        Protected m_RescissionOption As Integer

        ''' <summary>
        ''' Has no initializer, so a new instance holds Nothing here. It becomes empty text only
        ''' after a serialization or deserialization pass. The column is dscr, not description.
        ''' </summary>
        <DataField("dscr"),
         DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        ''' <summary>
        ''' An Integer, so the type allows negative counts such as -5, and nothing in this class
        ''' rejects them. It shares a suffix with LeadDays, but the two map to different columns and
        ''' wire names and are set independently.
        ''' </summary>
        <DataField("newbusrenleaddays"),
         DataMember(Name:="NewBusRenLeadDays", EmitDefaultValue:=False)>
        Protected m_NewBusRenLeadDays As Integer

        ''' <summary>
        ''' Held as a plain Integer, not an IdValue like BillingPayPlanId, so there is no lazy
        ''' creation. An unset id reads as 0 on both ends, and 0 is also the value left out of the
        ''' message.
        ''' </summary>
        <DataField("billingroundto_id"),
         DataMember(Name:="BillingRoundToId", EmitDefaultValue:=False)>
        Protected m_BillingRoundToId As Integer

        ''' <summary>
        ''' The brackets around the property name below only escape the identifier and are not part
        ''' of the name. The column stays package and the wire name stays Package.
        ''' </summary>
        <DataField("package"),
         DataMember(Name:="Package", EmitDefaultValue:=False)>
        Protected m_Package As Boolean

        ''' <summary>
        ''' Stored in its own column, apart from DueDays and LeadDays. Setting one of these day
        ''' counts through its property leaves the others as they were, so a caller changing related
        ''' counts must set each one.
        ''' </summary>
        <DataField("invoicenoprintdays"),
         DataMember(Name:="InvoiceNoPrintDays", EmitDefaultValue:=False)>
        Protected m_InvoiceNoPrintDays As Integer

        ''' <summary>
        ''' Decimal stores base-10 values exactly, so 25.10 is held as 25.10 rather than the binary
        ''' approximation a Double would give. Arithmetic that passes Decimal.MaxValue, about 7.9 ×
        ''' 10^28, raises OverflowException instead of rounding.
        ''' </summary>
        <DataField("nsfchargeamount"),
         DataMember(Name:="NsfChargeAmount", EmitDefaultValue:=False)>
        Protected m_NsfChargeAmount As Decimal

        ''' <summary>
        ''' This Integer id and the text in BillingPayplanTypeDscr are separate fields, and nothing
        ''' in this class keeps them consistent. Changing one leaves the other describing the old
        ''' value until it is set too.
        ''' </summary>
        <DataField("billingpayplantype_id"),
         DataMember(Name:="BillingPayPlanTypeId", EmitDefaultValue:=False)>
        Protected m_BillingPayPlanTypeId As Integer

        ''' <summary>
        ''' Besides DataContractSerializer, the Serializable attribute lets formatters such as
        ''' BinaryFormatter copy every field directly. EmitDefaultValue belongs to the data contract
        ''' only, so a binary copy carries False here explicitly instead of leaving it out.
        ''' </summary>
        <DataField("printrefundchecks"),
         DataMember(Name:="PrintRefundChecks", EmitDefaultValue:=False)>
        Protected m_PrintRefundChecks As Boolean

        ''' <summary>
        ''' This is the key column named in the DataTable attribute. It stays Nothing until the
        ''' BillingPayPlanId getter creates an IdValue.
        ''' </summary>
        <DataField("billingpayplan_id"),
         DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)>
        Protected m_BillingPayPlanId As IdValue

        ''' <summary>
        ''' Separate from the RescissionOption field even though the names pair up. The class sets
        ''' each on its own, and a message can carry one of them while omitting the other when that
        ''' one is 0.
        ''' </summary>
        <DataField("rescissiondays"),
         DataMember(Name:="RescissionDays", EmitDefaultValue:=False)>
        Protected m_RescissionDays As Integer

        ''' <summary>
        ''' No enumeration type guards this Integer, so any code fits. A value like 99 is stored and
        ''' sent unchanged by this class, and only code that reads it can reject it.
        ''' </summary>
        <DataField("billingbasis"),
         DataMember(Name:="BillingBasis", EmitDefaultValue:=False)>
        Protected m_BillingBasis As Integer

        ''' <summary>
        ''' Integer, unlike Decimal fields such as LateFee, so only whole numbers are held.
        ''' Converting a fractional value in VB rounds half to even: 12.5 becomes 12 and 13.5
        ''' becomes 14.
        ''' </summary>
        <DataField("initialservicecharge"),
         DataMember(Name:="InitialServiceCharge", EmitDefaultValue:=False)>
        Protected m_InitialServiceCharge As Integer

        ''' <summary>
        ''' UseDueDays lives in its own column, and this class does not consult it when DueDays is
        ''' read or written. DueDays keeps its value whichever way that flag is set.
        ''' </summary>
        <DataField("duedays"),
         DataMember(Name:="DueDays", EmitDefaultValue:=False)>
        Protected m_DueDays As Integer

        ''' <summary>
        ''' Distinct from NewBusRenLeadDays: it has a different column and a different wire name,
        ''' and this class has no link between the two.
        ''' </summary>
        <DataField("leaddays"),
         DataMember(Name:="LeadDays", EmitDefaultValue:=False)>
        Protected m_LeadDays As Integer

        ''' <summary>
        ''' The column spreadmchgbyinstallpercent and the wire name SpreadMChgByInstallPercent
        ''' differ only in case. Wire names are matched case-sensitively, so a client sending
        ''' spreadMChgByInstallPercent leaves this field at False.
        ''' </summary>
        <DataField("spreadmchgbyinstallpercent"),
         DataMember(Name:="SpreadMChgByInstallPercent", EmitDefaultValue:=False)>
        Protected m_SpreadMChgByInstallPercent As Boolean

        ''' <summary>
        ''' Paired by name with LegalNoticeOption, but the two are independent columns. A nonzero
        ''' LegalNoticeDays is kept and sent even while LegalNoticeOption is 0.
        ''' </summary>
        <DataField("legalnoticedays"),
         DataMember(Name:="LegalNoticeDays", EmitDefaultValue:=False)>
        Protected m_LegalNoticeDays As Integer

        ''' <summary>
        ''' Easy to confuse with BillingInstallmentTypeId. Both are Integer, so passing one where
        ''' the other is meant compiles without any warning.
        ''' </summary>
        <DataField("billinginstallmentdetailtype_id"),
         DataMember(Name:="BillingInstallmentDetailTypeId", EmitDefaultValue:=False)>
        Protected m_BillingInstallmentDetailTypeId As Integer

        ''' <summary>
        ''' Integer here, while InvoiceReminderNoticeDays is a Byte. A count of 300 fits in this
        ''' field but raises OverflowException if converted into that one.
        ''' </summary>
        <DataField("remindernoticedays"),
         DataMember(Name:="ReminderNoticeDays", EmitDefaultValue:=False)>
        Protected m_ReminderNoticeDays As Integer

        ''' <summary>
        ''' Nothing in this class derives or checks NumInstalls against any date field or against
        ''' CalcInstallsFromExpDate. Each is stored and sent exactly as last set.
        ''' </summary>
        <DataField("numinstalls"),
         DataMember(Name:="NumInstalls", EmitDefaultValue:=False)>
        Protected m_NumInstalls As Integer

        ''' <summary>
        ''' A day count in its own column, independent of DueDays. Changing one never moves the
        ''' other.
        ''' </summary>
        <DataField("endorsementduedays"),
         DataMember(Name:="EndorsementDueDays", EmitDefaultValue:=False)>
        Protected m_EndorsementDueDays As Integer

        ''' <summary>
        ''' Only True reaches the message. This class only stores the flag, so whatever it changes
        ''' happens in code that reads it.
        ''' </summary>
        <DataField("calcinstallsfromexpdate"),
         DataMember(Name:="CalcInstallsFromExpDate", EmitDefaultValue:=False)>
        Protected m_CalcInstallsFromExpDate As Boolean

        ''' <summary>
        ''' Another Integer option code with no range check in this class. The same holds for
        ''' CancelOption, ReminderNoticeOption, LegalNoticeOption and RenewalOption.
        ''' </summary>
        <DataField("endorsementoption"),
         DataMember(Name:="EndorsementOption", EmitDefaultValue:=False)>
        Protected m_EndorsementOption As Integer

        ''' <summary>
        ''' CancelDays, CancelOption and CancelDelay are three separate Integer columns, and none is
        ''' computed from another in this class.
        ''' </summary>
        <DataField("canceldays"),
         DataMember(Name:="CancelDays", EmitDefaultValue:=False)>
        Protected m_CancelDays As Integer

        ''' <summary>
        ''' Shares the Integer type with CancelDays and CancelDelay, so swapping them by mistake
        ''' when copying values compiles silently. Check the names when editing code that moves
        ''' them.
        ''' </summary>
        <DataField("canceloption"),
         DataMember(Name:="CancelOption", EmitDefaultValue:=False)>
        Protected m_CancelOption As Integer

        ''' <summary>
        ''' The Detail variant maps to billinginstallmentdetailtype_id and this one maps to
        ''' billinginstallmenttype_id. Keep each DataField attached to its own field when editing
        ''' either.
        ''' </summary>
        <DataField("billinginstallmenttype_id"),
         DataMember(Name:="BillingInstallmentTypeId", EmitDefaultValue:=False)>
        Protected m_BillingInstallmentTypeId As Integer

        ''' <summary>
        ''' RollOnlyOneMChg and RollOnlyOneSChg differ by a single letter in field, column and wire
        ''' name. Check that letter when editing either one.
        ''' </summary>
        <DataField("rollonlyonemchg"),
         DataMember(Name:="RollOnlyOneMChg", EmitDefaultValue:=False)>
        Protected m_RollOnlyOneMChg As Boolean

        ''' <summary>
        ''' Decimal equality ignores trailing zeros, so a balance of 10.00 compares equal to a
        ''' minimum of 10. Comparisons against this value are therefore exact and not subject to
        ''' floating-point error.
        ''' </summary>
        <DataField("minimumcancelbalance"),
         DataMember(Name:="MinimumCancelBalance", EmitDefaultValue:=False)>
        Protected m_MinimumCancelBalance As Decimal

        ''' <summary>
        ''' Independent of MinimumCancelBalance. Because no check here relates the two, any pair of
        ''' values is accepted, including a minimum invoice amount above the minimum cancel balance.
        ''' </summary>
        <DataField("minimuminvoiceamount"),
         DataMember(Name:="MinimumInvoiceAmount", EmitDefaultValue:=False)>
        Protected m_MinimumInvoiceAmount As Decimal

        ''' <summary>
        ''' An Integer code paired by name with ReminderNoticeDays. Neither is set or cleared when
        ''' the other changes.
        ''' </summary>
        <DataField("remindernoticeoption"),
         DataMember(Name:="ReminderNoticeOption", EmitDefaultValue:=False)>
        Protected m_ReminderNoticeOption As Integer

        ''' <summary>
        ''' An Integer code. Its Boolean-looking relatives elsewhere, such as
        ''' InvoiceReminderNoticeOption, are Boolean, so the two kinds of option field cannot be
        ''' assigned to each other without conversion.
        ''' </summary>
        <DataField("legalnoticeoption"),
         DataMember(Name:="LegalNoticeOption", EmitDefaultValue:=False)>
        Protected m_LegalNoticeOption As Integer

        ''' <summary>
        ''' Parallel to OnCancelCreditFutureRenewalSChgs. The MChgs and SChgs flags are separate
        ''' columns, so one can be True while the other is False.
        ''' </summary>
        <DataField("oncancelcreditfuturerenewalmchgs"),
         DataMember(Name:="OnCancelCreditFutureRenewalMChgs", EmitDefaultValue:=False)>
        Protected m_OnCancelCreditFutureRenewalMChgs As Boolean

        ''' <summary>
        ''' The SChg half of the pair with RollOnlyOneMChg. Its column, rollonlyoneschg, differs
        ''' from that one's by the same single letter.
        ''' </summary>
        <DataField("rollonlyoneschg"),
         DataMember(Name:="RollOnlyOneSChg", EmitDefaultValue:=False)>
        Protected m_RollOnlyOneSChg As Boolean

        ''' <summary>
        ''' A third cancellation-related Integer, with no tie to CancelDays in this class. A delay
        ''' larger than CancelDays, for example, is accepted as is.
        ''' </summary>
        <DataField("canceldelay"),
         DataMember(Name:="CancelDelay", EmitDefaultValue:=False)>
        Protected m_CancelDelay As Integer

        ''' <summary>
        ''' The SChgs counterpart of OnCancelCreditFutureRenewalMChgs. Its column name also ends in
        ''' schgs, so search for both spellings when tracing one of the pair.
        ''' </summary>
        <DataField("oncancelcreditfuturerenewalschgs"),
         DataMember(Name:="OnCancelCreditFutureRenewalSChgs", EmitDefaultValue:=False)>
        Protected m_OnCancelCreditFutureRenewalSChgs As Boolean

        ''' <summary>
        ''' Integer rather than Boolean like most flag-style fields, so codes beyond 0 and 1 fit,
        ''' such as 2. New code that treats it as True or False would lose such values.
        ''' </summary>
        <DataField("generatelegalnoticeonnsf"),
         DataMember(Name:="GenerateLegalNoticeOnNSF", EmitDefaultValue:=False)>
        Protected m_GenerateLegalNoticeOnNSF As Integer

        ''' <summary>
        ''' The longest wire name in the class. It must be sent exactly as written, since wire names
        ''' are matched character for character and case-sensitively.
        ''' </summary>
        <DataField("suppressinitialschgifbalancelessthanmininvamt"),
         DataMember(Name:="SuppressInitialSChgIfBalanceLessThanMinInvAmt", EmitDefaultValue:=False)>
        Protected m_SuppressInitialSChgIfBalanceLessThanMinInvAmt As Boolean

        ''' <summary>
        ''' RenewalOption and UseRenewalOptionForABT are separate columns, and this class never
        ''' combines them.
        ''' </summary>
        <DataField("renewaloption"),
         DataMember(Name:="RenewalOption", EmitDefaultValue:=False)>
        Protected m_RenewalOption As Integer

        ''' <summary>
        ''' The column use_renewal_option_for_abt uses underscores, while the wire name is
        ''' UseRenewalOptionForABT. Search for both forms when tracing it.
        ''' </summary>
        <DataField("use_renewal_option_for_abt"),
         DataMember(Name:="UseRenewalOptionForABT", EmitDefaultValue:=False)>
        Protected m_UseRenewalOptionForABT As Boolean

        ''' <summary>
        ''' Integer, so it holds any code or count. This class gives no meaning to particular
        ''' values.
        ''' </summary>
        <DataField("renewalexpirationnotice"),
         DataMember(Name:="RenewalExpirationNotice", EmitDefaultValue:=False)>
        Protected m_RenewalExpirationNotice As Integer

        ''' <summary>
        ''' Its own Integer column. Nothing here links it to DueDays or UseDueDays.
        ''' </summary>
        <DataField("spreadadditionalduedays"),
         DataMember(Name:="SpreadAdditionalDueDays", EmitDefaultValue:=False)>
        Protected m_SpreadAdditionalDueDays As Integer

        ''' <summary>
        ''' A plain Integer id with no lazy object behind it, unlike BillingPayPlanId. The getter
        ''' returns 0 until it is set.
        ''' </summary>
        <DataField("paymenttype_id"),
         DataMember(Name:="PaymentTypeId", EmitDefaultValue:=False)>
        Protected m_PaymentTypeId As Integer

        ''' <summary>
        ''' The Boolean counterpart by name of DueDays. Setting it through its property does not
        ''' change DueDays, and DueDays does not change it.
        ''' </summary>
        <DataField("useduedays"),
         DataMember(Name:="UseDueDays", EmitDefaultValue:=False)>
        Protected m_UseDueDays As Boolean

        ''' <summary>
        ''' LateFee and AccountLateFee are separate Decimal columns, latefee and account_late_fee.
        ''' Setting one does not change the other.
        ''' </summary>
        <DataField("latefee"),
         DataMember(Name:="LateFee", EmitDefaultValue:=False)>
        Protected m_LateFee As Decimal

        ''' <summary>
        ''' This is the only string field with an initializer. DataContractSerializer does not run
        ''' constructors or field initializers when it builds an instance, so after deserialization
        ''' this field is non-Nothing because of OnDeserializedMethod, not because of this line.
        ''' </summary>
        <DataField("upload_dscr"),
         DataMember(Name:="UploadDscr", EmitDefaultValue:=False)>
        Protected m_UploadDscr As String = String.Empty

        ''' <summary>
        ''' Only True is written to a data-contract message. A binary copy through the Serializable
        ''' path carries False as well.
        ''' </summary>
        <DataField("paydividends"),
         DataMember(Name:="PayDividends", EmitDefaultValue:=False)>
        Protected m_PayDividends As Boolean

        ''' <summary>
        ''' Its own Boolean column. This class reads and writes it only through the getter, the
        ''' setter and the serializers.
        ''' </summary>
        <DataField("spreadpayplanchanges"),
         DataMember(Name:="SpreadPayPlanChanges", EmitDefaultValue:=False)>
        Protected m_SpreadPayPlanChanges As Boolean

        ''' <summary>
        ''' Its DataField carries a second argument of True, as do copiedpayplan_id,
        ''' payplantypedscr, pay_plan_start_date and pay_plan_end_date. The collection fields,
        ''' minimum_amount_to_review_for_collections, requires_rerate and requires_authorization
        ''' pass False, and the rest pass none. What that argument changes is decided inside
        ''' DataField.
        ''' </summary>
        <DataField("copy_pay_plan", True),
         DataMember(Name:="CopyPayPlan", EmitDefaultValue:=False)>
        Protected m_CopyPayPlan As Boolean

        ''' <summary>
        ''' The only Long field, so values above Integer.MaxValue (2,147,483,647) fit here but not
        ''' in the Integer id fields. Copying 3,000,000,000 from here into an Integer raises
        ''' OverflowException.
        ''' </summary>
        <DataField("copiedpayplan_id", True),
         DataMember(Name:="CopiedPayPlanId", EmitDefaultValue:=False)>
        Protected m_CopiedPayPlanId As Long

        ''' <summary>
        ''' The wire name BillingPayplanTypeDscr and the column payplantypedscr differ. Search by
        ''' both when tracing this value.
        ''' </summary>
        <DataField("payplantypedscr", True),
         DataMember(Name:="BillingPayplanTypeDscr", EmitDefaultValue:=False)>
        Protected m_BillingPayplanTypeDscr As String

        ''' <summary>
        ''' The first of six consecutive fields whose DataField passes False as a second argument,
        ''' running through requires_rerate.
        ''' </summary>
        <DataField("collection_notice_option", False),
         DataMember(Name:="CollectionNoticeOption", EmitDefaultValue:=False)>
        Protected m_CollectionNoticeOption As Integer

        ''' <summary>
        ''' CollectionNoticeDays and CollectionWaiveDays are separate Integer columns, and neither
        ''' is derived from the other here.
        ''' </summary>
        <DataField("collection_notice_days", False),
         DataMember(Name:="CollectionNoticeDays", EmitDefaultValue:=False)>
        Protected m_CollectionNoticeDays As Integer

        ''' <summary>
        ''' Boolean, while CollectionNoticeOption is Integer. Under Option Strict Off, assigning an
        ''' Integer code such as 2 here converts it to True and loses the code.
        ''' </summary>
        <DataField("collection_waive_option", False),
         DataMember(Name:="CollectionWaiveOption", EmitDefaultValue:=False)>
        Protected m_CollectionWaiveOption As Boolean

        ''' <summary>
        ''' An Integer day count. It can sit beside CollectionWaiveOption = False with a nonzero
        ''' value, since nothing here clears it.
        ''' </summary>
        <DataField("collection_waive_days", False),
         DataMember(Name:="CollectionWaiveDays", EmitDefaultValue:=False)>
        Protected m_CollectionWaiveDays As Integer

        ''' <summary>
        ''' The wire name CollectionWaiveAmount and the column
        ''' minimum_amount_to_review_for_collections differ. Search by both when tracing this value.
        ''' </summary>
        <DataField("minimum_amount_to_review_for_collections", False),
         DataMember(Name:="CollectionWaiveAmount", EmitDefaultValue:=False)>
        Protected m_CollectionWaiveAmount As Decimal

        ''' <summary>
        ''' The last of the six fields with a False second DataField argument.
        ''' requires_authorization later in the class passes False too.
        ''' </summary>
        <DataField("requires_rerate", False),
         DataMember(Name:="RequiresRerate", EmitDefaultValue:=False)>
        Protected m_RequiresRerate As Boolean

        ''' <summary>
        ''' A Boolean column with an underscore-separated name, installments_within_term, matched to
        ''' the wire name InstallmentsWithinTerm.
        ''' </summary>
        <DataField("installments_within_term"),
         DataMember(Name:="InstallmentsWithinTerm", EmitDefaultValue:=False)>
        Protected m_InstallmentsWithinTerm As Boolean

        ''' <summary>
        ''' Paired by name with SuppressInvoiceCancelDays, but stored separately. The day count is
        ''' kept even while this flag is False.
        ''' </summary>
        <DataField("suppress_invoices_on_cancels"),
         DataMember(Name:="SuppressInvoicesOnCancels", EmitDefaultValue:=False)>
        Protected m_SuppressInvoicesOnCancels As Boolean

        ''' <summary>
        ''' An Integer day count in its own column, unaffected by SuppressInvoicesOnCancels.
        ''' </summary>
        <DataField("suppress_invoice_cancel_days"),
         DataMember(Name:="SuppressInvoiceCancelDays", EmitDefaultValue:=False)>
        Protected m_SuppressInvoiceCancelDays As Integer

        ''' <summary>
        ''' Integer, so negative values such as -3 fit. Nothing in this class restricts the sign.
        ''' </summary>
        <DataField("due_date_variance_days"),
         DataMember(Name:="DueDateVarianceDays", EmitDefaultValue:=False)>
        Protected m_DueDateVarianceDays As Integer

        ''' <summary>
        ''' A Date at its default, Date.MinValue (1 Jan 0001), is omitted from the message and reads
        ''' back as Date.MinValue. An unset date is therefore never Nothing. The same holds for
        ''' PayPlanEndDate and PayPlanExpirationDate.
        ''' </summary>
        <DataField("pay_plan_start_date", True),
         DataMember(Name:="PayPlanStartDate", EmitDefaultValue:=False)>
        Protected m_PayPlanStartDate As Date

        ''' <summary>
        ''' Nothing here checks that the end date follows PayPlanStartDate. An end date before the
        ''' start date is stored and sent as given.
        ''' </summary>
        <DataField("pay_plan_end_date", True),
         DataMember(Name:="PayPlanEndDate", EmitDefaultValue:=False)>
        Protected m_PayPlanEndDate As Date

        ''' <summary>
        ''' Int16 holds -32768 to 32767. Converting a larger day count into it, for example 40000,
        ''' raises OverflowException rather than wrapping. The same range applies to
        ''' FilingCancelDays, VariableEquityDays, VariableInstallment2ScheduleDays,
        ''' NewBusinessNoticeDays and NewBusinessFlatCancelDays.
        ''' </summary>
        <DataField("filing_legal_notice_days"),
         DataMember(Name:="FilingLegalNoticeDays", EmitDefaultValue:=False)>
        Protected m_FilingLegalNoticeDays As Int16

        ''' <summary>
        ''' Int16 like FilingLegalNoticeDays, whereas CancelDays and LegalNoticeDays are Integer.
        ''' Code moving values between them must convert, and values that do not fit fail at the
        ''' conversion.
        ''' </summary>
        <DataField("filing_cancel_days"),
         DataMember(Name:="FilingCancelDays", EmitDefaultValue:=False)>
        Protected m_FilingCancelDays As Int16

        ''' <summary>
        ''' The wire name ends in Option, but the column credit_card_decline_notice does not.
        ''' </summary>
        <DataField("credit_card_decline_notice"),
         DataMember(Name:="CreditCardDeclineNoticeOption", EmitDefaultValue:=False)>
        Protected m_CreditCardDeclineNoticeOption As Boolean

        ''' <summary>
        ''' Integer days, while the matching CreditCardDeclineNoticeOption is Boolean. Setting one
        ''' does not touch the other.
        ''' </summary>
        <DataField("credit_card_decline_notice_days"),
         DataMember(Name:="CreditCardDeclineNoticeDays", EmitDefaultValue:=False)>
        Protected m_CreditCardDeclineNoticeDays As Integer

        ''' <summary>
        ''' The column create_special_on_eft_spreads lacks the word installment that the wire name
        ''' CreateSpecialInstallmentOnEFTSpreads contains. Search for both forms when tracing it.
        ''' </summary>
        <DataField("create_special_on_eft_spreads"),
         DataMember(Name:="CreateSpecialInstallmentOnEFTSpreads", EmitDefaultValue:=False)>
        Protected m_CreateSpecialInstallmentOnEFTSpreads As Boolean

        ''' <summary>
        ''' Byte holds 0 to 255 and no negatives. Converting 300 or -1 into it raises
        ''' OverflowException. The column special_installment_eft_days differs from the wire name
        ''' SpecialInstallmentDays.
        ''' </summary>
        <DataField("special_installment_eft_days"),
         DataMember(Name:="SpecialInstallmentDays", EmitDefaultValue:=False)>
        Protected m_SpecialInstallmentDays As Byte

        ''' <summary>
        ''' One of the five strings that the serialization hooks blank and restore. A new instance
        ''' holds Nothing here, and the column internal_dscr differs from the wire name
        ''' InternalDescription.
        ''' </summary>
        <DataField("internal_dscr"),
         DataMember(Name:="InternalDescription", EmitDefaultValue:=False)>
        Protected m_InternalDescription As String

        ''' <summary>
        ''' The wire name PayplanAbbreviation and the column plan_type_abbreviation differ.
        ''' </summary>
        <DataField("plan_type_abbreviation"),
         DataMember(Name:="PayplanAbbreviation", EmitDefaultValue:=False)>
        Protected m_PayplanAbbreviation As String

        ''' <summary>
        ''' A plain Integer id. Nothing in this class loads or checks the settings it refers to.
        ''' </summary>
        <DataField("schg_policydetailsettings_id"),
         DataMember(Name:="SChgPolicyDetailSettingsID", EmitDefaultValue:=False)>
        Protected m_SChgPolicyDetailSettingsID As Integer

        ''' <summary>
        ''' The same kind of Integer id as SChgPolicyDetailSettingsID, in its own column. The three
        ''' settings ids are independent of each other.
        ''' </summary>
        <DataField("late_fee_policydetailsettings_id"),
         DataMember(Name:="LateFeePolicyDetailSettingsID", EmitDefaultValue:=False)>
        Protected m_LateFeePolicyDetailSettingsID As Integer

        ''' <summary>
        ''' The third settings id. Its wire name, NSFFeePolicyDetailSettingsID, ends in ID with a
        ''' capital D, like its two neighbours, so match that casing exactly.
        ''' </summary>
        <DataField("nsf_fee_policydetailsettings_id"),
         DataMember(Name:="NSFFeePolicyDetailSettingsID", EmitDefaultValue:=False)>
        Protected m_NSFFeePolicyDetailSettingsID As Integer

        ''' <summary>
        ''' Boolean, while ReminderNoticeOption is Integer. The two option fields cannot be copied
        ''' into each other without a conversion.
        ''' </summary>
        <DataField("invoice_reminder_notice_option"),
         DataMember(Name:="InvoiceReminderNoticeOption", EmitDefaultValue:=False)>
        Protected m_InvoiceReminderNoticeOption As Boolean

        ''' <summary>
        ''' Byte, so the value is limited to 0 to 255 days. Out-of-range conversions raise
        ''' OverflowException.
        ''' </summary>
        <DataField("invoice_reminder_notice_days"),
         DataMember(Name:="InvoiceReminderNoticeDays", EmitDefaultValue:=False)>
        Protected m_InvoiceReminderNoticeDays As Byte

        ''' <summary>
        ''' Byte, so only ids 0 to 255 fit. Out-of-range conversions raise OverflowException. The
        ''' same limit applies to BillingPayPlanUsageTypeId.
        ''' </summary>
        <DataField("billingstatefilingtype_id"),
        DataMember(Name:="BillingStateFilingTypeID", EmitDefaultValue:=False)>
        Protected m_BillingStateFilingTypeID As Byte

        ''' <summary>
        ''' Its own Boolean column. Only True is written to a data-contract message.
        ''' </summary>
        <DataField("bill_service_fees_always"),
         DataMember(Name:="BillServiceFeesAlways", EmitDefaultValue:=False)>
        Protected m_BillServiceFeesAlways As Boolean

        ''' <summary>
        ''' Unlike the start and end dates, its DataField has no second argument. It is stored
        ''' separately from PayPlanEndDate, and nothing here relates the two.
        ''' </summary>
        <DataField("payplan_expiration_date"),
         DataMember(Name:="PayPlanExpirationDate", EmitDefaultValue:=False)>
        Protected m_PayPlanExpirationDate As Date

        ''' <summary>
        ''' A Byte defaults to 0, so id 0 is never written to a data-contract message. The largest
        ''' id it can store is 255.
        ''' </summary>
        <DataField("billingpayplanusagetype_id"),
         DataMember(Name:="BillingPayPlanUsageTypeId", EmitDefaultValue:=False)>
        Protected m_BillingPayPlanUsageTypeId As Byte

        ''' <summary>
        ''' A Decimal column separate from LateFee, so a plan can carry different values in the two.
        ''' </summary>
        <DataField("account_late_fee"),
         DataMember(Name:="AccountLateFee", EmitDefaultValue:=False)>
        Protected m_AccountLateFee As Decimal

        ''' <summary>
        ''' The column account_NSF_fee is the only column name here with capital letters. Keep its
        ''' exact text when editing the DataField.
        ''' </summary>
        <DataField("account_NSF_fee"),
         DataMember(Name:="AccountNSFFee", EmitDefaultValue:=False)>
        Protected m_AccountNSFFee As Decimal

        ''' <summary>
        ''' The wire name ApplyAccountServiceCharge and the column apply_accountschg_to_one_policy
        ''' differ.
        ''' </summary>
        <DataField("apply_accountschg_to_one_policy"),
         DataMember(Name:="ApplyAccountServiceCharge", EmitDefaultValue:=False)>
        Protected m_ApplyAccountServiceCharge As Boolean

        ''' <summary>
        ''' Its own Boolean column. VariableEquityDays and VariableInstallment2ScheduleDays are
        ''' stored regardless of its value.
        ''' </summary>
        <DataField("variable_down_payment"),
         DataMember(Name:="VariableDownPayment", EmitDefaultValue:=False)>
        Protected m_VariableDownPayment As Boolean

        ''' <summary>
        ''' Int16 days, so arithmetic with Integer values widens to Integer. Storing a result back
        ''' here narrows it again.
        ''' </summary>
        <DataField("variable_equity_days"),
         DataMember(Name:="VariableEquityDays", EmitDefaultValue:=False)>
        Protected m_VariableEquityDays As Int16

        ''' <summary>
        ''' The digit 2 is part of the field, column and wire names. Keep it when searching for or
        ''' renaming this member.
        ''' </summary>
        <DataField("variable_installment2_schedule_days"),
         DataMember(Name:="VariableInstallment2ScheduleDays", EmitDefaultValue:=False)>
        Protected m_VariableInstallment2ScheduleDays As Int16

        ''' <summary>
        ''' This field is not handled by the serialization hooks below. Unlike the five description
        ''' strings, it can be Nothing after deserialization, and whitespace-only text is sent as
        ''' is.
        ''' </summary>
        <DataField("notification_message"),
         DataMember(Name:="NotificationMessage", EmitDefaultValue:=False)>
        Protected m_NotificationMessage As String

        ''' <summary>
        ''' A Boolean column. Its wire name repeats the word Premium twice, exactly as written in
        ''' the DataMember.
        ''' </summary>
        <DataField("spread_additional_premium_audit_premium"),
         DataMember(Name:="SpreadAdditionalPremiumAuditPremium", EmitDefaultValue:=False)>
        Protected m_SpreadAdditionalPremiumAuditPremium As Boolean

        ''' <summary>
        ''' Separate from LegalNoticeDays. Setting either leaves the other unchanged.
        ''' </summary>
        <DataField("initial_legal_days"),
         DataMember(Name:="InitialLegalDays", EmitDefaultValue:=False)>
        Protected m_InitialLegalDays As Integer

        ''' <summary>
        ''' Separate from CancelDays and NewBusinessFlatCancelDays. These are three distinct columns
        ''' with no link in this class.
        ''' </summary>
        <DataField("initial_cancel_days"),
         DataMember(Name:="InitialCancelDays", EmitDefaultValue:=False)>
        Protected m_InitialCancelDays As Integer

        ''' <summary>
        ''' This is Integer, unlike the Decimal RenewalThreshold and NewBusinessThreshold, so only
        ''' whole values can be stored.
        ''' </summary>
        <DataField("initial_cancellation_threshold"),
         DataMember(Name:="InitialCancellationThreshold", EmitDefaultValue:=False)>
        Protected m_InitialCancellationThreshold As Integer

        ''' <summary>
        ''' Decimal, while InitialCancellationThreshold is Integer. Copying 10.5 from here into that
        ''' field rounds to 10, because VB rounds half to even.
        ''' </summary>
        <DataField("renewal_threshold"),
         DataMember(Name:="RenewalThreshold", EmitDefaultValue:=False)>
        Protected m_RenewalThreshold As Decimal

        ''' <summary>
        ''' Its own Boolean column. Only True is written to a data-contract message.
        ''' </summary>
        <DataField("monthly_billing"),
         DataMember(Name:="MonthlyBilling", EmitDefaultValue:=False)>
        Protected m_MonthlyBilling As Boolean

        ''' <summary>
        ''' The wire name ends in Option, but the column eft_token_decline_notice does not.
        ''' </summary>
        <DataField("eft_token_decline_notice"),
         DataMember(Name:="EFTTokenDeclineNoticeOption", EmitDefaultValue:=False)>
        Protected m_EFTTokenDeclineNoticeOption As Boolean

        ''' <summary>
        ''' The column combine_invoice_legal_notice lacks the word and that the wire name
        ''' CombineInvoiceAndLegalNotice contains.
        ''' </summary>
        <DataField("combine_invoice_legal_notice"),
         DataMember(Name:="CombineInvoiceAndLegalNotice", EmitDefaultValue:=False)>
        Protected m_CombineInvoiceAndLegalNotice As Boolean

        ''' <summary>
        ''' Its DataField passes False as a second argument, like the collection fields.
        ''' </summary>
        <DataField("requires_authorization", False),
         DataMember(Name:="RequiresAuthorization", EmitDefaultValue:=False)>
        Protected m_RequiresAuthorization As Boolean

        ''' <summary>
        ''' An Integer type id, in a column separate from NewBusinessThreshold and the new-business
        ''' day counts.
        ''' </summary>
        <DataField("newbusinessoptiontype_id"),
         DataMember(Name:="NewBusinessOptionTypeId", EmitDefaultValue:=False)>
        Protected m_NewBusinessOptionTypeId As Integer

        ''' <summary>
        ''' Decimal like RenewalThreshold, so fractional thresholds such as 10.5 are kept exactly.
        ''' </summary>
        <DataField("new_business_threshold"),
         DataMember(Name:="NewBusinessThreshold", EmitDefaultValue:=False)>
        Protected m_NewBusinessThreshold As Decimal

        ''' <summary>
        ''' Int16 days, in a column separate from NewBusinessFlatCancelDays.
        ''' </summary>
        <DataField("new_business_notice_days"),
         DataMember(Name:="NewBusinessNoticeDays", EmitDefaultValue:=False)>
        Protected m_NewBusinessNoticeDays As Int16

        ''' <summary>
        ''' Int16 days. Converting from the Integer CancelDays needs the value to fit this type.
        ''' </summary>
        <DataField("new_business_flat_cancel_days"),
         DataMember(Name:="NewBusinessFlatCancelDays", EmitDefaultValue:=False)>
        Protected m_NewBusinessFlatCancelDays As Int16

        ''' <summary>
        ''' The wire name spells Schg with a lowercase c, h and g, while other members use SChg.
        ''' Wire names are case-sensitive, so keep HandleFirstSchgOnFullyPaid exactly as written.
        ''' </summary>
        <DataField("handle_first_schg_on_fully_paid"),
         DataMember(Name:="HandleFirstSchgOnFullyPaid", EmitDefaultValue:=False)>
        Protected m_HandleFirstSchgOnFullyPaid As Boolean

        ''' <summary>
        ''' A plain Integer id that reads 0 until set.
        ''' </summary>
        <DataField("deductiondaytype_id"),
         DataMember(Name:="DeductionDayTypeId", EmitDefaultValue:=False)>
        Protected m_DeductionDayTypeId As Integer

        ''' <summary>
        ''' The last mapped field. A new field added after it still goes out in alphabetical order
        ''' by wire name, not at the end of the message.
        ''' </summary>
        <DataField("handle_variable_installment_fee"),
         DataMember(Name:="HandleVariableInstallmentFee", EmitDefaultValue:=False)>
        Protected m_HandleVariableInstallmentFee As Boolean


        ''' <summary>
        ''' Every property below follows one pattern. The getter returns the field directly, and the
        ''' setter goes through SetFieldValue with the field, the new value, a member name and True.
        ''' The third argument is the name reported for the change.
        ''' </summary>
        Public Property [RescissionOption] As Integer
            Get
                ' Reads the field with no side effect, unlike the BillingPayPlanId getter.
                Return m_RescissionOption
            End Get
            Set(value As Integer)
                ' The compiler does not check the name string. A rename of the property must
                ' update this text by hand, or the change is reported under the old name.
                SetFieldValue(m_RescissionOption, value, "RescissionOption", True)
            End Set
        End Property

        Public Property [Description] As String
            Get
                ' This can return Nothing, "", or text depending on whether the instance has been
                ' through serialization. Callers testing for content should use
                ' String.IsNullOrEmpty or IsNullOrWhiteSpace rather than comparing to "".
                Return m_Description
            End Get
            Set(value As String)
                ' Text such as "   " is stored unchanged here. Blank text is only cleared when the
                ' object is serialized.
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property [NewBusRenLeadDays] As Integer
            Get
                Return m_NewBusRenLeadDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_NewBusRenLeadDays, value, "NewBusRenLeadDays", True)
            End Set
        End Property

        Public Property [BillingRoundToId] As Integer
            Get
                Return m_BillingRoundToId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingRoundToId, value, "BillingRoundToId", True)
            End Set
        End Property

        Public Property [Package] As Boolean
            Get
                Return m_Package
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Package, value, "Package", True)
            End Set
        End Property

        Public Property [InvoiceNoPrintDays] As Integer
            Get
                Return m_InvoiceNoPrintDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_InvoiceNoPrintDays, value, "InvoiceNoPrintDays", True)
            End Set
        End Property

        Public Property [NsfChargeAmount] As Decimal
            Get
                ' Decimal is a value type, so the caller gets a copy. Changing that copy does not
                ' affect the field.
                Return m_NsfChargeAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_NsfChargeAmount, value, "NsfChargeAmount", True)
            End Set
        End Property

        Public Property [BillingPayPlanTypeId] As Integer
            Get
                Return m_BillingPayPlanTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingPayPlanTypeId, value, "BillingPayPlanTypeId", True)
            End Set
        End Property

        Public Property [PrintRefundChecks] As Boolean
            Get
                Return m_PrintRefundChecks
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PrintRefundChecks, value, "PrintRefundChecks", True)
            End Set
        End Property

        ''' <summary>
        ''' This getter never returns Nothing, because the first read stores a new IdValue in the
        ''' field. A read therefore changes state. Once the IdValue exists, the field is no longer
        ''' Nothing, so EmitDefaultValue:=False no longer omits it and it is written to the message.
        ''' </summary>
        Public Property [BillingPayPlanId] As IdValue
            Get
                ' Checked on every read. A Nothing stored through the setter, or left by a message
                ' that omitted the member, is replaced here on the next access.
                If m_BillingPayPlanId Is Nothing Then
                    ' The new IdValue goes straight into the field, not through SetFieldValue, so
                    ' its creation is not reported as a change.
                    m_BillingPayPlanId = New IdValue()
                End If
                ' Returns the same instance on every call. IdValue is a reference type, since it
                ' is tested with Is Nothing, so members changed on the returned object alter this
                ' object's id without passing through the setter.
                Return m_BillingPayPlanId
            End Get
            Set(value As IdValue)
                ' The setter does not create an IdValue. Nothing can be stored and stays until the
                ' next read replaces it.
                SetFieldValue(m_BillingPayPlanId, value, "BillingPayPlanId", True)
            End Set
        End Property

        Public Property [RescissionDays] As Integer
            Get
                Return m_RescissionDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_RescissionDays, value, "RescissionDays", True)
            End Set
        End Property

        Public Property [BillingBasis] As Integer
            Get
                Return m_BillingBasis
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingBasis, value, "BillingBasis", True)
            End Set
        End Property

        Public Property [InitialServiceCharge] As Integer
            Get
                Return m_InitialServiceCharge
            End Get
            Set(value As Integer)
                SetFieldValue(m_InitialServiceCharge, value, "InitialServiceCharge", True)
            End Set
        End Property

        Public Property [DueDays] As Integer
            Get
                Return m_DueDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_DueDays, value, "DueDays", True)
            End Set
        End Property

        Public Property [LeadDays] As Integer
            Get
                Return m_LeadDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_LeadDays, value, "LeadDays", True)
            End Set
        End Property

        Public Property [SpreadMChgByInstallPercent] As Boolean
            Get
                Return m_SpreadMChgByInstallPercent
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SpreadMChgByInstallPercent, value, "SpreadMChgByInstallPercent", True)
            End Set
        End Property

        Public Property [LegalNoticeDays] As Integer
            Get
                Return m_LegalNoticeDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_LegalNoticeDays, value, "LegalNoticeDays", True)
            End Set
        End Property

        Public Property [BillingInstallmentDetailTypeId] As Integer
            Get
                Return m_BillingInstallmentDetailTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingInstallmentDetailTypeId, value, "BillingInstallmentDetailTypeId", True)
            End Set
        End Property

        Public Property [ReminderNoticeDays] As Integer
            Get
                Return m_ReminderNoticeDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_ReminderNoticeDays, value, "ReminderNoticeDays", True)
            End Set
        End Property

        Public Property [NumInstalls] As Integer
            Get
                Return m_NumInstalls
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumInstalls, value, "NumInstalls", True)
            End Set
        End Property

        Public Property [EndorsementDueDays] As Integer
            Get
                Return m_EndorsementDueDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_EndorsementDueDays, value, "EndorsementDueDays", True)
            End Set
        End Property

        Public Property [CalcInstallsFromExpDate] As Boolean
            Get
                Return m_CalcInstallsFromExpDate
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CalcInstallsFromExpDate, value, "CalcInstallsFromExpDate", True)
            End Set
        End Property

        Public Property [EndorsementOption] As Integer
            Get
                Return m_EndorsementOption
            End Get
            Set(value As Integer)
                SetFieldValue(m_EndorsementOption, value, "EndorsementOption", True)
            End Set
        End Property

        Public Property [CancelDays] As Integer
            Get
                Return m_CancelDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_CancelDays, value, "CancelDays", True)
            End Set
        End Property

        Public Property [CancelOption] As Integer
            Get
                Return m_CancelOption
            End Get
            Set(value As Integer)
                SetFieldValue(m_CancelOption, value, "CancelOption", True)
            End Set
        End Property

        Public Property [BillingInstallmentTypeId] As Integer
            Get
                Return m_BillingInstallmentTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingInstallmentTypeId, value, "BillingInstallmentTypeId", True)
            End Set
        End Property

        Public Property [RollOnlyOneMChg] As Boolean
            Get
                Return m_RollOnlyOneMChg
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RollOnlyOneMChg, value, "RollOnlyOneMChg", True)
            End Set
        End Property

        Public Property [MinimumCancelBalance] As Decimal
            Get
                Return m_MinimumCancelBalance
            End Get
            Set(value As Decimal)
                SetFieldValue(m_MinimumCancelBalance, value, "MinimumCancelBalance", True)
            End Set
        End Property

        Public Property [MinimumInvoiceAmount] As Decimal
            Get
                Return m_MinimumInvoiceAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_MinimumInvoiceAmount, value, "MinimumInvoiceAmount", True)
            End Set
        End Property

        Public Property [ReminderNoticeOption] As Integer
            Get
                Return m_ReminderNoticeOption
            End Get
            Set(value As Integer)
                SetFieldValue(m_ReminderNoticeOption, value, "ReminderNoticeOption", True)
            End Set
        End Property

        Public Property [LegalNoticeOption] As Integer
            Get
                Return m_LegalNoticeOption
            End Get
            Set(value As Integer)
                SetFieldValue(m_LegalNoticeOption, value, "LegalNoticeOption", True)
            End Set
        End Property

        Public Property [OnCancelCreditFutureRenewalMChgs] As Boolean
            Get
                Return m_OnCancelCreditFutureRenewalMChgs
            End Get
            Set(value As Boolean)
                SetFieldValue(m_OnCancelCreditFutureRenewalMChgs, value, "OnCancelCreditFutureRenewalMChgs", True)
            End Set
        End Property

        Public Property [RollOnlyOneSChg] As Boolean
            Get
                Return m_RollOnlyOneSChg
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RollOnlyOneSChg, value, "RollOnlyOneSChg", True)
            End Set
        End Property

        Public Property [CancelDelay] As Integer
            Get
                Return m_CancelDelay
            End Get
            Set(value As Integer)
                SetFieldValue(m_CancelDelay, value, "CancelDelay", True)
            End Set
        End Property

        Public Property [OnCancelCreditFutureRenewalSChgs] As Boolean
            Get
                Return m_OnCancelCreditFutureRenewalSChgs
            End Get
            Set(value As Boolean)
                SetFieldValue(m_OnCancelCreditFutureRenewalSChgs, value, "OnCancelCreditFutureRenewalSChgs", True)
            End Set
        End Property

        Public Property [GenerateLegalNoticeOnNSF] As Integer
            Get
                Return m_GenerateLegalNoticeOnNSF
            End Get
            Set(value As Integer)
                SetFieldValue(m_GenerateLegalNoticeOnNSF, value, "GenerateLegalNoticeOnNSF", True)
            End Set
        End Property

        Public Property [SuppressInitialSChgIfBalanceLessThanMinInvAmt] As Boolean
            Get
                Return m_SuppressInitialSChgIfBalanceLessThanMinInvAmt
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SuppressInitialSChgIfBalanceLessThanMinInvAmt, value, "SuppressInitialSChgIfBalanceLessThanMinInvAmt", True)
            End Set
        End Property

        Public Property [RenewalOption] As Integer
            Get
                Return m_RenewalOption
            End Get
            Set(value As Integer)
                SetFieldValue(m_RenewalOption, value, "RenewalOption", True)
            End Set
        End Property

        Public Property [UseRenewalOptionForABT] As Boolean
            Get
                Return m_UseRenewalOptionForABT
            End Get
            Set(value As Boolean)
                SetFieldValue(m_UseRenewalOptionForABT, value, "UseRenewalOptionForABT", True)
            End Set
        End Property

        Public Property [RenewalExpirationNotice] As Integer
            Get
                Return m_RenewalExpirationNotice
            End Get
            Set(value As Integer)
                SetFieldValue(m_RenewalExpirationNotice, value, "RenewalExpirationNotice", True)
            End Set
        End Property

        Public Property [SpreadAdditionalDueDays] As Integer
            Get
                Return m_SpreadAdditionalDueDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_SpreadAdditionalDueDays, value, "SpreadAdditionalDueDays", True)
            End Set
        End Property

        Public Property [PaymentTypeId] As Integer
            Get
                Return m_PaymentTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PaymentTypeId, value, "PaymentTypeId", True)
            End Set
        End Property

        Public Property [UseDueDays] As Boolean
            Get
                Return m_UseDueDays
            End Get
            Set(value As Boolean)
                SetFieldValue(m_UseDueDays, value, "UseDueDays", True)
            End Set
        End Property

        Public Property [LateFee] As Decimal
            Get
                Return m_LateFee
            End Get
            Set(value As Decimal)
                SetFieldValue(m_LateFee, value, "LateFee", True)
            End Set
        End Property

        Public Property [UploadDscr] As String
            Get
                ' Returns "" on a new instance because of the initializer. The other four hooked
                ' strings start as Nothing.
                Return m_UploadDscr
            End Get
            Set(value As String)
                ' Nothing can be stored here. It lasts until the next serialization pass, which
                ' turns it into "".
                SetFieldValue(m_UploadDscr, value, "UploadDscr", True)
            End Set
        End Property

        Public Property [PayDividends] As Boolean
            Get
                Return m_PayDividends
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PayDividends, value, "PayDividends", True)
            End Set
        End Property

        Public Property [SpreadPayPlanChanges] As Boolean
            Get
                Return m_SpreadPayPlanChanges
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SpreadPayPlanChanges, value, "SpreadPayPlanChanges", True)
            End Set
        End Property

        Public Property [CopyPayPlan] As Boolean
            Get
                Return m_CopyPayPlan
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CopyPayPlan, value, "CopyPayPlan", True)
            End Set
        End Property

        Public Property [CopiedPayPlanId] As Long
            Get
                ' The only Long getter. Assigning its result to an Integer variable needs a
                ' conversion that fails above 2,147,483,647.
                Return m_CopiedPayPlanId
            End Get
            Set(value As Long)
                ' The parameter is Long, so an Integer argument widens implicitly without loss.
                SetFieldValue(m_CopiedPayPlanId, value, "CopiedPayPlanId", True)
            End Set
        End Property

        ''' <summary>
        ''' The property, field and wire name all spell Payplan with a lowercase p, unlike
        ''' BillingPayPlanTypeId. Keep both spellings as they are.
        ''' </summary>
        Public Property [BillingPayplanTypeDscr] As String
            Get
                Return m_BillingPayplanTypeDscr
            End Get
            Set(value As String)
                SetFieldValue(m_BillingPayplanTypeDscr, value, "BillingPayplanTypeDscr", True)
            End Set
        End Property

        Public Property [CollectionNoticeOption] As Integer
            Get
                Return m_CollectionNoticeOption
            End Get
            Set(value As Integer)
                SetFieldValue(m_CollectionNoticeOption, value, "CollectionNoticeOption", True)
            End Set
        End Property

        Public Property [CollectionNoticeDays] As Integer
            Get
                Return m_CollectionNoticeDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_CollectionNoticeDays, value, "CollectionNoticeDays", True)
            End Set
        End Property

        Public Property [CollectionWaiveOption] As Boolean
            Get
                Return m_CollectionWaiveOption
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CollectionWaiveOption, value, "CollectionWaiveOption", True)
            End Set
        End Property

        Public Property [CollectionWaiveDays] As Integer
            Get
                Return m_CollectionWaiveDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_CollectionWaiveDays, value, "CollectionWaiveDays", True)
            End Set
        End Property

        Public Property [CollectionWaiveAmount] As Decimal
            Get
                Return m_CollectionWaiveAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CollectionWaiveAmount, value, "CollectionWaiveAmount", True)
            End Set
        End Property

        Public Property [RequiresRerate] As Boolean
            Get
                Return m_RequiresRerate
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RequiresRerate, value, "RequiresRerate", True)
            End Set
        End Property

        Public Property [InstallmentsWithinTerm] As Boolean
            Get
                Return m_InstallmentsWithinTerm
            End Get
            Set(value As Boolean)
                SetFieldValue(m_InstallmentsWithinTerm, value, "InstallmentsWithinTerm", True)
            End Set
        End Property

        Public Property [SuppressInvoicesOnCancels] As Boolean
            Get
                Return m_SuppressInvoicesOnCancels
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SuppressInvoicesOnCancels, value, "SuppressInvoicesOnCancels", True)
            End Set
        End Property

        Public Property [SuppressInvoiceCancelDays] As Integer
            Get
                Return m_SuppressInvoiceCancelDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_SuppressInvoiceCancelDays, value, "SuppressInvoiceCancelDays", True)
            End Set
        End Property

        Public Property [DueDateVarianceDays] As Integer
            Get
                Return m_DueDateVarianceDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_DueDateVarianceDays, value, "DueDateVarianceDays", True)
            End Set
        End Property

        Public Property [PayPlanStartDate] As Date
            Get
                ' Returns Date.MinValue when unset. In VB, PayPlanStartDate = Nothing is True in
                ' that case, because Nothing for a Date means its default value.
                Return m_PayPlanStartDate
            End Get
            Set(value As Date)
                ' Assigning Nothing to this Date property stores Date.MinValue. That value is then
                ' left out of a data-contract message.
                SetFieldValue(m_PayPlanStartDate, value, "PayPlanStartDate", True)
            End Set
        End Property

        Public Property [PayPlanEndDate] As Date
            Get
                Return m_PayPlanEndDate
            End Get
            Set(value As Date)
                SetFieldValue(m_PayPlanEndDate, value, "PayPlanEndDate", True)
            End Set
        End Property

        Public Property [FilingLegalNoticeDays] As Int16
            Get
                Return m_FilingLegalNoticeDays
            End Get
            Set(value As Int16)
                ' The parameter is Int16. With Option Strict On, a caller holding an Integer must
                ' convert explicitly. With it Off, the conversion happens at the call site and can
                ' throw before this line runs.
                SetFieldValue(m_FilingLegalNoticeDays, value, "FilingLegalNoticeDays", True)
            End Set
        End Property

        Public Property [FilingCancelDays] As Int16
            Get
                Return m_FilingCancelDays
            End Get
            Set(value As Int16)
                SetFieldValue(m_FilingCancelDays, value, "FilingCancelDays", True)
            End Set
        End Property

        Public Property [CreditCardDeclineNoticeOption] As Boolean
            Get
                Return m_CreditCardDeclineNoticeOption
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CreditCardDeclineNoticeOption, value, "CreditCardDeclineNoticeOption", True)
            End Set
        End Property

        Public Property [CreditCardDeclineNoticeDays] As Integer
            Get
                Return m_CreditCardDeclineNoticeDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_CreditCardDeclineNoticeDays, value, "CreditCardDeclineNoticeDays", True)
            End Set
        End Property

        Public Property [CreateSpecialInstallmentOnEFTSpreads] As Boolean
            Get
                Return m_CreateSpecialInstallmentOnEFTSpreads
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CreateSpecialInstallmentOnEFTSpreads, value, "CreateSpecialInstallmentOnEFTSpreads", True)
            End Set
        End Property

        ''' <summary>
        ''' Byte. A caller passing an Integer above 255 or below 0 gets OverflowException at the
        ''' conversion, before SetFieldValue runs.
        ''' </summary>
        Public Property [SpecialInstallmentDays] As Byte
            Get
                Return m_SpecialInstallmentDays
            End Get
            Set(value As Byte)
                SetFieldValue(m_SpecialInstallmentDays, value, "SpecialInstallmentDays", True)
            End Set
        End Property

        Public Property [InternalDescription] As String
            Get
                ' Returns Nothing on a new instance until it is set or a serialization pass turns
                ' it into "".
                Return m_InternalDescription
            End Get
            Set(value As String)
                SetFieldValue(m_InternalDescription, value, "InternalDescription", True)
            End Set
        End Property

        Public Property [PayplanAbbreviation] As String
            Get
                ' Like InternalDescription, this may be Nothing before any serialization pass and
                ' "" after one.
                Return m_PayplanAbbreviation
            End Get
            Set(value As String)
                SetFieldValue(m_PayplanAbbreviation, value, "PayplanAbbreviation", True)
            End Set
        End Property

        Public Property [SChgPolicyDetailSettingsID] As Integer
            Get
                Return m_SChgPolicyDetailSettingsID
            End Get
            Set(value As Integer)
                SetFieldValue(m_SChgPolicyDetailSettingsID, value, "SChgPolicyDetailSettingsID", True)
            End Set
        End Property

        Public Property [LateFeePolicyDetailSettingsID] As Integer
            Get
                Return m_LateFeePolicyDetailSettingsID
            End Get
            Set(value As Integer)
                SetFieldValue(m_LateFeePolicyDetailSettingsID, value, "LateFeePolicyDetailSettingsID", True)
            End Set
        End Property

        Public Property [NSFFeePolicyDetailSettingsID] As Integer
            Get
                Return m_NSFFeePolicyDetailSettingsID
            End Get
            Set(value As Integer)
                SetFieldValue(m_NSFFeePolicyDetailSettingsID, value, "NSFFeePolicyDetailSettingsID", True)
            End Set
        End Property

        Public Property [InvoiceReminderNoticeOption] As Boolean
            Get
                Return m_InvoiceReminderNoticeOption
            End Get
            Set(value As Boolean)
                SetFieldValue(m_InvoiceReminderNoticeOption, value, "InvoiceReminderNoticeOption", True)
            End Set
        End Property

        Public Property [InvoiceReminderNoticeDays] As Byte
            Get
                ' Returns a Byte. In VB, adding two Byte values gives a Byte, so a sum such as 200
                ' + 100 can overflow unless one side is widened first.
                Return m_InvoiceReminderNoticeDays
            End Get
            Set(value As Byte)
                SetFieldValue(m_InvoiceReminderNoticeDays, value, "InvoiceReminderNoticeDays", True)
            End Set
        End Property

        Public Property [BillingStateFilingTypeID] As Byte
            Get
                Return m_BillingStateFilingTypeID
            End Get
            Set(value As Byte)
                SetFieldValue(m_BillingStateFilingTypeID, value, "BillingStateFilingTypeID", True)
            End Set
        End Property

        Public Property [BillServiceFeesAlways] As Boolean
            Get
                Return m_BillServiceFeesAlways
            End Get
            Set(value As Boolean)
                SetFieldValue(m_BillServiceFeesAlways, value, "BillServiceFeesAlways", True)
            End Set
        End Property

        Public Property [PayPlanExpirationDate] As Date
            Get
                ' Returns Date.MinValue when unset, exactly like PayPlanStartDate and
                ' PayPlanEndDate.
                Return m_PayPlanExpirationDate
            End Get
            Set(value As Date)
                SetFieldValue(m_PayPlanExpirationDate, value, "PayPlanExpirationDate", True)
            End Set
        End Property

        Public Property [BillingPayPlanUsageTypeId] As Byte
            Get
                Return m_BillingPayPlanUsageTypeId
            End Get
            Set(value As Byte)
                SetFieldValue(m_BillingPayPlanUsageTypeId, value, "BillingPayPlanUsageTypeId", True)
            End Set
        End Property

        Public Property [AccountLateFee] As Decimal
            Get
                Return m_AccountLateFee
            End Get
            Set(value As Decimal)
                SetFieldValue(m_AccountLateFee, value, "AccountLateFee", True)
            End Set
        End Property

        Public Property [AccountNSFFee] As Decimal
            Get
                Return m_AccountNSFFee
            End Get
            Set(value As Decimal)
                SetFieldValue(m_AccountNSFFee, value, "AccountNSFFee", True)
            End Set
        End Property

        Public Property [ApplyAccountServiceCharge] As Boolean
            Get
                Return m_ApplyAccountServiceCharge
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ApplyAccountServiceCharge, value, "ApplyAccountServiceCharge", True)
            End Set
        End Property

        Public Property [VariableDownPayment] As Boolean
            Get
                Return m_VariableDownPayment
            End Get
            Set(value As Boolean)
                SetFieldValue(m_VariableDownPayment, value, "VariableDownPayment", True)
            End Set
        End Property

        Public Property [VariableEquityDays] As Int16
            Get
                Return m_VariableEquityDays
            End Get
            Set(value As Int16)
                SetFieldValue(m_VariableEquityDays, value, "VariableEquityDays", True)
            End Set
        End Property

        Public Property [VariableInstallment2ScheduleDays] As Int16
            Get
                Return m_VariableInstallment2ScheduleDays
            End Get
            Set(value As Int16)
                SetFieldValue(m_VariableInstallment2ScheduleDays, value, "VariableInstallment2ScheduleDays", True)
            End Set
        End Property

        Public Property [NotificationMessage] As String
            Get
                ' This can return Nothing even after deserialization. Check for Nothing before
                ' calling string members such as Trim.
                Return m_NotificationMessage
            End Get
            Set(value As String)
                ' Blank text such as "  " is stored here and sent unchanged, because no
                ' serialization hook touches this field.
                SetFieldValue(m_NotificationMessage, value, "NotificationMessage", True)
            End Set
        End Property

        Public Property [SpreadAdditionalPremiumAuditPremium] As Boolean
            Get
                Return m_SpreadAdditionalPremiumAuditPremium
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SpreadAdditionalPremiumAuditPremium, value, "SpreadAdditionalPremiumAuditPremium", True)
            End Set
        End Property

        Public Property [InitialLegalDays] As Integer
            Get
                Return m_InitialLegalDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_InitialLegalDays, value, "InitialLegalDays", True)
            End Set
        End Property

        Public Property [InitialCancelDays] As Integer
            Get
                Return m_InitialCancelDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_InitialCancelDays, value, "InitialCancelDays", True)
            End Set
        End Property

        Public Property [InitialCancellationThreshold] As Integer
            Get
                ' Returns an Integer. Code comparing it with the Decimal thresholds widens it to
                ' Decimal with no loss.
                Return m_InitialCancellationThreshold
            End Get
            Set(value As Integer)
                SetFieldValue(m_InitialCancellationThreshold, value, "InitialCancellationThreshold", True)
            End Set
        End Property

        Public Property [RenewalThreshold] As Decimal
            Get
                Return m_RenewalThreshold
            End Get
            Set(value As Decimal)
                SetFieldValue(m_RenewalThreshold, value, "RenewalThreshold", True)
            End Set
        End Property

        Public Property [MonthlyBilling] As Boolean
            Get
                Return m_MonthlyBilling
            End Get
            Set(value As Boolean)
                SetFieldValue(m_MonthlyBilling, value, "MonthlyBilling", True)
            End Set
        End Property

        Public Property [EFTTokenDeclineNoticeOption] As Boolean
            Get
                Return m_EFTTokenDeclineNoticeOption
            End Get
            Set(value As Boolean)
                SetFieldValue(m_EFTTokenDeclineNoticeOption, value, "EFTTokenDeclineNoticeOption", True)
            End Set
        End Property

        Public Property [CombineInvoiceAndLegalNotice] As Boolean
            Get
                Return m_CombineInvoiceAndLegalNotice
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CombineInvoiceAndLegalNotice, value, "CombineInvoiceAndLegalNotice", True)
            End Set
        End Property

        Public Property [RequiresAuthorization] As Boolean
            Get
                Return m_RequiresAuthorization
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RequiresAuthorization, value, "RequiresAuthorization", True)
            End Set
        End Property

        Public Property [NewBusinessOptionTypeId] As Integer
            Get
                Return m_NewBusinessOptionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NewBusinessOptionTypeId, value, "NewBusinessOptionTypeId", True)
            End Set
        End Property

        Public Property [NewBusinessThreshold] As Decimal
            Get
                Return m_NewBusinessThreshold
            End Get
            Set(value As Decimal)
                SetFieldValue(m_NewBusinessThreshold, value, "NewBusinessThreshold", True)
            End Set
        End Property

        Public Property [NewBusinessNoticeDays] As Int16
            Get
                Return m_NewBusinessNoticeDays
            End Get
            Set(value As Int16)
                SetFieldValue(m_NewBusinessNoticeDays, value, "NewBusinessNoticeDays", True)
            End Set
        End Property

        Public Property [NewBusinessFlatCancelDays] As Int16
            Get
                Return m_NewBusinessFlatCancelDays
            End Get
            Set(value As Int16)
                SetFieldValue(m_NewBusinessFlatCancelDays, value, "NewBusinessFlatCancelDays", True)
            End Set
        End Property

        Public Property [HandleFirstSchgOnFullyPaid] As Boolean
            Get
                Return m_HandleFirstSchgOnFullyPaid
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HandleFirstSchgOnFullyPaid, value, "HandleFirstSchgOnFullyPaid", True)
            End Set
        End Property

        Public Property [DeductionDayTypeId] As Integer
            Get
                Return m_DeductionDayTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_DeductionDayTypeId, value, "DeductionDayTypeId", True)
            End Set
        End Property

        Public Property [HandleVariableInstallmentFee] As Boolean
            Get
                Return m_HandleVariableInstallmentFee
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HandleVariableInstallmentFee, value, "HandleVariableInstallmentFee", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the object is written. It is honored both by DataContractSerializer and
        ''' by the formatters that use Serializable. Whitespace-only descriptions are set to Nothing
        ''' so that EmitDefaultValue:=False leaves them out of the message instead of sending blank
        ''' text. For example, a Description of "   " is not sent, and the receiver reads it as
        ''' empty text. The serializer finds this method by its attribute, so Friend access is
        ''' enough.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' This changes the live object being written. Until OnSerializedMethod runs, these
            ' five fields hold Nothing. If writing throws first, they are left as Nothing.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            ' m_UploadDscr starts as String.Empty from its initializer, and IsNullOrWhiteSpace
            ' counts "" as blank. A new instance that never set UploadDscr therefore sends nothing
            ' for it.
            If String.IsNullOrWhiteSpace(m_UploadDscr) Then m_UploadDscr = Nothing
            ' Tabs and line breaks count as whitespace too, so "\t" is cleared. Text with at least
            ' one other character, such as " A ", is sent as is, with its spaces kept.
            If String.IsNullOrWhiteSpace(m_BillingPayplanTypeDscr) Then m_BillingPayplanTypeDscr = Nothing
            ' Each check touches only its own field, so any mix of blank and filled descriptions
            ' is handled field by field.
            If String.IsNullOrWhiteSpace(m_InternalDescription) Then m_InternalDescription = Nothing
            ' The order of these five lines does not matter, since none reads a field another one
            ' writes.
            If String.IsNullOrWhiteSpace(m_PayplanAbbreviation) Then m_PayplanAbbreviation = Nothing
        End Sub

        ''' <summary>
        ''' Restores the fields cleared before writing, but as empty text, so whitespace-only
        ''' content is not kept. For example, "   " before serializing becomes "" afterwards on the
        ''' sending object as well. This list of five fields must match the lists in
        ''' OnSerializingMethod and OnDeserializedMethod. A field added to only one list ends up
        ''' Nothing on one side.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Also turns a field that was already Nothing before writing into empty text. After
            ' any successful serialization, Description is therefore never Nothing, even on an
            ' instance that started with Nothing.
            If m_Description Is Nothing Then m_Description = String.Empty
            ' Because of the initializer, this matters only when UploadDscr was blank before
            ' writing or was set to Nothing through the setter.
            If m_UploadDscr Is Nothing Then m_UploadDscr = String.Empty
            ' Restores BillingPayplanTypeDscr as "" whether it was cleared above or was already
            ' Nothing. Its original whitespace is not brought back.
            If m_BillingPayplanTypeDscr Is Nothing Then m_BillingPayplanTypeDscr = String.Empty
            ' Same rule for InternalDescription: after a successful write it is either its
            ' original non-blank text or "".
            If m_InternalDescription Is Nothing Then m_InternalDescription = String.Empty
            ' Must stay in step with the PayplanAbbreviation lines in the other two hooks, or this
            ' field is left Nothing on one side.
            If m_PayplanAbbreviation Is Nothing Then m_PayplanAbbreviation = String.Empty
        End Sub

        ''' <summary>
        ''' Members omitted from the message, because they were Nothing or blank when sent, arrive
        ''' as Nothing, and field initializers did not run. This sets the five strings to empty
        ''' text, so callers can rely on them being non-Nothing after deserialization.
        ''' NotificationMessage gets no such treatment.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A received "   " cannot occur here for these fields, since the sender drops blank
            ' text. What arrives is either real text or Nothing, and Nothing becomes "".
            If m_Description Is Nothing Then m_Description = String.Empty
            ' Field initializers did not run on this instance. Without this line, an omitted
            ' UploadDscr would read as Nothing here, while a newly constructed instance reads it
            ' as "".
            If m_UploadDscr Is Nothing Then m_UploadDscr = String.Empty
            ' Under BinaryFormatter a cleared field is written as a null rather than left out. It
            ' also arrives as Nothing and is turned into "" here.
            If m_BillingPayplanTypeDscr Is Nothing Then m_BillingPayplanTypeDscr = String.Empty
            ' After this line, InternalDescription on a received object is never Nothing,
            ' whichever serializer produced it.
            If m_InternalDescription Is Nothing Then m_InternalDescription = String.Empty
            ' The last of the five restored fields. Any description string added to the other two
            ' hooks needs a matching line here.
            If m_PayplanAbbreviation Is Nothing Then m_PayplanAbbreviation = String.Empty
        End Sub

    End Class

End Namespace
