Namespace Enums.Printing
    ''' <summary>
    ''' Members are listed in no numeric order, and the numbers have gaps such as 3, 176, 220 and
    ''' 229. Check the whole list before adding a value: two names sharing one number would make the
    ''' wire strings ambiguous. The numbers, not the names, are what travel and get stored.
    ''' </summary>
    <Serializable()> <Runtime.Serialization.DataContract(Name:="PrintEvent")>
    Public Enum PrintEvent

        ''' <summary>
        ''' NotSet is 0, the default of an unset field. Every real event is 1 or higher.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="0")>
        NotSet = 0

        ''' <summary>
        ''' In each member the EnumMember string is the same number as the enum value, for example
        ''' "42" for AUNNotice. Nothing is numbered between 42 and 161.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="42")>
        AUNNotice = 42

        ''' <summary>
        ''' AutoManualNotice is 173 although it is listed second. Down to UnNonRenewNotice the
        ''' members are ordered by name, so a number has to be found by value, not by position.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="173")>
        AutoManualNotice = 173

        <Runtime.Serialization.EnumMember(Value:="38")>
        BillingAdjustment = 38

        ''' <summary>
        ''' BillingReceipt at 37 starts an unbroken run to AUNNotice at 42, through
        ''' BillingAdjustment 38, PrintQuote 39, RePrintHomeOffice 40 and RePrintAgency 41.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="37")>
        BillingReceipt = 37

        <Runtime.Serialization.EnumMember(Value:="32")>
        CancelMemo = 32

        ''' <summary>
        ''' ClaimCheck 15, CommCheck 16 and RetPremCheck 17 are consecutive numbers, even though the
        ''' name order spreads them far apart.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="15")>
        ClaimCheck = 15

        <Runtime.Serialization.EnumMember(Value:="16")>
        CommCheck = 16

        <Runtime.Serialization.EnumMember(Value:="170")>
        DenialNotice = 170

        <Runtime.Serialization.EnumMember(Value:="29")>
        EFTSetupForm = 29

        <Runtime.Serialization.EnumMember(Value:="28")>
        FCRANotice = 28

        <Runtime.Serialization.EnumMember(Value:="11")>
        FinalNotice = 11

        ''' <summary>
        ''' Forms is 5 and Invoices is 6, directly after ReinstateDec at 4. Numbers 7 and 8 are
        ''' unused before LegalNotice at 9.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="5")>
        Forms = 5

        <Runtime.Serialization.EnumMember(Value:="31")>
        InstallSchedule = 31

        <Runtime.Serialization.EnumMember(Value:="6")>
        Invoices = 6

        ''' <summary>
        ''' LegalNotice 9, LateNotice 10, FinalNotice 11, ManualNotice 12, RescissionNotice 13 and
        ''' ReinstateNotice 14 form one run from 9 to 14 with no gaps.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="10")>
        LateNotice = 10

        <Runtime.Serialization.EnumMember(Value:="9")>
        LegalNotice = 9

        <Runtime.Serialization.EnumMember(Value:="18")>
        MailToHeader = 18

        <Runtime.Serialization.EnumMember(Value:="12")>
        ManualNotice = 12

        ''' <summary>
        ''' These two carry 238 and 239 although they are listed among much lower numbers. Position
        ''' in the list has no effect on the value.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="239")>
        NewBusinessFlatCancelFinalNotice = 239

        <Runtime.Serialization.EnumMember(Value:="238")>
        NewBusinessFlatCancelLegalNotice = 238

        ''' <summary>
        ''' NewDec is 1, RenewalDec is 2 and ReinstateDec is 4. Number 3 is unused.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="1")>
        NewDec = 1

        ''' <summary>
        ''' NonRenewNotice 19 and ProcessQueue 20 follow MailToHeader at 18. Number 21 is unused,
        ''' RenewalLetter takes 22, and 23 and 24 are unused before ReissueLetter at 25.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="19")>
        NonRenewNotice = 19

        ''' <summary>
        ''' RenewalOfferNotAccepted 161, RenewalOfferNotice 162, RevisedRenewalOfferNotice 163,
        ''' PolicyReinstatementOffer 164 and NoticeofTermination 165 form a run. Numbers 166 to 168
        ''' are unused.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="165")>
        NoticeofTermination = 165

        <Runtime.Serialization.EnumMember(Value:="30")>
        NSFNotice = 30

        <Runtime.Serialization.EnumMember(Value:="35")>
        NullandVoidNotice = 35

        <Runtime.Serialization.EnumMember(Value:="172")>
        PayPlanChangeNotice = 172

        <Runtime.Serialization.EnumMember(Value:="164")>
        PolicyReinstatementOffer = 164

        <Runtime.Serialization.EnumMember(Value:="39")>
        PrintQuote = 39

        <Runtime.Serialization.EnumMember(Value:="20")>
        ProcessQueue = 20

        ''' <summary>
        ''' ProofofIns at 27 starts a run to 35 through FCRANotice, EFTSetupForm, NSFNotice,
        ''' InstallSchedule, CancelMemo, ReminderNotice, UnNonRenewNotice and NullandVoidNotice.
        ''' Numbers 26 and 36 are unused.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="27")>
        ProofofIns = 27

        <Runtime.Serialization.EnumMember(Value:="4")>
        ReinstateDec = 4

        <Runtime.Serialization.EnumMember(Value:="14")>
        ReinstateNotice = 14

        <Runtime.Serialization.EnumMember(Value:="25")>
        ReissueLetter = 25

        ''' <summary>
        ''' RemainingBalanceNotice at 169 starts a run to 175 through DenialNotice,
        ''' RenewalExpirationNotice, PayPlanChangeNotice, AutoManualNotice and the two
        ''' ConsumerReportNotice members.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="169")>
        RemainingBalanceNotice = 169

        <Runtime.Serialization.EnumMember(Value:="33")>
        ReminderNotice = 33

        <Runtime.Serialization.EnumMember(Value:="2")>
        RenewalDec = 2

        <Runtime.Serialization.EnumMember(Value:="171")>
        RenewalExpirationNotice = 171

        <Runtime.Serialization.EnumMember(Value:="22")>
        RenewalLetter = 22

        <Runtime.Serialization.EnumMember(Value:="161")>
        RenewalOfferNotAccepted = 161

        <Runtime.Serialization.EnumMember(Value:="162")>
        RenewalOfferNotice = 162

        <Runtime.Serialization.EnumMember(Value:="41")>
        RePrintAgency = 41

        <Runtime.Serialization.EnumMember(Value:="40")>
        RePrintHomeOffice = 40

        <Runtime.Serialization.EnumMember(Value:="13")>
        RescissionNotice = 13

        <Runtime.Serialization.EnumMember(Value:="17")>
        RetPremCheck = 17

        <Runtime.Serialization.EnumMember(Value:="163")>
        RevisedRenewalOfferNotice = 163

        <Runtime.Serialization.EnumMember(Value:="34")>
        UnNonRenewNotice = 34

        ''' <summary>
        ''' Each Dec and Notice variant has its own number, 174 and 175 here. 176 is unused before
        ''' the next pair at 177 and 178.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="174")>
        ConsumerReportNotice_Dec = 174

        <Runtime.Serialization.EnumMember(Value:="175")>
        ConsumerReportNotice_Notice = 175

        ''' <summary>
        ''' From ConsumerReportNotice_Dec to the end, members are listed in rising numeric order
        ''' rather than by name. A new value above 246 added at the bottom keeps that order.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="177")>
        AdverseUnderwritingNotice_Dec = 177

        <Runtime.Serialization.EnumMember(Value:="178")>
        AdverseUnderwritingNotice_Notice = 178

        <Runtime.Serialization.EnumMember(Value:="179")>
        FinalFlatCancellationNotice = 179

        <Runtime.Serialization.EnumMember(Value:="180")>
        UnAutoManCancelNotice = 180

        <Runtime.Serialization.EnumMember(Value:="181")>
        AgencyEftPaymentReceipt = 181

        ''' <summary>
        ''' 182 to 185 form an unbroken run of account invoice events.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="182")>
        AccountInvoiceLinking = 182

        <Runtime.Serialization.EnumMember(Value:="183")>
        AccountInvoiceUnlinking = 183

        <Runtime.Serialization.EnumMember(Value:="184")>
        AccountInvoiceOther = 184

        <Runtime.Serialization.EnumMember(Value:="185")>
        AccountInvoicePayorChange = 185

        ''' <summary>
        ''' CreditCardSetupForm jumps to 219 after AccountInvoicePayorChange at 185. No member has a
        ''' number from 186 to 218.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="219")>
        CreditCardSetupForm = 219

        ''' <summary>
        ''' 221 follows 219, leaving 220 unused.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="221")>
        FormNC0328 = 221

        <Runtime.Serialization.EnumMember(Value:="222")>
        EditEFTInfoForm = 222

        <Runtime.Serialization.EnumMember(Value:="223")>
        ChangeInstallmentDeductionDayForm = 223

        ''' <summary>
        ''' From FormNC0328 at 221 through PremiumFinanceCompanyManualCancellationNotice at 228,
        ''' each member is exactly one above the previous one.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="224")>
        CollectionNotice = 224

        <Runtime.Serialization.EnumMember(Value:="225")>
        ECheckReceipt = 225

        <Runtime.Serialization.EnumMember(Value:="226")>
        CreditCardDeclineNotice = 226

        <Runtime.Serialization.EnumMember(Value:="227")>
        InvoiceReminderNotice = 227

        <Runtime.Serialization.EnumMember(Value:="228")>
        PremiumFinanceCompanyManualCancellationNotice = 228

        ''' <summary>
        ''' 229 is skipped between 228 and 230.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="230")>
        RenewalOfferExpired = 230

        <Runtime.Serialization.EnumMember(Value:="231")>
        AgencyForms = 231

        <Runtime.Serialization.EnumMember(Value:="232")>
        EFTAccountInfoChange = 232

        <Runtime.Serialization.EnumMember(Value:="233")>
        EFTTokenDeclineNotice = 233

        <Runtime.Serialization.EnumMember(Value:="234")>
        InvoiceLegalCancellationNotice = 234

        <Runtime.Serialization.EnumMember(Value:="235")>
        AccountPayPlanChangeNotice = 235

        <Runtime.Serialization.EnumMember(Value:="236")>
        NotificationOptionsChanged = 236

        <Runtime.Serialization.EnumMember(Value:="237")>
        CreditCardEditNotice = 237

        ''' <summary>
        ''' CreditCardDefaultChange at 240 directly follows CreditCardEditNotice at 237 in this tail
        ''' because 238 and 239 belong to the NewBusinessFlatCancel pair listed much higher up. Only
        ''' a check of the whole list shows those numbers are taken.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="240")>
        CreditCardDefaultChange = 240

        <Runtime.Serialization.EnumMember(Value:="241")>
        SupportToolForm = 241

        <Runtime.Serialization.EnumMember(Value:="242")>
        FuturePaymentScheduled = 242

        <Runtime.Serialization.EnumMember(Value:="243")>
        EFTDefaultChange = 243

        <Runtime.Serialization.EnumMember(Value:="244")>
        EFTEditNotice = 244

        ''' <summary>
        ''' EFTDefaultChange 243, EFTEditNotice 244 and the two payroll deduction members at 245 and
        ''' 246 close the list with no gaps after 240.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="245")>
        AddPayrollDeductionInformation = 245

        ''' <summary>
        ''' 246 is the highest value, so 247 is the next number above the list.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="246")>
        EditPayrollDeductionInformation = 246
    End Enum
End Namespace
