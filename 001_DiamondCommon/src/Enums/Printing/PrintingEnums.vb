' Declares the code sets used for printing: why a print was requested, whether it runs in real
' time, in batch or both, the real-time status, who receives the output, and where a reprint is
' made. Every member has an EnumMember Value equal to its own integer. Data contract serialization
' therefore writes numbers such as "9" rather than names such as "Renewal". Renaming a member
' leaves that serialized form unchanged, but renumbering changes both the stored integer and the
' text. Each enum keeps zero as Unassigned, which is what an uninitialized field of these types
' holds.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.Printing

    ''' <summary>
    ''' Enum for Print_Reason_Cd
    ''' </summary>
    ''' 
    <Serializable()> _
     <DataContract(Name:="PrintReason")> _
    Public Enum PrintReason


        ''' <summary>
        ''' Numbers run 0 to 44, then 46 to 58, then 226 to 228. An integer with no member, such as
        ''' 45, still casts to PrintReason, but it has no name and no EnumMember value, so
        ''' DataContractSerializer cannot write it.
        ''' </summary>
        <EnumMember(Value:="0")>
        Unassigned = 0
        <EnumMember(Value:="1")>
        ManualInvoice = 1
        <EnumMember(Value:="2")>
        Installment = 2
        <EnumMember(Value:="3")>
        Payment = 3
        <EnumMember(Value:="4")>
        PayPlanChange = 4
        <EnumMember(Value:="5")>
        NewBusiness = 5
        <EnumMember(Value:="6")>
        RewriteFull = 6
        <EnumMember(Value:="7")>
        AbtCancelRewrite = 7
        <EnumMember(Value:="8")>
        CancelRewrite = 8
        <EnumMember(Value:="9")>
        Renewal = 9
        <EnumMember(Value:="10")>
        APEndorsement = 10
        <EnumMember(Value:="11")>
        RPEndorsement = 11
        <EnumMember(Value:="12")>
        Adjustment = 12
        <EnumMember(Value:="13")>
        Cancellation = 13
        <EnumMember(Value:="14")>
        Reinstatement = 14
        <EnumMember(Value:="15")>
        PartialPayment = 15
        <EnumMember(Value:="16")>
        AccountRebalance = 16
        <EnumMember(Value:="17")>
        LegalCancellationNotice = 17
        <EnumMember(Value:="18")>
        RescissionNotice = 18
        <EnumMember(Value:="19")>
        RenewalReminderNotice = 19
        <EnumMember(Value:="20")>
        NonrenewalRescission = 20
        <EnumMember(Value:="21")>
        AutomaticManualCancellationRescission = 21
        <EnumMember(Value:="22")>
        NonrenewalNotice = 22
        <EnumMember(Value:="23")>
        AutomaticManualCancellationNotice = 23
        <EnumMember(Value:="24")>
        TransferCredit = 24
        <EnumMember(Value:="25")>
        WaiveCreditBalance = 25
        <EnumMember(Value:="26")>
        VoidRefundCheck = 26
        <EnumMember(Value:="27")>
        AddServiceCharge = 27
        <EnumMember(Value:="28")>
        Refund = 28
        <EnumMember(Value:="29")>
        NonSufficientFunds = 29
        <EnumMember(Value:="30")>
        WaivePremium = 30
        <EnumMember(Value:="31")>
        WaiveServiceCharge = 31
        <EnumMember(Value:="32")>
        WaiveMiscellaneousCharge = 32
        <EnumMember(Value:="33")>
        TransferPayment = 33
        <EnumMember(Value:="34")>
        Reversal = 34
        <EnumMember(Value:="35")>
        AddMiscellaneousCharge = 35
        <EnumMember(Value:="36")>
        AddCash = 36
        <EnumMember(Value:="37")>
        RemoveCash = 37
        <EnumMember(Value:="38")>
        TransferCashFromPolicy = 38
        <EnumMember(Value:="39")>
        CollectionNotice = 39
        <EnumMember(Value:="40")>
        ChangeInvoiceDueDate = 40
        <EnumMember(Value:="41")>
        ExtendCancelDateRescission = 41
        <EnumMember(Value:="42")>
        AgencyEFT = 42
        <EnumMember(Value:="43")>
        ECheck = 43
        <EnumMember(Value:="44")>
        CreditCardDeclineNotice = 44
        <EnumMember(Value:="46")>
        PremiumAudit = 46
        <EnumMember(Value:="47")>
        RenewalOfferExpired = 47
        <EnumMember(Value:="48")>
        AgencyBatchPrint = 48
        <EnumMember(Value:="49")>
        AgencyActivityCommissionAdjustment = 49
        <EnumMember(Value:="50")>
        AgencyActivityOther = 50
        <EnumMember(Value:="51")>
        AgencyActivityWaiveCommission = 51
        <EnumMember(Value:="52")>
        AgencyActivityReversal = 52
        <EnumMember(Value:="53")>
        AgencyActivityNonSufficientFunds = 53
        <EnumMember(Value:="54")>
        ManualAgencyForms = 54
        <EnumMember(Value:="55")>
        EFTDeclineNotice = 55
        <EnumMember(Value:="56")>
        InvoiceLegalCancellationNotice = 56
        <EnumMember(Value:="57")>
        NotificationOptionsChanged = 57
        <EnumMember(Value:="58")>
        EditCreditCard = 58

        ''' <summary>
        ''' A second block starts at 226. Keeping the number and the Value string equal here, as
        ''' elsewhere, keeps the serialized text in step with the stored integer.
        ''' </summary>
        <EnumMember(Value:="226")>
        RecalculateInstallments = 226
        <EnumMember(Value:="227")>
        ConvertedRenewalPayplanChangeTransaction = 227
        <EnumMember(Value:="228")>
        EditEFT = 228

    End Enum

    ''' <summary>
    ''' Enum for Print_Type_Cd
    ''' </summary>
    ''' 
    <Serializable()> _
     <DataContract(Name:="PrintType")> _
    Public Enum PrintType
        <EnumMember(Value:="0")>
        Unassigned = 0
        <EnumMember(Value:="1")>
        RealTime = 1
        <EnumMember(Value:="2")>
        Batch = 2
        ''' <summary>
        ''' Both is 3, which equals RealTime Or Batch (1 Or 2). A bitwise test such as value And
        ''' Batch is therefore nonzero for both Batch and Both, even though the enum has no Flags
        ''' attribute.
        ''' </summary>
        <EnumMember(Value:="3")>
        Both = 3
    End Enum

    ''' <summary>
    ''' Enum for Realtime_Status_cd
    ''' </summary>
    ''' 
    <Serializable()> _
     <DataContract(Name:="RealTimeStatus")> _
    Public Enum RealTimeStatus
        ''' <summary>
        ''' Values 1 to 4 name real-time processing states and 5 to 7 name export states. Errors (3)
        ''' and ErrorProcessingExport (6) are the failure state of each group.
        ''' </summary>
        <EnumMember(Value:="0")>
        Unassigned = 0
        <EnumMember(Value:="1")>
        Unprocessed = 1
        <EnumMember(Value:="2")>
        Processing = 2
        <EnumMember(Value:="3")>
        Errors = 3
        <EnumMember(Value:="4")>
        Processed = 4
        <EnumMember(Value:="5")>
        ExportReceived = 5
        <EnumMember(Value:="6")>
        ErrorProcessingExport = 6
        <EnumMember(Value:="7")>
        CompletedExportProcessing = 7
    End Enum

    ''' <summary>
    ''' Enum for Print_Recipient_Cd
    ''' </summary>
    ''' 
    <Serializable()> _
     <DataContract(Name:="PrintRecipient")> _
    Public Enum PrintRecipient
        ''' <summary>
        ''' Recipients are numbered 1 to 10 with no gaps, so every integer from 0 to 10 maps to a
        ''' named member.
        ''' </summary>
        <EnumMember(Value:="0")>
        Unassigned = 0
        <EnumMember(Value:="1")>
        Company = 1
        <EnumMember(Value:="2")>
        Agency = 2
        <EnumMember(Value:="3")>
        EliosAdditionalInterest = 3
        <EnumMember(Value:="4")>
        Insured = 4
        <EnumMember(Value:="5")>
        AdditionalInterest = 5
        <EnumMember(Value:="6")>
        SpecialPayor = 6
        <EnumMember(Value:="7")>
        Claimant = 7
        <EnumMember(Value:="8")>
        ThirdPartyDesignee = 8
        <EnumMember(Value:="9")>
        BillTo = 9
        <EnumMember(Value:="10")>
        AdditionalPolicyholder = 10
    End Enum

    ''' <summary>
    ''' Enum for Repring Screen
    ''' </summary>
    ''' 
    <Serializable()> _
     <DataContract(Name:="ReprintLocation")> _
    Public Enum ReprintLocation
        ''' <summary>
        ''' Only HomeOffice (1) and Agency (2) name real locations. A value left at zero reads as
        ''' Unassigned.
        ''' </summary>
        <EnumMember(Value:="0")>
        Unassigned = 0
        <EnumMember(Value:="1")>
        HomeOffice = 1
        <EnumMember(Value:="2")>
        Agency = 2
    End Enum

End Namespace
