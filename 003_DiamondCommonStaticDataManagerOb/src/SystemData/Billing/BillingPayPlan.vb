' Holds the settings of one billing pay plan as a serializable object that can be filled through
' its property setters or from a database row. The DataRow and DataRowView constructors pass the
' row to GenericSystemObject. LoadObjectSpecificFromDataRow, an override of a base-class member,
' copies one column into each property by column name and converts types as it goes. Serialization
' reads and writes the private and protected backing fields directly under fixed DataMember names,
' so wire names do not depend on property names. Most setters assign their field directly, but six
' call the base SetFieldValue, and the loader reaches those six through the same setters.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData.Billing

    ''' <summary>
    ''' DataContract makes DataContractSerializer use only members marked DataMember, which here are
    ''' the fields and not the properties. Serializable lets formatters that honour it copy every
    ''' instance field instead. The contract namespace string is part of the serialized identity, so
    ''' changing it breaks exchange with peers that still expect the current value.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class BillingPayPlan
        Inherits GenericSystemObject

        ''' <summary>
        ''' Every member here is serialized under the fixed Name in its DataMember attribute.
        ''' Renaming a field keeps the wire format, but editing a Name string changes it for every
        ''' peer. This id comes from column billingpayplan_id through CType, so a DBNull in that
        ''' column throws InvalidCastException.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanId")> _
        Private m_BillingPayPlanId As Integer

        ''' <summary>
        ''' Loaded from companystatelob_id. Like the other Integer ids, it is copied with no lookup
        ''' or range check, so 0 or a negative id is stored exactly as given.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobId")> _
        Private m_CompanyStateLobId As Integer

        <DataMember(Name:="BillMethodId")> _
        Private m_BillMethodId As Integer

        <DataMember(Name:="PolicyTermId")> _
        Private m_PolicyTermId As Integer

        ''' <summary>
        ''' Declared as Byte rather than Integer, so its range is 0 to 255. The loader's CType to
        ''' Byte throws OverflowException for a column value such as 256 or -1.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanUsageTypeId")> _
        Private m_BillingPayPlanUsageTypeId As Byte

        ''' <summary>
        ''' The five Date fields starting here have no null form. A default-constructed object
        ''' leaves them at Date.MinValue, and the loader requires each of their columns to hold a
        ''' value.
        ''' </summary>
        <DataMember(Name:="NewBusinessStartDate")> _
        Private m_NewBusinessStartDate As Date

        <DataMember(Name:="NewBusinessEndDate")> _
        Private m_NewBusinessEndDate As Date

        <DataMember(Name:="RenewalStartDate")> _
        Private m_RenewalStartDate As Date

        <DataMember(Name:="RenewalEndDate")> _
        Private m_RenewalEndDate As Date

        <DataMember(Name:="PayPlanExpirationDate")> _
        Private m_PayPlanExpirationDate As Date

        <DataMember(Name:="Description")> _
        Private m_Description As String

        <DataMember(Name:="BillingPayPlanTypeId")> _
        Private m_BillingPayPlanTypeId As Integer

        <DataMember(Name:="PaymentTypeId")> _
        Private m_PaymentTypeId As Integer

        ''' <summary>
        ''' The lowercase "settings" in this DataMember name is part of the contract. Peers match
        ''' names character for character, so normalizing the casing would silently stop this value
        ''' from crossing the wire.
        ''' </summary>
        <DataMember(Name:="LateFeePolicyDetailsettingsId")> _
        Private m_LateFeePolicyDetailsettingsId As Integer

        <DataMember(Name:="NSFFeePolicyDetailSettingId")> _
        Private m_NSFFeePolicyDetailSettingId As Integer

        ''' <summary>
        ''' Being Decimal, an amount such as 25.50 is kept exactly, with no binary rounding. The
        ''' loader's CType accepts any numeric column type but throws on DBNull.
        ''' </summary>
        <DataMember(Name:="NsfChargeAmount")> _
        Private m_NsfChargeAmount As Decimal

        <DataMember(Name:="PayDividends")> _
        Private m_PayDividends As Boolean

        ''' <summary>
        ''' Backs the LegalNoticeDays property rather than a property of its own name. It is
        ''' serialized as LegalDays, while the loader fills it from column legalnoticedays, so the
        ''' three names differ.
        ''' </summary>
        <DataMember(Name:="LegalDays")> _
        Private m_LegalDays As Integer

        ''' <summary>
        ''' Protected, so a derived class can write it without going through NumberOfInstallments.
        ''' The setter assigns directly anyway, so bypassing it skips nothing.
        ''' </summary>
        <DataMember(Name:="NumberOfInstallments")> _
        Protected m_NumberOfInstallments As Integer

        <DataMember(Name:="Package")> _
        Private m_Package As Boolean

        <DataMember(Name:="DueDays")> _
        Private m_DueDays As Integer

        <DataMember(Name:="EndorsementOption")> _
        Private m_EndorsementOption As Integer

        <DataMember(Name:="CancelOption")> _
        Private m_CancelOption As Integer

        <DataMember(Name:="CancelDays")> _
        Private m_CancelDays As Integer

        <DataMember(Name:="CancelDelay")> _
        Private m_CancelDelay As Integer

        <DataMember(Name:="LegalNoticeOption")> _
        Private m_LegalNoticeOption As Integer

        <DataMember(Name:="RescissionOption")> _
        Private m_RescissionOption As Integer

        <DataMember(Name:="RescissionDays")> _
        Private m_RescissionDays As Integer

        <DataMember(Name:="BillingBasis")> _
        Private m_BillingBasis As Integer

        ''' <summary>
        ''' Held as Integer, unlike Decimal amounts such as LateFee, so any fraction in its column
        ''' is lost on load.
        ''' </summary>
        <DataMember(Name:="InitialServiceCharge")> _
        Private m_InitialServiceCharge As Integer

        <DataMember(Name:="RollOnlyOneSchg")> _
        Private m_RollOnlyOneSchg As Boolean

        <DataMember(Name:="RollOnlyOneMchg")> _
        Private m_RollOnlyOneMchg As Boolean

        <DataMember(Name:="MinimumInvoiceAmount")> _
        Private m_MinimumInvoiceAmount As Decimal

        <DataMember(Name:="MinimumCancelBalance")> _
        Private m_MinimumCancelBalance As Decimal

        <DataMember(Name:="NewBusRenLeadDays")> _
        Private m_NewBusRenLeadDays As Integer

        <DataMember(Name:="InvoiceNoPrintDays")> _
        Private m_InvoiceNoPrintDays As Integer

        <DataMember(Name:="ReminderNoticeOption")> _
        Private m_ReminderNoticeOption As Integer

        <DataMember(Name:="ReminderNoticeDays")> _
        Private m_ReminderNoticeDays As Integer

        <DataMember(Name:="BillingInstallmentTypeId")> _
        Private m_BillingInstallmentTypeId As Integer

        <DataMember(Name:="LeadDays")> _
        Private m_LeadDays As Integer

        <DataMember(Name:="BillingInstallmentDetailTypeId")> _
        Private m_BillingInstallmentDetailTypeId As Integer

        <DataMember(Name:="EndorsementDueDays")> _
        Private m_EndorsementDueDays As Integer

        <DataMember(Name:="PrintRefundChecks")> _
        Private m_PrintRefundChecks As Boolean

        <DataMember(Name:="SpreadMchgByInstallPercent")> _
        Private m_SpreadMchgByInstallPercent As Boolean

        <DataMember(Name:="OnCancelCreditFutureRenewalMchgs")> _
        Private m_OnCancelCreditFutureRenewalMchgs As Boolean

        <DataMember(Name:="OnCancelCreditFutureRenewalSchgs")> _
        Private m_OnCancelCreditFutureRenewalSchgs As Boolean

        <DataMember(Name:="BillingRoundToId")> _
        Private m_BillingRoundToId As Integer

        <DataMember(Name:="CalcInstallsFromExpDate")> _
        Private m_CalcInstallsFromExpDate As Boolean

        ''' <summary>
        ''' An Integer despite its yes-or-no style name. Any whole number from the row is kept as is
        ''' rather than collapsed to True or False.
        ''' </summary>
        <DataMember(Name:="GenerateLegalNoticeOnNSF")> _
        Private m_GenerateLegalNoticeOnNSF As Integer

        <DataMember(Name:="RenewalOption")> _
        Private m_RenewalOption As Integer

        <DataMember(Name:="UploadDscr")> _
        Private m_UploadDscr As String

        <DataMember(Name:="RenewalExpirationNotice")> _
        Private m_RenewalExpirationNotice As Integer

        <DataMember(Name:="LateFee")> _
        Private m_LateFee As Decimal

        <DataMember(Name:="UseDueDays")> _
        Private m_UseDueDays As Boolean

        <DataMember(Name:="SuppressInitialSchgIfBalanceLessThanMinInvAmt")> _
        Private m_SuppressInitialSchgIfBalanceLessThanMinInvAmt As Boolean

        <DataMember(Name:="SpreadAdditionalDueDays")> _
        Private m_SpreadAdditionalDueDays As Integer

        <DataMember(Name:="SpreadPayPlanChanges")> _
        Private m_SpreadPayPlanChanges As Boolean

        <DataMember(Name:="InstallmentsWithinTerm")> _
        Private m_InstallmentsWithinTerm As Boolean

        <DataMember(Name:="SuppressInvoiceCancelDays")> _
        Private m_SuppressInvoiceCancelDays As Integer

        <DataMember(Name:="SuppressInvoicesOnCancels")> _
        Private m_SuppressInvoicesOnCancels As Boolean

        <DataMember(Name:="CollectionNoticeOption")> _
        Private m_CollectionNoticeOption As Integer

        <DataMember(Name:="CollectionWaiveDays")> _
        Private m_CollectionWaiveDays As Integer

        <DataMember(Name:="CollectionNoticeDays")> _
        Private m_CollectionNoticeDays As Integer

        <DataMember(Name:="CollectionWaiveOption")> _
        Private m_CollectionWaiveOption As Boolean

        <DataMember(Name:="MinimumAmountToReviewForCollections")> _
        Private m_MinimumAmountToReviewForCollections As Decimal

        <DataMember(Name:="RequiresRerate")> _
        Private m_RequiresRerate As Boolean

        <DataMember(Name:="DueDateVarianceDays")> _
        Private m_DueDateVarianceDays As Integer

        <DataMember(Name:="InternalDscr")> _
        Private m_InternalDscr As String

        <DataMember(Name:="FilingLegalNoticeDays")> _
        Private m_FilingLegalNoticeDays As Integer

        <DataMember(Name:="FilingCancelDays")> _
        Private m_FilingCancelDays As Integer

        <DataMember(Name:="CreditCardDeclineNoticeDays")> _
        Private m_CreditCardDeclineNoticeDays As Integer

        <DataMember(Name:="CreditCardDeclineNotice")> _
        Private m_CreditCardDeclineNotice As Boolean

        <DataMember(Name:="InvoiceReminderNoticeDays")> _
        Private m_InvoiceReminderNoticeDays As Integer

        <DataMember(Name:="InvoiceReminderNoticeOption")> _
        Private m_InvoiceReminderNoticeOption As Boolean

        <DataMember(Name:="BillingStateFilingTypeID")> _
        Private m_BillingStateFilingTypeID As Integer

        <DataMember(Name:="AccountLateFee")> _
        Private m_AccountLateFee As Decimal

        <DataMember(Name:="AccountNSFFee")> _
        Private m_AccountNSFFee As Decimal

        <DataMember(Name:="ApplyAccountschgToOnePolicy")> _
        Private m_ApplyAccountschgToOnePolicy As Boolean

        <DataMember(Name:="BillServiceFeesAlways")> _
        Private m_BillServiceFeesAlways As Boolean


        ''' <summary>
        ''' The only collection member. LoadObjectSpecificFromDataRow never assigns it and no
        ''' constructor here creates it, so it stays Nothing unless the Installments setter or
        ''' deserialization supplies a collection.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanInstallments")> _
        Private m_BillingPayPlanInstallments As InsCollection(Of BillingPayPlanInstallment)

        <DataMember(Name:="NotificationMessage")> _
        Private m_NotificationMessage As String

        ''' <summary>
        ''' Short fields such as this one are loaded with Convert.ToInt16, which throws
        ''' OverflowException outside -32768 to 32767. A column value of 40000, for example, fails.
        ''' </summary>
        <DataMember(Name:="VariableEquityDays")> _
        Private m_VariableEquityDays As Short

        <DataMember(Name:="VariableDownPayment")> _
        Private m_VariableDownPayment As Boolean

        <DataMember(Name:="VariableInstallment2ScheduleDays")> _
        Private m_VariableInstallment2ScheduleDays As Short

        <DataMember(Name:="BillingPayPlanAgencyTypeId")> _
        Private m_BillingPayPlanAgencyTypeId As Integer

        ''' <summary>
        ''' With EmitDefaultValue:=False, DataContractSerializer leaves this member out when the
        ''' field is False. On reading, an absent member leaves the field at False, so the value
        ''' round-trips either way. The field is Protected and its setter calls SetFieldValue, so a
        ''' derived class writing the field directly bypasses that call.
        ''' </summary>
        <DataMember(Name:="SpreadAdditionalPremiumAuditPremium", EmitDefaultValue:=False)> _
        Protected m_SpreadAdditionalPremiumAuditPremium As Boolean

        <DataMember(Name:="RenewWithNoLapseDays")> _
        Private m_RenewWithNoLapseDays As Integer

        <DataMember(Name:="InitialCancellationThreshold")> _
        Private m_InitialCancellationThreshold As Integer

        <DataMember(Name:="InitialCancelDays")> _
        Private m_InitialCancelDays As Integer

        <DataMember(Name:="InitialLegalDays")> _
        Private m_InitialLegalDays As Integer

        <DataMember(Name:="RequiresAuthorization")> _
        Private m_RequiresAuthorization As Boolean

        ''' <summary>
        ''' Follows the same EmitDefaultValue:=False and SetFieldValue pattern as
        ''' SpreadAdditionalPremiumAuditPremium. False is omitted from serialized output and
        ''' restored as False on read.
        ''' </summary>
        <DataMember(Name:="MonthlyBilling", EmitDefaultValue:=False)> _
        Protected m_MonthlyBilling As Boolean

        ''' <summary>
        ''' The loader reads this from column combine_invoice_legal_notice, which drops the "And"
        ''' found in the property and DataMember names. A text search on one name will not find the
        ''' other.
        ''' </summary>
        <DataMember(Name:="CombineInvoiceAndLegalNotice", EmitDefaultValue:=False)> _
        Protected m_CombineInvoiceAndLegalNotice As Boolean

        <DataMember(Name:="NewBusinessOptionTypeId")> _
        Private m_NewBusinessOptionTypeId As Integer

        <DataMember(Name:="NewBusinessNoticeDays")> _
        Private m_NewBusinessNoticeDays As Short

        <DataMember(Name:="NewBusinessFlatCancelDays")> _
        Private m_NewBusinessFlatCancelDays As Short

        ''' <summary>
        ''' Decimal here, while InitialCancellationThreshold is Integer. The two thresholds convert
        ''' differently: 12.75 keeps its fraction here, but would become 13 there.
        ''' </summary>
        <DataMember(Name:="NewBusinessThreshold")> _
        Private m_NewBusinessThreshold As Decimal

        <DataMember(Name:="HandleFirstSchgOnFullyPaid", EmitDefaultValue:=False)> _
        Protected m_HandleFirstSchgOnFullyPaid As Boolean

        ''' <summary>
        ''' With EmitDefaultValue:=False, a value of 0 is omitted from serialized data and reads
        ''' back as 0. This is the only field the loader converts with Convert.ToInt32 instead of
        ''' CType; both throw InvalidCastException on DBNull.
        ''' </summary>
        <DataMember(Name:="DeductionDayTypeId", EmitDefaultValue:=False)> _
        Protected m_DeductionDayTypeId As Integer

        <DataMember(Name:="HandleVariableInstallmentFee", EmitDefaultValue:=False)> _
        Protected m_HandleVariableInstallmentFee As Boolean


        ''' <summary>
        ''' Leaves every field at its type default (0, False, Nothing or Date.MinValue) and
        ''' implicitly runs the parameterless base constructor. No row is read, so callers must fill
        ''' the object through the setters.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Accepts a DataRowView, such as an item from a DataView, and unwraps it to its underlying
        ''' DataRow. A Nothing argument throws NullReferenceException at drv.Row, before the base
        ''' constructor is reached.
        ''' </summary>
        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Passes the row unchanged to GenericSystemObject. Neither row constructor calls
        ''' LoadObjectSpecificFromDataRow itself, so whether and when the columns are copied depends
        ''' on the base constructor.
        ''' </summary>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub


        ''' <summary>
        ''' Copies one row into the object by column name, assigning through the public properties,
        ''' so the six setters that call SetFieldValue also run during loading. Every named column
        ''' must exist, or the DataRow indexer throws ArgumentException. Numeric, date and flag
        ''' columns throw InvalidCastException on DBNull, while the three text columns read with
        ''' ToString tolerate it. The first exception ends the method, leaving earlier properties
        ''' set and later ones at their previous values.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)

            ' Each line reads one column and sets one property. None of the direct-assignment
            ' setters reads another property, so line order matters only for which properties are
            ' already set when a later line throws.
            BillingPayPlanId = CType(dr("billingpayplan_id"), Integer)
            CompanyStateLobId = CType(dr("companystatelob_id"), Integer)
            BillMethodId = CType(dr("billmethod_id"), Integer)
            PolicyTermId = CType(dr("policyterm_id"), Integer)
            ' For this CType to Byte, a column value of 255 fits, while 300 throws
            ' OverflowException.
            BillingPayPlanUsageTypeId = CType(dr("billingpayplanusagetype_id"), Byte)
            ' CType to Date accepts a DateTime column value but throws InvalidCastException on
            ' DBNull, so each of these five date columns must be populated for the load to finish.
            NewBusinessStartDate = CType(dr("new_business_start_date"), Date)
            NewBusinessEndDate = CType(dr("new_business_end_date"), Date)
            RenewalStartDate = CType(dr("renewal_start_date"), Date)
            RenewalEndDate = CType(dr("renewal_end_date"), Date)
            PayPlanExpirationDate = CType(dr("payplan_expiration_date"), Date)
            ' Unlike upload_dscr, internal_dscr and notification_message below, this column goes
            ' through CType to String, which rejects DBNull with InvalidCastException instead of
            ' yielding text.
            Description = CType(dr("dscr"), String)
            BillingPayPlanTypeId = CType(dr("billingpayplantype_id"), Integer)
            PaymentTypeId = CType(dr("paymenttype_id"), Integer)
            NsfChargeAmount = CType(dr("nsfchargeamount"), Decimal)
            ' The NSF setting id is read before the late-fee id, the reverse of the field order.
            ' Each line sets only its own property, so the order has no effect on the result.
            NSFFeePolicyDetailSettingId = CType(dr("nsf_fee_policydetailsettings_id"), Integer)
            LateFeePolicyDetailsettingsId = CType(dr("late_fee_policydetailsettings_id"), Integer)
            ' Convert.ToBoolean maps any nonzero number, such as 1 or -1, to True and 0 to False.
            ' A string column must read "True" or "False" in any letter case, or it throws
            ' FormatException.
            PayDividends = Convert.ToBoolean(dr("paydividends"))
            ' Column legalnoticedays flows through LegalNoticeDays into m_LegalDays, which
            ' serializes as LegalDays. A change to any one of these names must be traced through
            ' all three.
            LegalNoticeDays = CType(dr("legalnoticedays"), Integer)
            ' The column here is numinstalls, not a spelling of the property name. It lands in the
            ' protected m_NumberOfInstallments.
            NumberOfInstallments = CType(dr("numinstalls"), Integer)
            Package = Convert.ToBoolean(dr("package"))
            DueDays = CType(dr("duedays"), Integer)
            EndorsementOption = CType(dr("endorsementoption"), Integer)
            CancelOption = CType(dr("canceloption"), Integer)
            CancelDays = CType(dr("canceldays"), Integer)
            CancelDelay = CType(dr("canceldelay"), Integer)
            LegalNoticeOption = CType(dr("legalnoticeoption"), Integer)
            RescissionOption = CType(dr("rescissionoption"), Integer)
            RescissionDays = CType(dr("rescissiondays"), Integer)
            BillingBasis = CType(dr("billingbasis"), Integer)
            ' CType to Integer rounds to even, so if this column ever held a fraction, 2.5 would
            ' load as 2 and 3.5 as 4.
            InitialServiceCharge = CType(dr("initialservicecharge"), Integer)
            RollOnlyOneSchg = Convert.ToBoolean(dr("rollonlyoneschg"))
            RollOnlyOneMchg = Convert.ToBoolean(dr("rollonlyonemchg"))
            MinimumInvoiceAmount = CType(dr("minimuminvoiceamount"), Decimal)
            MinimumCancelBalance = CType(dr("minimumcancelbalance"), Decimal)
            NewBusRenLeadDays = CType(dr("newbusrenleaddays"), Integer)
            InvoiceNoPrintDays = CType(dr("invoicenoprintdays"), Integer)
            ReminderNoticeOption = CType(dr("remindernoticeoption"), Integer)
            ReminderNoticeDays = CType(dr("remindernoticedays"), Integer)
            BillingInstallmentTypeId = CType(dr("billinginstallmenttype_id"), Integer)
            LeadDays = CType(dr("leaddays"), Integer)
            BillingInstallmentDetailTypeId = CType(dr("billinginstallmentdetailtype_id"), Integer)
            EndorsementDueDays = CType(dr("endorsementduedays"), Integer)
            PrintRefundChecks = Convert.ToBoolean(dr("printrefundchecks"))
            SpreadMchgByInstallPercent = Convert.ToBoolean(dr("spreadmchgbyinstallpercent"))
            OnCancelCreditFutureRenewalMchgs = Convert.ToBoolean(dr("oncancelcreditfuturerenewalmchgs"))
            OnCancelCreditFutureRenewalSchgs = Convert.ToBoolean(dr("oncancelcreditfuturerenewalschgs"))
            BillingRoundToId = CType(dr("billingroundto_id"), Integer)
            CalcInstallsFromExpDate = Convert.ToBoolean(dr("calcinstallsfromexpdate"))
            ' Converted with CType to Integer rather than Convert.ToBoolean, matching the Integer
            ' field, so a stored 2 stays 2.
            GenerateLegalNoticeOnNSF = CType(dr("generatelegalnoticeonnsf"), Integer)
            RenewalOption = CType(dr("renewaloption"), Integer)
            ' ToString turns a DBNull here into text instead of throwing. After loading, a missing
            ' value and an empty string cannot be told apart, and this property is never left
            ' Nothing by the loader.
            UploadDscr = dr("upload_dscr").ToString()
            RenewalExpirationNotice = CType(dr("renewalexpirationnotice"), Integer)
            LateFee = CType(dr("latefee"), Decimal)
            UseDueDays = Convert.ToBoolean(dr("useduedays"))
            SuppressInitialSchgIfBalanceLessThanMinInvAmt = Convert.ToBoolean(dr("suppressinitialschgifbalancelessthanmininvamt"))
            SpreadAdditionalDueDays = CType(dr("spreadadditionalduedays"), Integer)
            SpreadPayPlanChanges = Convert.ToBoolean(dr("spreadpayplanchanges"))
            InstallmentsWithinTerm = Convert.ToBoolean(dr("installments_within_term"))
            SuppressInvoiceCancelDays = CType(dr("suppress_invoice_cancel_days"), Integer)
            SuppressInvoicesOnCancels = Convert.ToBoolean(dr("suppress_invoices_on_cancels"))
            CollectionNoticeOption = CType(dr("collection_notice_option"), Integer)
            CollectionWaiveDays = CType(dr("collection_waive_days"), Integer)
            CollectionNoticeDays = CType(dr("collection_notice_days"), Integer)
            CollectionWaiveOption = Convert.ToBoolean(dr("collection_waive_option"))
            MinimumAmountToReviewForCollections = CType(dr("minimum_amount_to_review_for_collections"), Decimal)
            RequiresRerate = Convert.ToBoolean(dr("requires_rerate"))
            DueDateVarianceDays = CType(dr("due_date_variance_days"), Integer)
            ' Uses the same ToString handling as upload_dscr, so DBNull does not stop the load at
            ' this column.
            InternalDscr = dr("internal_dscr").ToString()
            BillingStateFilingTypeID = CType(dr("billingstatefilingtype_id"), Integer)
            FilingLegalNoticeDays = CType(dr("filing_legal_notice_days"), Integer)
            FilingCancelDays = CType(dr("filing_cancel_days"), Integer)
            CreditCardDeclineNoticeDays = CType(dr("credit_card_decline_notice_days"), Integer)
            CreditCardDeclineNotice = Convert.ToBoolean(dr("credit_card_decline_notice"))
            InvoiceReminderNoticeDays = CType(dr("invoice_reminder_notice_days"), Integer)
            InvoiceReminderNoticeOption = Convert.ToBoolean(dr("invoice_reminder_notice_option"))
            AccountLateFee = CType(dr("account_late_fee"), Decimal)
            AccountNSFFee = CType(dr("account_nsf_fee"), Decimal)
            ApplyAccountschgToOnePolicy = Convert.ToBoolean(dr("apply_accountschg_to_one_policy"))
            BillServiceFeesAlways = Convert.ToBoolean(dr("bill_service_fees_always"))
            ' Follows the same ToString rule, so notification_message is the third and last text
            ' column that tolerates DBNull.
            NotificationMessage = dr("notification_message").ToString()
            VariableDownPayment = Convert.ToBoolean(dr("variable_down_payment"))
            ' Convert.ToInt16 narrows the column into a Short. A value of 32767 fits, while 32768
            ' throws OverflowException and stops the load here.
            VariableEquityDays = Convert.ToInt16(dr("variable_equity_days"))
            VariableInstallment2ScheduleDays = Convert.ToInt16(dr("variable_installment2_schedule_days"))
            BillingPayPlanAgencyTypeId = CType(dr("billingpayplanagencytype_id"), Integer)
            ' First of the six assignments in this method whose setters call SetFieldValue instead
            ' of assigning directly.
            SpreadAdditionalPremiumAuditPremium = Convert.ToBoolean(dr("spread_additional_premium_audit_premium"))
            RenewWithNoLapseDays = CType(dr("renew_with_no_lapse_days"), Integer)
            InitialCancelDays = CType(dr("initial_cancel_days"), Integer)
            InitialLegalDays = CType(dr("initial_legal_days"), Integer)
            ' Read after initial_cancel_days and initial_legal_days, although its field is
            ' declared before them. Because it is an Integer, a fractional threshold such as 12.75
            ' would load as 13.
            InitialCancellationThreshold = CType(dr("initial_cancellation_threshold"), Integer)
            RequiresAuthorization = Convert.ToBoolean(dr("requires_authorization"))
            ' Goes through the MonthlyBilling setter and so through SetFieldValue. A numeric 1 in
            ' monthly_billing gives True.
            MonthlyBilling = Convert.ToBoolean(dr("monthly_billing"))
            CombineInvoiceAndLegalNotice = Convert.ToBoolean(dr("combine_invoice_legal_notice"))
            NewBusinessOptionTypeId = CType(dr("newbusinessoptiontype_id"), Integer)
            NewBusinessNoticeDays = Convert.ToInt16(dr("new_business_notice_days"))
            NewBusinessFlatCancelDays = Convert.ToInt16(dr("new_business_flat_cancel_days"))
            ' CType to Decimal keeps a fractional threshold intact, in contrast to the Integer
            ' InitialCancellationThreshold a few lines above.
            NewBusinessThreshold = CType(dr("new_business_threshold"), Decimal)
            HandleFirstSchgOnFullyPaid = Convert.ToBoolean(dr("handle_first_schg_on_fully_paid"))
            ' The only Convert.ToInt32 in the loader. For numeric columns it behaves like the
            ' surrounding CType calls, and it also throws InvalidCastException on DBNull.
            DeductionDayTypeId = Convert.ToInt32(dr("deductiondaytype_id"))
            ' Last assignment. Once it succeeds, every member except the Installments collection
            ' has been set from the row.
            HandleVariableInstallmentFee = Convert.ToBoolean(dr("handle_variable_installment_fee"))
        End Sub

        ''' <summary>
        ''' Like most properties here, a plain read and write of its field with no validation, so
        ''' any Integer, including 0 or a negative, is accepted.
        ''' </summary>
        Public Property BillingPayPlanId() As Integer
            Get
                Return m_BillingPayPlanId
            End Get
            Set(ByVal Value As Integer)
                m_BillingPayPlanId = Value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateLobId = Value
            End Set
        End Property

        Public Property BillMethodId() As Integer
            Get
                Return m_BillMethodId
            End Get
            Set(ByVal Value As Integer)
                m_BillMethodId = Value
            End Set
        End Property

        Public Property PolicyTermId() As Integer
            Get
                Return m_PolicyTermId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyTermId = Value
            End Set
        End Property

        Public Property BillingPayPlanUsageTypeId() As Byte
            Get
                Return m_BillingPayPlanUsageTypeId
            End Get
            Set(ByVal Value As Byte)
                m_BillingPayPlanUsageTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Nothing ties the start and end dates together. The setters accept an end earlier than a
        ''' start, and the loader copies whatever the row holds.
        ''' </summary>
        Public Property NewBusinessStartDate() As Date
            Get
                Return m_NewBusinessStartDate
            End Get
            Set(ByVal Value As Date)
                m_NewBusinessStartDate = Value
            End Set
        End Property

        Public Property NewBusinessEndDate() As Date
            Get
                Return m_NewBusinessEndDate
            End Get
            Set(ByVal Value As Date)
                m_NewBusinessEndDate = Value
            End Set
        End Property

        Public Property RenewalStartDate() As Date
            Get
                Return m_RenewalStartDate
            End Get
            Set(ByVal Value As Date)
                m_RenewalStartDate = Value
            End Set
        End Property

        Public Property RenewalEndDate() As Date
            Get
                Return m_RenewalEndDate
            End Get
            Set(ByVal Value As Date)
                m_RenewalEndDate = Value
            End Set
        End Property

        Public Property PayPlanExpirationDate() As Date
            Get
                Return m_PayPlanExpirationDate
            End Get
            Set(ByVal Value As Date)
                m_PayPlanExpirationDate = Value
            End Set
        End Property

        ''' <summary>
        ''' Nothing for a default-constructed object until set. After a successful row load it
        ''' cannot be Nothing, because the loader throws on DBNull rather than storing one.
        ''' </summary>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property

        Public Property BillingPayPlanTypeId() As Integer
            Get
                Return m_BillingPayPlanTypeId
            End Get
            Set(ByVal Value As Integer)
                m_BillingPayPlanTypeId = Value
            End Set
        End Property

        Public Property PaymentTypeId() As Integer
            Get
                Return m_PaymentTypeId
            End Get
            Set(ByVal Value As Integer)
                m_PaymentTypeId = Value
            End Set
        End Property


        Public Property LateFeePolicyDetailsettingsId() As Integer
            Get
                Return m_LateFeePolicyDetailsettingsId
            End Get
            Set(ByVal Value As Integer)
                m_LateFeePolicyDetailsettingsId = Value
            End Set
        End Property

        Public Property NSFFeePolicyDetailSettingId() As Integer
            Get
                Return m_NSFFeePolicyDetailSettingId
            End Get
            Set(ByVal Value As Integer)
                m_NSFFeePolicyDetailSettingId = Value
            End Set
        End Property

        Public Property NsfChargeAmount() As Decimal
            Get
                Return m_NsfChargeAmount
            End Get
            Set(ByVal Value As Decimal)
                m_NsfChargeAmount = Value
            End Set
        End Property

        Public Property PayDividends() As Boolean
            Get
                Return m_PayDividends
            End Get
            Set(ByVal Value As Boolean)
                m_PayDividends = Value
            End Set
        End Property

        ''' <summary>
        ''' The property name differs from both its field m_LegalDays and its DataMember name
        ''' LegalDays. Renaming the property leaves serialization unchanged, because serialization
        ''' follows the field's attribute.
        ''' </summary>
        Public Property LegalNoticeDays() As Integer
            Get
                Return m_LegalDays
            End Get
            Set(ByVal Value As Integer)
                m_LegalDays = Value
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes the protected field, which derived classes may also change directly
        ''' without passing through here.
        ''' </summary>
        Public Property NumberOfInstallments() As Integer
            Get
                Return m_NumberOfInstallments
            End Get
            Set(ByVal Value As Integer)
                m_NumberOfInstallments = Value
            End Set
        End Property

        Public Property Package() As Boolean
            Get
                Return m_Package
            End Get
            Set(ByVal Value As Boolean)
                m_Package = Value
            End Set
        End Property

        Public Property DueDays() As Integer
            Get
                Return m_DueDays
            End Get
            Set(ByVal Value As Integer)
                m_DueDays = Value
            End Set
        End Property

        Public Property EndorsementOption() As Integer
            Get
                Return m_EndorsementOption
            End Get
            Set(ByVal Value As Integer)
                m_EndorsementOption = Value
            End Set
        End Property

        Public Property CancelOption() As Integer
            Get
                Return m_CancelOption
            End Get
            Set(ByVal Value As Integer)
                m_CancelOption = Value
            End Set
        End Property

        Public Property CancelDays() As Integer
            Get
                Return m_CancelDays
            End Get
            Set(ByVal Value As Integer)
                m_CancelDays = Value
            End Set
        End Property

        Public Property CancelDelay() As Integer
            Get
                Return m_CancelDelay
            End Get
            Set(ByVal Value As Integer)
                m_CancelDelay = Value
            End Set
        End Property

        Public Property LegalNoticeOption() As Integer
            Get
                Return m_LegalNoticeOption
            End Get
            Set(ByVal Value As Integer)
                m_LegalNoticeOption = Value
            End Set
        End Property

        Public Property RescissionOption() As Integer
            Get
                Return m_RescissionOption
            End Get
            Set(ByVal Value As Integer)
                m_RescissionOption = Value
            End Set
        End Property

        Public Property RescissionDays() As Integer
            Get
                Return m_RescissionDays
            End Get
            Set(ByVal Value As Integer)
                m_RescissionDays = Value
            End Set
        End Property

        Public Property BillingBasis() As Integer
            Get
                Return m_BillingBasis
            End Get
            Set(ByVal Value As Integer)
                m_BillingBasis = Value
            End Set
        End Property

        Public Property InitialServiceCharge() As Integer
            Get
                Return m_InitialServiceCharge
            End Get
            Set(ByVal Value As Integer)
                m_InitialServiceCharge = Value
            End Set
        End Property

        Public Property RollOnlyOneSchg() As Boolean
            Get
                Return m_RollOnlyOneSchg
            End Get
            Set(ByVal Value As Boolean)
                m_RollOnlyOneSchg = Value
            End Set
        End Property

        Public Property RollOnlyOneMchg() As Boolean
            Get
                Return m_RollOnlyOneMchg
            End Get
            Set(ByVal Value As Boolean)
                m_RollOnlyOneMchg = Value
            End Set
        End Property

        Public Property MinimumInvoiceAmount() As Decimal
            Get
                Return m_MinimumInvoiceAmount
            End Get
            Set(ByVal Value As Decimal)
                m_MinimumInvoiceAmount = Value
            End Set
        End Property

        Public Property MinimumCancelBalance() As Decimal
            Get
                Return m_MinimumCancelBalance
            End Get
            Set(ByVal Value As Decimal)
                m_MinimumCancelBalance = Value
            End Set
        End Property

        Public Property NewBusRenLeadDays() As Integer
            Get
                Return m_NewBusRenLeadDays
            End Get
            Set(ByVal Value As Integer)
                m_NewBusRenLeadDays = Value
            End Set
        End Property

        Public Property InvoiceNoPrintDays() As Integer
            Get
                Return m_InvoiceNoPrintDays
            End Get
            Set(ByVal Value As Integer)
                m_InvoiceNoPrintDays = Value
            End Set
        End Property

        Public Property ReminderNoticeOption() As Integer
            Get
                Return m_ReminderNoticeOption
            End Get
            Set(ByVal Value As Integer)
                m_ReminderNoticeOption = Value
            End Set
        End Property

        Public Property ReminderNoticeDays() As Integer
            Get
                Return m_ReminderNoticeDays
            End Get
            Set(ByVal Value As Integer)
                m_ReminderNoticeDays = Value
            End Set
        End Property

        Public Property BillingInstallmentTypeId() As Integer
            Get
                Return m_BillingInstallmentTypeId
            End Get
            Set(ByVal Value As Integer)
                m_BillingInstallmentTypeId = Value
            End Set
        End Property

        Public Property LeadDays() As Integer
            Get
                Return m_LeadDays
            End Get
            Set(ByVal Value As Integer)
                m_LeadDays = Value
            End Set
        End Property

        Public Property BillingInstallmentDetailTypeId() As Integer
            Get
                Return m_BillingInstallmentDetailTypeId
            End Get
            Set(ByVal Value As Integer)
                m_BillingInstallmentDetailTypeId = Value
            End Set
        End Property

        Public Property EndorsementDueDays() As Integer
            Get
                Return m_EndorsementDueDays
            End Get
            Set(ByVal Value As Integer)
                m_EndorsementDueDays = Value
            End Set
        End Property

        Public Property PrintRefundChecks() As Boolean
            Get
                Return m_PrintRefundChecks
            End Get
            Set(ByVal Value As Boolean)
                m_PrintRefundChecks = Value
            End Set
        End Property

        Public Property SpreadMchgByInstallPercent() As Boolean
            Get
                Return m_SpreadMchgByInstallPercent
            End Get
            Set(ByVal Value As Boolean)
                m_SpreadMchgByInstallPercent = Value
            End Set
        End Property

        Public Property OnCancelCreditFutureRenewalMchgs() As Boolean
            Get
                Return m_OnCancelCreditFutureRenewalMchgs
            End Get
            Set(ByVal Value As Boolean)
                m_OnCancelCreditFutureRenewalMchgs = Value
            End Set
        End Property

        Public Property OnCancelCreditFutureRenewalSchgs() As Boolean
            Get
                Return m_OnCancelCreditFutureRenewalSchgs
            End Get
            Set(ByVal Value As Boolean)
                m_OnCancelCreditFutureRenewalSchgs = Value
            End Set
        End Property

        Public Property BillingRoundToId() As Integer
            Get
                Return m_BillingRoundToId
            End Get
            Set(ByVal Value As Integer)
                m_BillingRoundToId = Value
            End Set
        End Property

        Public Property CalcInstallsFromExpDate() As Boolean
            Get
                Return m_CalcInstallsFromExpDate
            End Get
            Set(ByVal Value As Boolean)
                m_CalcInstallsFromExpDate = Value
            End Set
        End Property

        ''' <summary>
        ''' Typed as Integer, so callers treating it as a flag must compare against a number rather
        ''' than True or False.
        ''' </summary>
        Public Property GenerateLegalNoticeOnNSF() As Integer
            Get
                Return m_GenerateLegalNoticeOnNSF
            End Get
            Set(ByVal Value As Integer)
                m_GenerateLegalNoticeOnNSF = Value
            End Set
        End Property

        Public Property RenewalOption() As Integer
            Get
                Return m_RenewalOption
            End Get
            Set(ByVal Value As Integer)
                m_RenewalOption = Value
            End Set
        End Property

        ''' <summary>
        ''' Never Nothing after a row load, since the loader uses ToString, but a caller can still
        ''' set Nothing through this setter.
        ''' </summary>
        Public Property UploadDscr() As String
            Get
                Return m_UploadDscr
            End Get
            Set(ByVal Value As String)
                m_UploadDscr = Value
            End Set
        End Property

        Public Property RenewalExpirationNotice() As Integer
            Get
                Return m_RenewalExpirationNotice
            End Get
            Set(ByVal Value As Integer)
                m_RenewalExpirationNotice = Value
            End Set
        End Property

        Public Property LateFee() As Decimal
            Get
                Return m_LateFee
            End Get
            Set(ByVal Value As Decimal)
                m_LateFee = Value
            End Set
        End Property

        Public Property UseDueDays() As Boolean
            Get
                Return m_UseDueDays
            End Get
            Set(ByVal Value As Boolean)
                m_UseDueDays = Value
            End Set
        End Property

        Public Property SuppressInitialSchgIfBalanceLessThanMinInvAmt() As Boolean
            Get
                Return m_SuppressInitialSchgIfBalanceLessThanMinInvAmt
            End Get
            Set(ByVal Value As Boolean)
                m_SuppressInitialSchgIfBalanceLessThanMinInvAmt = Value
            End Set
        End Property

        Public Property SpreadAdditionalDueDays() As Integer
            Get
                Return m_SpreadAdditionalDueDays
            End Get
            Set(ByVal Value As Integer)
                m_SpreadAdditionalDueDays = Value
            End Set
        End Property

        Public Property SpreadPayPlanChanges() As Boolean
            Get
                Return m_SpreadPayPlanChanges
            End Get
            Set(ByVal Value As Boolean)
                m_SpreadPayPlanChanges = Value
            End Set
        End Property


        Public Property InstallmentsWithinTerm() As Boolean
            Get
                Return m_InstallmentsWithinTerm
            End Get
            Set(ByVal Value As Boolean)
                m_InstallmentsWithinTerm = Value
            End Set
        End Property

        Public Property SuppressInvoiceCancelDays() As Integer
            Get
                Return m_SuppressInvoiceCancelDays
            End Get
            Set(ByVal Value As Integer)
                m_SuppressInvoiceCancelDays = Value
            End Set
        End Property

        Public Property SuppressInvoicesOnCancels() As Boolean
            Get
                Return m_SuppressInvoicesOnCancels
            End Get
            Set(ByVal Value As Boolean)
                m_SuppressInvoicesOnCancels = Value
            End Set
        End Property

        Public Property CollectionNoticeOption() As Integer
            Get
                Return m_CollectionNoticeOption
            End Get
            Set(ByVal Value As Integer)
                m_CollectionNoticeOption = Value
            End Set
        End Property

        Public Property CollectionWaiveDays() As Integer
            Get
                Return m_CollectionWaiveDays
            End Get
            Set(ByVal Value As Integer)
                m_CollectionWaiveDays = Value
            End Set
        End Property

        Public Property CollectionNoticeDays() As Integer
            Get
                Return m_CollectionNoticeDays
            End Get
            Set(ByVal Value As Integer)
                m_CollectionNoticeDays = Value
            End Set
        End Property

        Public Property CollectionWaiveOption() As Boolean
            Get
                Return m_CollectionWaiveOption
            End Get
            Set(ByVal Value As Boolean)
                m_CollectionWaiveOption = Value
            End Set
        End Property

        Public Property MinimumAmountToReviewForCollections() As Decimal
            Get
                Return m_MinimumAmountToReviewForCollections
            End Get
            Set(ByVal Value As Decimal)
                m_MinimumAmountToReviewForCollections = Value
            End Set
        End Property

        Public Property RequiresRerate() As Boolean
            Get
                Return m_RequiresRerate
            End Get
            Set(ByVal Value As Boolean)
                m_RequiresRerate = Value
            End Set
        End Property

        Public Property DueDateVarianceDays() As Integer
            Get
                Return m_DueDateVarianceDays
            End Get
            Set(ByVal Value As Integer)
                m_DueDateVarianceDays = Value
            End Set
        End Property

        Public Property InternalDscr() As String
            Get
                Return m_InternalDscr
            End Get
            Set(ByVal Value As String)
                m_InternalDscr = Value
            End Set
        End Property

        Public Property FilingLegalNoticeDays() As Integer
            Get
                Return m_FilingLegalNoticeDays
            End Get
            Set(ByVal Value As Integer)
                m_FilingLegalNoticeDays = Value
            End Set
        End Property

        Public Property FilingCancelDays() As Integer
            Get
                Return m_FilingCancelDays
            End Get
            Set(ByVal Value As Integer)
                m_FilingCancelDays = Value
            End Set
        End Property

        Public Property CreditCardDeclineNoticeDays() As Integer
            Get
                Return m_CreditCardDeclineNoticeDays
            End Get
            Set(ByVal Value As Integer)
                m_CreditCardDeclineNoticeDays = Value
            End Set
        End Property

        Public Property CreditCardDeclineNotice() As Boolean
            Get
                Return m_CreditCardDeclineNotice
            End Get
            Set(ByVal Value As Boolean)
                m_CreditCardDeclineNotice = Value
            End Set
        End Property

        Public Property InvoiceReminderNoticeDays() As Integer
            Get
                Return m_InvoiceReminderNoticeDays
            End Get
            Set(ByVal Value As Integer)
                m_InvoiceReminderNoticeDays = Value
            End Set
        End Property

        Public Property InvoiceReminderNoticeOption() As Boolean
            Get
                Return m_InvoiceReminderNoticeOption
            End Get
            Set(ByVal Value As Boolean)
                m_InvoiceReminderNoticeOption = Value
            End Set
        End Property

        Public Property BillingStateFilingTypeID() As Integer
            Get
                Return m_BillingStateFilingTypeID
            End Get
            Set(ByVal Value As Integer)
                m_BillingStateFilingTypeID = Value
            End Set
        End Property

        Public Property AccountLateFee() As Decimal
            Get
                Return m_AccountLateFee
            End Get
            Set(ByVal Value As Decimal)
                m_AccountLateFee = Value
            End Set
        End Property

        Public Property AccountNSFFee() As Decimal
            Get
                Return m_AccountNSFFee
            End Get
            Set(ByVal Value As Decimal)
                m_AccountNSFFee = Value
            End Set
        End Property

        Public Property ApplyAccountschgToOnePolicy() As Boolean
            Get
                Return m_ApplyAccountschgToOnePolicy
            End Get
            Set(ByVal Value As Boolean)
                m_ApplyAccountschgToOnePolicy = Value
            End Set
        End Property

        Public Property BillServiceFeesAlways() As Boolean
            Get
                Return m_BillServiceFeesAlways
            End Get
            Set(ByVal Value As Boolean)
                m_BillServiceFeesAlways = Value
            End Set
        End Property

        ''' <summary>
        ''' The property name Installments differs from both the field and the DataMember name
        ''' BillingPayPlanInstallments. Returns whatever was last assigned, which is Nothing until
        ''' the setter or deserialization provides a collection; callers must check before
        ''' iterating.
        ''' </summary>
        Public Property Installments() As InsCollection(Of BillingPayPlanInstallment)
            Get
                Return m_BillingPayPlanInstallments
            End Get
            Set(ByVal Value As InsCollection(Of BillingPayPlanInstallment))
                m_BillingPayPlanInstallments = Value
            End Set
        End Property

        Public Property NotificationMessage() As String
            Get
                Return m_NotificationMessage
            End Get
            Set(ByVal Value As String)
                m_NotificationMessage = Value
            End Set
        End Property

        ''' <summary>
        ''' A Short property, so code assigning an Integer above 32767 under Option Strict Off fails
        ''' at the conversion before the field is touched.
        ''' </summary>
        Public Property VariableEquityDays() As Short
            Get
                Return m_VariableEquityDays
            End Get
            Set(ByVal Value As Short)
                m_VariableEquityDays = Value
            End Set
        End Property

        Public Property VariableDownPayment() As Boolean
            Get
                Return m_VariableDownPayment
            End Get
            Set(ByVal Value As Boolean)
                m_VariableDownPayment = Value
            End Set
        End Property

        Public Property VariableInstallment2ScheduleDays() As Short
            Get
                Return m_VariableInstallment2ScheduleDays
            End Get
            Set(ByVal Value As Short)
                m_VariableInstallment2ScheduleDays = Value
            End Set
        End Property

        Public Property BillingPayPlanAgencyTypeId() As Integer
            Get
                Return m_BillingPayPlanAgencyTypeId
            End Get
            Set(ByVal Value As Integer)
                m_BillingPayPlanAgencyTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Instead of assigning, the setter calls SetFieldValue with the backing field, the new
        ''' value, the property name and True. Whatever SetFieldValue adds applies only to this and
        ''' five other properties, so a new property meant to behave the same must call it as well.
        ''' </summary>
        Public Property SpreadAdditionalPremiumAuditPremium() As Boolean
            Get
                Return m_SpreadAdditionalPremiumAuditPremium
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_SpreadAdditionalPremiumAuditPremium, Value, "SpreadAdditionalPremiumAuditPremium", True)
            End Set
        End Property

        Public Property RenewWithNoLapseDays() As Integer
            Get
                Return m_RenewWithNoLapseDays
            End Get
            Set(ByVal Value As Integer)
                m_RenewWithNoLapseDays = Value
            End Set
        End Property

        Public Property InitialCancellationThreshold() As Integer
            Get
                Return m_InitialCancellationThreshold
            End Get
            Set(ByVal Value As Integer)
                m_InitialCancellationThreshold = Value
            End Set
        End Property

        Public Property InitialCancelDays() As Integer
            Get
                Return m_InitialCancelDays
            End Get
            Set(ByVal Value As Integer)
                m_InitialCancelDays = Value
            End Set
        End Property

        Public Property InitialLegalDays() As Integer
            Get
                Return m_InitialLegalDays
            End Get
            Set(ByVal Value As Integer)
                m_InitialLegalDays = Value
            End Set
        End Property

        ''' <summary>
        ''' A parameter with no ByVal keyword is still passed by value in VB. Unlike its neighbours
        ''' MonthlyBilling and CombineInvoiceAndLegalNotice, this setter assigns directly without
        ''' SetFieldValue.
        ''' </summary>
        Public Property RequiresAuthorization() As Boolean
            Get
                Return m_RequiresAuthorization
            End Get
            Set(value As Boolean)
                m_RequiresAuthorization = value
            End Set
        End Property

        ''' <summary>
        ''' The string passed to SetFieldValue is the property's own name. Renaming the property
        ''' without updating the string would leave the two out of step.
        ''' </summary>
        Public Property MonthlyBilling() As Boolean
            Get
                Return m_MonthlyBilling
            End Get
            Set(value As Boolean)
                SetFieldValue(m_MonthlyBilling, value, "MonthlyBilling", True)
            End Set
        End Property

        Public Property CombineInvoiceAndLegalNotice() As Boolean
            Get
                Return m_CombineInvoiceAndLegalNotice
            End Get
            Set(value As Boolean)
                ' Passes "CombineInvoiceAndLegalNotice", matching the property and DataMember
                ' names but not the row column name used by the loader.
                SetFieldValue(m_CombineInvoiceAndLegalNotice, value, "CombineInvoiceAndLegalNotice", True)
            End Set
        End Property

        Public Property NewBusinessOptionTypeId() As Integer
            Get
                Return m_NewBusinessOptionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_NewBusinessOptionTypeId = Value
            End Set
        End Property

        Public Property NewBusinessNoticeDays() As Short
            Get
                Return m_NewBusinessNoticeDays
            End Get
            Set(ByVal Value As Short)
                m_NewBusinessNoticeDays = Value
            End Set
        End Property

        Public Property NewBusinessFlatCancelDays() As Short
            Get
                Return m_NewBusinessFlatCancelDays
            End Get
            Set(ByVal Value As Short)
                m_NewBusinessFlatCancelDays = Value
            End Set
        End Property

        Public Property NewBusinessThreshold() As Decimal
            Get
                Return m_NewBusinessThreshold
            End Get
            Set(ByVal Value As Decimal)
                m_NewBusinessThreshold = Value
            End Set
        End Property

        Public Property HandleFirstSchgOnFullyPaid() As Boolean
            Get
                Return m_HandleFirstSchgOnFullyPaid
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HandleFirstSchgOnFullyPaid, value, "HandleFirstSchgOnFullyPaid", True)
            End Set
        End Property

        ''' <summary>
        ''' The only Integer among the properties whose setters call SetFieldValue. Together with
        ''' EmitDefaultValue:=False on its field, a value of 0 is omitted when serialized.
        ''' </summary>
        Public Property DeductionDayTypeId() As Integer
            Get
                Return m_DeductionDayTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_DeductionDayTypeId, value, "DeductionDayTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The last of the six SetFieldValue properties. Its field is Protected, so derived classes
        ''' that write m_HandleVariableInstallmentFee directly skip this setter entirely.
        ''' </summary>
        Public Property HandleVariableInstallmentFee() As Boolean
            Get
                Return m_HandleVariableInstallmentFee
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HandleVariableInstallmentFee, value, "HandleVariableInstallmentFee", True)
            End Set
        End Property

    End Class

End Namespace
