Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.PayrollDeduction

Namespace Objects.Billing
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Partial Public Class BusinessData
    Inherits InsPolicyObject

    ''' <summary>
    ''' With EmitDefaultValue:=False, a member holding its type's default is not written: 0 for
    ''' numbers, False for flags, Nothing for objects. A reader that gets no value leaves the field
    ''' at that default. So a TotalCash of 0 and one that was never set look the same on the wire.
    ''' This applies to every DataMember in the class.
    ''' </summary>
    <DataMember(Name:="TotalCash", EmitDefaultValue:=False)>
    Private m_TotalCash As Decimal
    ''' <summary>
    ''' Decimal keeps money amounts in base ten, so a total built from 0.10 and 0.20 is exactly 0.30
    ''' and compares equal to it. This field, like TotalCash, has a DataMember but no DataField
    ''' attribute.
    ''' </summary>
    <DataMember(Name:="TotalBilled", EmitDefaultValue:=False)>
    Private m_TotalBilled As Decimal
    ''' <summary>
    ''' A count held as Integer. The class stores whatever the setter receives, so a value such as
    ''' -1 is kept as is. It is not derived from the lengths of the collections further down.
    ''' </summary>
    <DataMember(Name:="NumFutureInstallments", EmitDefaultValue:=False)>
    Private m_NumFutureInstallments As Integer
    ''' <summary>
    ''' A single Decimal on this object. Nothing here sums it from MiscCharges, AccruedCharges or
    ''' any other collection, so it changes only through its setter or a payload.
    ''' </summary>
    <DataMember(Name:="ServiceFeeAmount", EmitDefaultValue:=False)>
    Private m_ServiceFeeAmount As Decimal
    ''' <summary>
    ''' Held as Decimal, so a fractional setting such as 1.5 is kept exactly. The name is used as it
    ''' stands in the field, the property, the SetFieldValue string and the wire name.
    ''' </summary>
    <DataMember(Name:="SchgPolicyDetailSettingsValue", EmitDefaultValue:=False)>
    Private m_SchgPolicyDetailSettingsValue As Decimal
    ''' <summary>
    ''' The DataField attribute pairs this member with the key billingchargecredit_maxnum and a
    ''' second argument of True. The eleven members from here through m_HasFuture are the only ones
    ''' in the class that carry a DataField, and each also keeps its DataMember.
    ''' </summary>
    <DataField("billingchargecredit_maxnum", True)>
    <DataMember(Name:="MaxChargeCreditNum", EmitDefaultValue:=False)>
    Private m_MaxChargeCreditNum As Integer
    ''' <summary>
    ''' The DataField key and the DataMember name are separate strings from the field name. Renaming
    ''' m_MaxCashNum or the MaxCashNum property leaves billingcash_maxnum and the wire name
    ''' MaxCashNum as they are, and anything keyed on either string still matches only while those
    ''' strings stay as written.
    ''' </summary>
    <DataField("billingcash_maxnum", True)>
    <DataMember(Name:="MaxCashNum", EmitDefaultValue:=False)>
    Private m_MaxCashNum As Integer
    <DataField("billingcashdetail_maxnum", True)>
    <DataMember(Name:="MaxCashDetailNum", EmitDefaultValue:=False)>
    Private m_MaxCashDetailNum As Integer
    ''' <summary>
    ''' Notice, cash and charge-credit each have a pair of members: a _maxnum one in this block and
    ''' a _maxgroupingnum one just below. The two in a pair are set through separate properties, and
    ''' nothing in the class keeps one related to the other.
    ''' </summary>
    <DataField("billingnotice_maxnum", True)>
    <DataMember(Name:="MaxNoticeNum", EmitDefaultValue:=False)>
    Private m_MaxNoticeNum As Integer
    ''' <summary>
    ''' The DataMember Name is the wire name and keeps this spelling. Changing it alters the
    ''' contract, and payloads written under the old name would then deserialize this member as 0.
    ''' </summary>
    <DataField("payrolldeductioninstallmentschedule_maxnum", True)>
    <DataMember(Name:="MaxParyollDeductionInstallmentScheduleNum", EmitDefaultValue:=False)>
    Private m_MaxParyollDeductionInstallmentScheduleNum As Integer
    <DataField("billingnotice_maxgroupingnum", True)>
    <DataMember(Name:="MaxNoticeGroupingNum", EmitDefaultValue:=False)>
    Private m_MaxNoticeGroupingNum As Integer
    <DataField("billingcash_maxgroupingnum", True)>
    <DataMember(Name:="MaxCashGroupingNum", EmitDefaultValue:=False)>
    Private m_MaxCashGroupingNum As Integer
    <DataField("billingchargecredit_maxgroupingnum", True)>
    <DataMember(Name:="MaxChargeCreditGroupingNum", EmitDefaultValue:=False)>
    Private m_MaxChargeCreditGroupingNum As Integer
    ''' <summary>
    ''' No range check is made in this class. The setter hands any Integer to SetFieldValue, so a
    ''' day of 0, 31 or 45 is stored as given unless SetFieldValue itself refuses it.
    ''' </summary>
    <DataField("deduction_day", True)>
    <DataMember(Name:="DeductionDay", EmitDefaultValue:=False)>
    Private m_DeductionDay As Integer
    ''' <summary>
    ''' HasActive and HasFuture are independent flags with their own DataField keys. Both can be
    ''' True, or both False, at once, since no code here derives either from Installments,
    ''' FutureNotices or the other collections.
    ''' </summary>
    <DataField("hasactive", True)>
    <DataMember(Name:="HasActive", EmitDefaultValue:=False)>
    Private m_HasActive As Boolean
    <DataField("hasfuture", True)>
    <DataMember(Name:="HasFuture", EmitDefaultValue:=False)>
    Private m_HasFuture As Boolean
    ''' <summary>
    ''' From IsPreview on, the members have a DataMember but no DataField attribute.
    ''' </summary>
    <DataMember(Name:="IsPreview", EmitDefaultValue:=False)>
    Private m_IsPreview As Boolean
    <DataMember(Name:="CalculateCarryOnPaid", EmitDefaultValue:=False)>
    Private m_CalculateCarryOnPaid As Boolean
    <DataMember(Name:="RollInstallmentsWithEndorsements", EmitDefaultValue:=False)>
    Private m_RollInstallmentsWithEndorsements As Boolean
    <DataMember(Name:="UseDueDays", EmitDefaultValue:=False)>
    Private m_UseDueDays As Boolean
    <DataMember(Name:="EndOfDay", EmitDefaultValue:=False)>
    Private m_EndOfDay As Boolean
    <DataMember(Name:="BillingGroupingReasonId", EmitDefaultValue:=False)>
    Private m_BillingGroupingReasonId As Integer
    ''' <summary>
    ''' An Integer id with no object behind it in this class. Nothing here looks it up or checks
    ''' that it refers to anything.
    ''' </summary>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Private m_UsersId As Integer
    ''' <summary>
    ''' The bound 53 gives 54 elements, indices 0 through 53. Field initializers do not run when the
    ''' DataContractSerializer or a formatter builds the object. After deserialization the array is
    ''' the one from the payload, and its length is whatever was written. EmitDefaultValue:=False
    ''' drops it from the payload only when it is Nothing.
    ''' </summary>
    <DataMember(Name:="InstallArray", EmitDefaultValue:=False)>
    Private m_InstallArray(53) As Integer
    ''' <summary>
    ''' The empty and nothing states of this date are swapped around serialization by the three
    ''' callbacks at the end of the class. Keep them in step if this field is renamed or its type
    ''' changes.
    ''' </summary>
    <DataMember(Name:="PriorInvoiceDate", EmitDefaultValue:=False)>
    Private m_PriorInvoiceDate As InsDateTime
    ''' <summary>
    ''' Paired with PriorInvoiceDate only by name. The three date callbacks at the end of the class
    ''' never read or change this amount, so a balance can be carried while the date is in its empty
    ''' or nothing state.
    ''' </summary>
    <DataMember(Name:="PriorInvoiceBalance", EmitDefaultValue:=False)>
    Private m_PriorInvoiceBalance As Decimal
    <DataMember(Name:="IsOutOfSequence", EmitDefaultValue:=False)>
    Private m_IsOutOfSequence As Boolean
    ''' <summary>
    ''' OffsetAmount and PriorOffsetAmount are separate fields. Setting OffsetAmount does not move
    ''' the old value into PriorOffsetAmount, so any such shift takes two separate sets by the
    ''' caller.
    ''' </summary>
    <DataMember(Name:="OffsetAmount", EmitDefaultValue:=False)>
    Private m_OffsetAmount As Decimal
    <DataMember(Name:="PriorOffsetAmount", EmitDefaultValue:=False)>
    Private m_PriorOffsetAmount As Decimal
    ''' <summary>
    ''' TransTypeId, TransReasonId and TransReasonCategoryId are stored separately. Nothing here
    ''' checks that the reason belongs to the category or to the type.
    ''' </summary>
    <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)>
    Private m_TransTypeId As Integer
    <DataMember(Name:="TransReasonId", EmitDefaultValue:=False)>
    Private m_TransReasonId As Integer
    <DataMember(Name:="TransReasonCategoryId", EmitDefaultValue:=False)>
    Private m_TransReasonCategoryId As Integer
    <DataMember(Name:="ActivityTypeId", EmitDefaultValue:=False)>
    Private m_ActivityTypeId As Integer
    <DataMember(Name:="BillingTransactionTypeId", EmitDefaultValue:=False)>
    Private m_BillingTransactionTypeId As Integer
    ''' <summary>
    ''' This field and the next spell ID in capitals, while the ids above use Id. DataContract names
    ''' are matched with case, so a payload must use BillingCashTypeID exactly. An element named
    ''' BillingCashTypeId would not fill this field, and it would stay 0.
    ''' </summary>
    <DataMember(Name:="BillingCashTypeID", EmitDefaultValue:=False)>
    Private m_BillingCashTypeID As Integer
    <DataMember(Name:="BillingChargesCreditsTypeID", EmitDefaultValue:=False)>
    Private m_BillingChargesCreditsTypeID As Integer
    ''' <summary>
    ''' The fields from here to m_LoadDownPayment have no DataMember, so the DataContractSerializer
    ''' neither writes nor reads them. After such a round trip each one is False or 0 whatever it
    ''' held before. The class is also &lt;Serializable()&gt; and these fields are not
    ''' &lt;NonSerialized()&gt;, so a formatter that follows [Serializable] does carry them.
    ''' </summary>
    Private m_GenerateRescission As Boolean
    Private m_IsConvertedImage As Boolean
    Private m_ApplyCancelCreditToMiscAndSvc As Boolean
    Private m_RechargeInstallmentsWithEFTPayplanChange As Boolean
    ''' <summary>
    ''' An Integer among Boolean flags, so callers compare it with numbers rather than testing True
    ''' or False. Like the flags around it, it has neither a DataMember nor a DataField.
    ''' </summary>
    Private m_NonPayCancelForInstallment1 As Integer
    ''' <summary>
    ''' Held only here. The BillingFilingInfo object further down is a separate member, and it is
    ''' neither read from nor written to when this id changes.
    ''' </summary>
    Private m_FilingRequiredTypeID As Integer
    Private m_CancelForTotalOutstanding As Boolean
    Private m_ApplyPaymentToPremiumFirst As Boolean
    Private m_StateFiling As Boolean
    Private m_GenerateBillingAccountRescission As Boolean
    Private m_LoadDownPayment As Boolean
    ''' <summary>
    ''' This flag is a DataMember but OldPayplanID below is not. After a data-contract round trip
    ''' the two can disagree, for example True here with OldPayplanID reading 0.
    ''' </summary>
    <DataMember(Name:="PayplanChangeWithoutBalanceChange", EmitDefaultValue:=False)>
    Private m_PayplanChangeWithoutBalanceChange As Boolean
    ''' <summary>
    ''' No DataMember: a data-contract round trip resets this to 0.
    ''' </summary>
    Private m_OldPayplanID As Integer
    ''' <summary>
    ''' Policy.Policy names the type Policy in the imported Policy namespace. The same prefix
    ''' qualifies Policy.Image in three collections below, and the Policy property uses it for its
    ''' type as well.
    ''' </summary>
    <DataMember(Name:="Policy", EmitDefaultValue:=False)>
    Private m_Policy As Policy.Policy
    <DataMember(Name:="Account", EmitDefaultValue:=False)>
    Private m_Account As Account
    <DataMember(Name:="TaxRate", EmitDefaultValue:=False)>
    Private m_TaxRate As TaxRate
    ''' <summary>
    ''' Typed PayPlanDetailData, so the member name and its type name differ. The wire name and the
    ''' Children key both use PayPlan.
    ''' </summary>
    <DataMember(Name:="PayPlan", EmitDefaultValue:=False)>
    Private m_PayPlan As PayPlanDetailData
    <DataMember(Name:="BillingFilingInfo", EmitDefaultValue:=False)>
    Private m_BillingFilingInfo As BillingFilingInfo
    <DataMember(Name:="BillingAccountServiceChargeLeadPolicyLink", EmitDefaultValue:=False)>
    Private m_BillingAccountServiceChargeLeadPolicyLink As BillingAccountServiceChargeLeadPolicy
    <DataMember(Name:="BillingAccountLobOrderPolicyLink", EmitDefaultValue:=False)>
    Private m_BillingAccountLobOrderPolicyLink As BillingAccountLobOrderPolicyLink
    <DataMember(Name:="BillingAccountServiceChargeLobOrder", EmitDefaultValue:=False)>
    Private m_BillingAccountServiceChargeLobOrder As BillingAccountServiceChargeLobOrder

    ''' <summary>
    ''' Holds the delegates built in Children. &lt;NonSerialized()&gt; keeps it out of formatter
    ''' output, and it has no DataMember. After any deserialization it is therefore Nothing, and
    ''' Children rebuilds it on first use.
    ''' </summary>
    <NonSerialized()> Private m_Children As Children(Of BusinessData)
    ''' <summary>
    ''' The DataContractSerializer fills these collection fields straight from the payload, not
    ''' through the properties. A collection read back this way is therefore set without any call to
    ''' SetFieldValue, and one left out of the payload stays Nothing until its property is first
    ''' read.
    ''' </summary>
    <DataMember(Name:="AccountImages", EmitDefaultValue:=False)>
    Private m_AccountImages As InsCollection(Of AccountImage)
    <DataMember(Name:="AccountReceivableOutstandings", EmitDefaultValue:=False)>
    Private m_AccountReceivableOutstandings As InsCollection(Of AccountReceivableOutstanding)
    ''' <summary>
    ''' Three separate fields hold InsCollection(Of Policy.Image): this one, CarryDatePolicyImages
    ''' and PolicyImages. They are distinct collections, so an image added to one appears in another
    ''' only if the same object is added there too.
    ''' </summary>
    <DataMember(Name:="AccountReceivablePolicyImages", EmitDefaultValue:=False)>
    Private m_AccountReceivablePolicyImages As InsCollection(Of Policy.Image)
    <DataMember(Name:="AccountReceivables", EmitDefaultValue:=False)>
    Private m_AccountReceivables As InsCollection(Of AccountReceivable)
    <DataMember(Name:="AccruedCharges", EmitDefaultValue:=False)>
    Private m_AccruedCharges As InsCollection(Of AccruedCharge)
    <DataMember(Name:="ActivityOrders", EmitDefaultValue:=False)>
    Private m_ActivityOrders As InsCollection(Of ActivityOrder)
    <DataMember(Name:="BilledByDueDates", EmitDefaultValue:=False)>
    Private m_BilledByDueDates As InsCollection(Of BilledAmount)
    <DataMember(Name:="BillingAccounts", EmitDefaultValue:=False)>
    Private m_BillingAccounts As InsCollection(Of BillingAccount)
    <DataMember(Name:="CarryDatePolicyImages", EmitDefaultValue:=False)>
    Private m_CarryDatePolicyImages As InsCollection(Of Policy.Image)
    <DataMember(Name:="CashDetails", EmitDefaultValue:=False)>
    Private m_CashDetails As InsCollection(Of CashDetail)
    ''' <summary>
    ''' Cashes and FutureCashes are separate collections of different element types, Cash and
    ''' FutureCash. Nothing here moves an item from one to the other.
    ''' </summary>
    <DataMember(Name:="Cashes", EmitDefaultValue:=False)>
    Private m_Cashes As InsCollection(Of Cash)
    <DataMember(Name:="CashMChgDetails", EmitDefaultValue:=False)>
    Private m_CashMChgDetails As InsCollection(Of CashMChgDetail)
    <DataMember(Name:="ChargesCredits", EmitDefaultValue:=False)>
    Private m_ChargesCredits As InsCollection(Of ChargeCredit)
    <DataMember(Name:="FutureCashes", EmitDefaultValue:=False)>
    Private m_FutureCashes As InsCollection(Of FutureCash)
    ''' <summary>
    ''' Notices and FutureNotices are likewise distinct, holding Notice and FutureNotice items, and
    ''' each is registered in Children under its own key.
    ''' </summary>
    <DataMember(Name:="FutureNotices", EmitDefaultValue:=False)>
    Private m_FutureNotices As InsCollection(Of FutureNotice)
    ''' <summary>
    ''' The field and wire name are singular, HurricaneBlackout, yet the member holds a collection
    ''' of Administration.HurricaneBlackout items. The Children key uses the same singular form.
    ''' </summary>
    <DataMember(Name:="HurricaneBlackout", EmitDefaultValue:=False)>
    Private m_HurricaneBlackout As InsCollection(Of Administration.HurricaneBlackout)
    <DataMember(Name:="InstallmentCancelFeeDetails", EmitDefaultValue:=False)>
    Private m_InstallmentCancelFeeDetails As InsCollection(Of InstallmentCancelFeeDetail)
    <DataMember(Name:="InstallmentDetails", EmitDefaultValue:=False)>
    Private m_InstallmentDetails As InsCollection(Of InstallmentDetail)
    <DataMember(Name:="InstallmentPercentages", EmitDefaultValue:=False)>
    Private m_InstallmentPercentages As InsCollection(Of InstallmentPercentage)
    <DataMember(Name:="Installments", EmitDefaultValue:=False)>
    Private m_Installments As InsCollection(Of Installment)
    <DataMember(Name:="InvoiceDueDates", EmitDefaultValue:=False)>
    Private m_InvoiceDueDates As InsCollection(Of InvoiceDueDate)
    <DataMember(Name:="InvoiceImages", EmitDefaultValue:=False)>
    Private m_InvoiceImages As InsCollection(Of InvoiceImage)
    <DataMember(Name:="Invoices", EmitDefaultValue:=False)>
    Private m_Invoices As InsCollection(Of Invoice)
    <DataMember(Name:="MiscCharges", EmitDefaultValue:=False)>
    Private m_MiscCharges As InsCollection(Of MiscCharge)
    <DataMember(Name:="Notices", EmitDefaultValue:=False)>
    Private m_Notices As InsCollection(Of Notice)
    <DataMember(Name:="OutstandingAmounts", EmitDefaultValue:=False)>
    Private m_OutstandingAmounts As InsCollection(Of OutstandingAmount)
    <DataMember(Name:="PayPlanInstallments", EmitDefaultValue:=False)>
    Private m_PayPlanInstallments As InsCollection(Of PayPlanInstallment)
    ''' <summary>
    ''' The field spells PayRoll with a capital R, while the property and the wire name use
    ''' PayrollDeductInstallmentSchedule. A payload is matched on the wire name, so the field's
    ''' spelling does not affect it.
    ''' </summary>
    <DataMember(Name:="PayrollDeductInstallmentSchedule", EmitDefaultValue:=False)>
    Private m_PayRollDeductInstallmentSchedule As InsCollection(Of PayrollDeductionInstallmentSchedule)
    <DataMember(Name:="PolicyImageAgencyFee", EmitDefaultValue:=False)>
    Private m_PolicyImageAgencyFee As InsCollection(Of PolicyImageAgencyFee)
    <DataMember(Name:="PolicyImageDividends", EmitDefaultValue:=False)>
    Private m_PolicyImageDividends As InsCollection(Of PolicyImageDividend)
    <DataMember(Name:="PolicyImageNotices", EmitDefaultValue:=False)>
    Private m_PolicyImageNotices As InsCollection(Of PolicyImageNotice)
    <DataMember(Name:="PolicyImages", EmitDefaultValue:=False)>
    Private m_PolicyImages As InsCollection(Of Policy.Image)
    ''' <summary>
    ''' Holds BillingVersion items and, like most collections here, is registered in Children under
    ''' its property name.
    ''' </summary>
    <DataMember(Name:="Versions", EmitDefaultValue:=False)>
    Private m_Versions As InsCollection(Of BillingVersion)

    Public Property TotalCash() As Decimal
        Get
            ' Getters return the field as it stands, with no computation. A value filled in by a
            ' payload is returned exactly as read, since the serializer writes the field directly.
            Return m_TotalCash
        End Get
        Set(ByVal value As Decimal)
            ' Scalar setters go through SetFieldValue so the change is tracked. Writing
            ' m_TotalCash directly, as the serialization callbacks do for their own field, skips
            ' that.
            Me.SetFieldValue(Of Decimal)(m_TotalCash, value, "TotalCash", True)
        End Set
    End Property

    ''' <summary>
    ''' TotalBilled and TotalCash are set independently. Nothing in this class derives either from
    ''' the other or from Cashes, Invoices or Installments, so after a change to one of those
    ''' collections the totals keep their old values until they are set again.
    ''' </summary>
    Public Property TotalBilled() As Decimal
        Get
            Return m_TotalBilled
        End Get
        Set(ByVal value As Decimal)
            Me.SetFieldValue(Of Decimal)(m_TotalBilled, value, "TotalBilled", True)
        End Set
    End Property

    ''' <summary>
    ''' The count is stored as given and is not recomputed from FutureNotices, Installments or
    ''' InstallArray. It can therefore disagree with the number of items those actually hold.
    ''' </summary>
    Public Property NumFutureInstallments() As Integer
        Get
            Return m_NumFutureInstallments
        End Get
        Set(ByVal value As Integer)
            ' Every scalar setter in the class, from TotalCash through OldPayplanID, passes True
            ' as the last argument to SetFieldValue. The object and collection setters mostly pass
            ' False.
            Me.SetFieldValue(Of Integer)(m_NumFutureInstallments, value, "NumFutureInstallments", True)
        End Set
    End Property

    Public Property ServiceFeeAmount() As Decimal
        Get
            Return m_ServiceFeeAmount
        End Get
        Set(ByVal value As Decimal)
            Me.SetFieldValue(Of Decimal)(m_ServiceFeeAmount, value, "ServiceFeeAmount", True)
        End Set
    End Property

    Public Property SchgPolicyDetailSettingsValue() As Decimal
        Get
            Return m_SchgPolicyDetailSettingsValue
        End Get
        Set(ByVal value As Decimal)
            Me.SetFieldValue(Of Decimal)(m_SchgPolicyDetailSettingsValue, value, "SchgPolicyDetailSettingsValue", True)
        End Set
    End Property

    ''' <summary>
    ''' The property and wire name are MaxChargeCreditNum, while the DataField key is
    ''' billingchargecredit_maxnum. Code that looks the member up by key and code that uses the
    ''' property reach the same field under different names.
    ''' </summary>
    Public Property MaxChargeCreditNum() As Integer
        Get
            Return m_MaxChargeCreditNum
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_MaxChargeCreditNum, value, "MaxChargeCreditNum", True)
        End Set
    End Property

    Public Property MaxCashNum() As Integer
        Get
            Return m_MaxCashNum
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_MaxCashNum, value, "MaxCashNum", True)
        End Set
    End Property

    Public Property MaxCashDetailNum() As Integer
        Get
            Return m_MaxCashDetailNum
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_MaxCashDetailNum, value, "MaxCashDetailNum", True)
        End Set
    End Property

    Public Property MaxNoticeNum() As Integer
        Get
            Return m_MaxNoticeNum
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_MaxNoticeNum, value, "MaxNoticeNum", True)
        End Set
    End Property

    ''' <summary>
    ''' The property keeps the MaxParyoll spelling of its field and wire name, so code written with
    ''' MaxPayroll will not compile against it.
    ''' </summary>
    Public Property MaxParyollDeductionInstallmentScheduleNum() As Integer
        Get
            Return m_MaxParyollDeductionInstallmentScheduleNum
        End Get
        Set(ByVal value As Integer)
            ' The name string passed to SetFieldValue repeats the same spelling, so anything keyed
            ' on that string sees exactly MaxParyollDeductionInstallmentScheduleNum.
            Me.SetFieldValue(Of Integer)(m_MaxParyollDeductionInstallmentScheduleNum, value, "MaxParyollDeductionInstallmentScheduleNum", True)
        End Set
    End Property

    Public Property MaxNoticeGroupingNum() As Integer
        Get
            Return m_MaxNoticeGroupingNum
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_MaxNoticeGroupingNum, value, "MaxNoticeGroupingNum", True)
        End Set
    End Property

    Public Property MaxCashGroupingNum() As Integer
        Get
            Return m_MaxCashGroupingNum
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_MaxCashGroupingNum, value, "MaxCashGroupingNum", True)
        End Set
    End Property

    Public Property MaxChargeCreditGroupingNum() As Integer
        Get
            Return m_MaxChargeCreditGroupingNum
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_MaxChargeCreditGroupingNum, value, "MaxChargeCreditGroupingNum", True)
        End Set
    End Property

    Public Property DeductionDay() As Integer
        Get
            Return m_DeductionDay
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_DeductionDay, value, "DeductionDay", True)
        End Set
    End Property

    Public Property HasActive() As Boolean
        Get
            Return m_HasActive
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_HasActive, value, "HasActive", True)
        End Set
    End Property

    Public Property HasFuture() As Boolean
        Get
            Return m_HasFuture
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_HasFuture, value, "HasFuture", True)
        End Set
    End Property

    ''' <summary>
    ''' IsPreview has a DataMember. Unlike GenerateRescission and the other unannotated flags below,
    ''' a True set here is still True after a data-contract round trip.
    ''' </summary>
    Public Property IsPreview() As Boolean
        Get
            Return m_IsPreview
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsPreview, value, "IsPreview", True)
        End Set
    End Property

    Public Property CalculateCarryOnPaid() As Boolean
        Get
            Return m_CalculateCarryOnPaid
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_CalculateCarryOnPaid, value, "CalculateCarryOnPaid", True)
        End Set
    End Property

    Public Property RollInstallmentsWithEndorsements() As Boolean
        Get
            Return m_RollInstallmentsWithEndorsements
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_RollInstallmentsWithEndorsements, value, "RollInstallmentsWithEndorsements", True)
        End Set
    End Property

    Public Property UseDueDays() As Boolean
        Get
            Return m_UseDueDays
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_UseDueDays, value, "UseDueDays", True)
        End Set
    End Property

    Public Property EndOfDay() As Boolean
        Get
            Return m_EndOfDay
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_EndOfDay, value, "EndOfDay", True)
        End Set
    End Property

    Public Property BillingGroupingReasonId() As Integer
        Get
            Return m_BillingGroupingReasonId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_BillingGroupingReasonId, value, "BillingGroupingReasonId", True)
        End Set
    End Property

    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_UsersId, value, "UsersId", True)
        End Set
    End Property

    ''' <summary>
    ''' Returns the live array, not a copy, so callers can write elements in place. Such writes
    ''' bypass SetFieldValue and are not recorded as changes. There is no setter, so the array
    ''' itself cannot be replaced from outside. On a freshly built instance the valid indices are 0
    ''' to 53, and InstallArray(54) throws IndexOutOfRangeException.
    ''' </summary>
    Public ReadOnly Property InstallArray() As Integer()
        Get
            ' Each call returns the same array object, so two callers holding it see each other's
            ' element writes at once.
            Return m_InstallArray
        End Get
    End Property

    ''' <summary>
    ''' This is the only scalar property whose field changes outside its setter. The three
    ''' serialization callbacks write m_PriorInvoiceDate directly, so its value can differ from the
    ''' last one assigned here.
    ''' </summary>
    Public Property PriorInvoiceDate() As InsDateTime
        Get
            Return m_PriorInvoiceDate
        End Get
        Set(ByVal value As InsDateTime)
            ' An empty date assigned through this setter stays empty in memory. Only the
            ' serialization callbacks move it to and from the nothing state.
            Me.SetFieldValue(Of InsDateTime)(m_PriorInvoiceDate, value, "PriorInvoiceDate", True)
        End Set
    End Property

    Public Property PriorInvoiceBalance() As Decimal
        Get
            Return m_PriorInvoiceBalance
        End Get
        Set(ByVal value As Decimal)
            Me.SetFieldValue(Of Decimal)(m_PriorInvoiceBalance, value, "PriorInvoiceBalance", True)
        End Set
    End Property

    Public Property IsOutOfSequence() As Boolean
        Get
            Return m_IsOutOfSequence
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsOutOfSequence, value, "IsOutOfSequence", True)
        End Set
    End Property

    Public Property OffsetAmount() As Decimal
        Get
            Return m_OffsetAmount
        End Get
        Set(ByVal value As Decimal)
            Me.SetFieldValue(Of Decimal)(m_OffsetAmount, value, "OffsetAmount", True)
        End Set
    End Property

    Public Property PriorOffsetAmount() As Decimal
        Get
            Return m_PriorOffsetAmount
        End Get
        Set(ByVal value As Decimal)
            Me.SetFieldValue(Of Decimal)(m_PriorOffsetAmount, value, "PriorOffsetAmount", True)
        End Set
    End Property

    Public Property TransTypeId() As Integer
        Get
            Return m_TransTypeId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_TransTypeId, value, "TransTypeId", True)
        End Set
    End Property

    Public Property TransReasonId() As Integer
        Get
            Return m_TransReasonId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_TransReasonId, value, "TransReasonId", True)
        End Set
    End Property

    Public Property TransReasonCategoryId() As Integer
        Get
            Return m_TransReasonCategoryId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_TransReasonCategoryId, value, "TransReasonCategoryId", True)
        End Set
    End Property

    Public Property ActivityTypeId() As Integer
        Get
            Return m_ActivityTypeId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_ActivityTypeId, value, "ActivityTypeId", True)
        End Set
    End Property

    Public Property BillingTransactionTypeId() As Integer
        Get
            Return m_BillingTransactionTypeId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_BillingTransactionTypeId, value, "BillingTransactionTypeId", True)
        End Set
    End Property

    Public Property BillingCashTypeID() As Integer
        Get
            Return m_BillingCashTypeID
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_BillingCashTypeID, value, "BillingCashTypeID", True)
        End Set
    End Property

    Public Property BillingChargesCreditsTypeID() As Integer
        Get
            Return m_BillingChargesCreditsTypeID
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_BillingChargesCreditsTypeID, value, "BillingChargesCreditsTypeID", True)
        End Set
    End Property

    ''' <summary>
    ''' The setter looks like those of the carried flags and passes True to SetFieldValue. Nothing
    ''' at the property shows that this value is left out of a data-contract payload; only the
    ''' missing DataMember on the field decides that.
    ''' </summary>
    Public Property GenerateRescission() As Boolean
        Get
            Return m_GenerateRescission
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_GenerateRescission, value, "GenerateRescission", True)
        End Set
    End Property

    Public Property IsConvertedImage() As Boolean
        Get
            Return m_IsConvertedImage
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsConvertedImage, value, "IsConvertedImage", True)
        End Set
    End Property

    Public Property ApplyCancelCreditToMiscAndSvc() As Boolean
        Get
            Return m_ApplyCancelCreditToMiscAndSvc
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_ApplyCancelCreditToMiscAndSvc, value, "ApplyCancelCreditToMiscAndSvc", True)
        End Set
    End Property

    Public Property RechargeInstallmentsWithEFTPayplanChange() As Boolean
        Get
            Return m_RechargeInstallmentsWithEFTPayplanChange
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_RechargeInstallmentsWithEFTPayplanChange, value, "RechargeInstallmentsWithEFTPayplanChange", True)
        End Set
    End Property

    Public Property NonPayCancelForInstallment1() As Integer
        Get
            Return m_NonPayCancelForInstallment1
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_NonPayCancelForInstallment1, value, "NonPayCancelForInstallment1", True)
        End Set
    End Property

    Public Property FilingRequiredTypeID() As Integer
        Get
            Return m_FilingRequiredTypeID
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_FilingRequiredTypeID, value, "FilingRequiredTypeID", True)
        End Set
    End Property

    Public Property CancelForTotalOutstanding() As Boolean
        Get
            Return m_CancelForTotalOutstanding
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_CancelForTotalOutstanding, value, "CancelForTotalOutstanding", True)
        End Set
    End Property

    Public Property ApplyPaymentToPremiumFirst() As Boolean
        Get
            Return m_ApplyPaymentToPremiumFirst
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_ApplyPaymentToPremiumFirst, value, "ApplyPaymentToPremiumFirst", True)
        End Set
    End Property

    Public Property StateFiling() As Boolean
        Get
            Return m_StateFiling
        End Get
        Set(ByVal value As Boolean)
            ' StateFiling and FilingRequiredTypeID are separate members with no DataMember.
            ' Neither is copied into BillingFilingInfo when it is set.
            Me.SetFieldValue(Of Boolean)(m_StateFiling, value, "StateFiling", True)
        End Set
    End Property

    Public Property GenerateBillingAccountRescission() As Boolean
        Get
            Return m_GenerateBillingAccountRescission
        End Get
        Set(ByVal value As Boolean)
            ' Independent of GenerateRescission above. Setting one leaves the other as it was.
            Me.SetFieldValue(Of Boolean)(m_GenerateBillingAccountRescission, value, "GenerateBillingAccountRescission", True)
        End Set
    End Property

    Public Property LoadDownPayment() As Boolean
        Get
            Return m_LoadDownPayment
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_LoadDownPayment, value, "LoadDownPayment", True)
        End Set
    End Property

    Public Property PayplanChangeWithoutBalanceChange() As Boolean
        Get
            Return m_PayplanChangeWithoutBalanceChange
        End Get
        Set(ByVal value As Boolean)
            ' Setting this flag does not set OldPayplanID, and setting OldPayplanID does not set
            ' this flag. A caller that needs both has to set them one after the other.
            Me.SetFieldValue(Of Boolean)(m_PayplanChangeWithoutBalanceChange, value, "PayplanChangeWithoutBalanceChange", True)
        End Set
    End Property

    Public Property OldPayplanID() As Integer
        Get
            Return m_OldPayplanID
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_OldPayplanID, value, "OldPayplanID", True)
        End Set
    End Property

    Public Property Policy() As Policy.Policy
        Get
            ' No lazy creation here. This returns Nothing until a Policy is assigned or
            ' deserialized, so callers have to check before use. The same holds for Account,
            ' TaxRate, PayPlan and BillingFilingInfo.
            Return m_Policy
        End Get
        Set(ByVal value As Policy.Policy)
            ' This setter adds no check for Nothing and passes False as the last argument.
            ' Assigning Nothing makes the getter return Nothing again, and the Children setter
            ' delegate can do the same.
            Me.SetFieldValue(Of Policy.Policy)(m_Policy, value, "Policy", False)
        End Set
    End Property

    Public Property ChargesCredits() As InsCollection(Of ChargeCredit)
        Get
            ' Lazy creation means this getter never returns Nothing. Assigning Nothing through the
            ' setter goes through SetFieldValue. The next read then swaps in a new empty
            ' collection by direct assignment, which SetFieldValue does not see. Every collection
            ' property below follows the same pattern.
            If m_ChargesCredits Is Nothing Then m_ChargesCredits = New InsCollection(Of ChargeCredit)()
            ' Returning the field itself means items added to or removed from the collection
            ' change this object without the setter being called.
            Return m_ChargesCredits
        End Get
        Set(ByVal value As InsCollection(Of ChargeCredit))
            ' Only replacing the whole collection goes through SetFieldValue. Add or Remove on the
            ' returned collection does not reach this setter.
            Me.SetFieldValue(Of InsCollection(Of ChargeCredit))(m_ChargesCredits, value, "ChargesCredits", False)
        End Set
    End Property

    Public Property MiscCharges() As InsCollection(Of MiscCharge)
        Get
            If m_MiscCharges Is Nothing Then m_MiscCharges = New InsCollection(Of MiscCharge)()
            Return m_MiscCharges
        End Get
        Set(ByVal value As InsCollection(Of MiscCharge))
            Me.SetFieldValue(Of InsCollection(Of MiscCharge))(m_MiscCharges, value, "MiscCharges", False)
        End Set
    End Property

    Public Property FutureCashes() As InsCollection(Of FutureCash)
        Get
            If m_FutureCashes Is Nothing Then m_FutureCashes = New InsCollection(Of FutureCash)()
            Return m_FutureCashes
        End Get
        Set(ByVal value As InsCollection(Of FutureCash))
            Me.SetFieldValue(Of InsCollection(Of FutureCash))(m_FutureCashes, value, "FutureCashes", False)
        End Set
    End Property

    Public Property Invoices() As InsCollection(Of Invoice)
        Get
            ' Reading this property, even just to test Count, creates and keeps an empty
            ' collection. From then on the field is no longer Nothing, so EmitDefaultValue:=False
            ' stops dropping it, and the payload carries an empty Invoices element instead of
            ' leaving it out.
            If m_Invoices Is Nothing Then m_Invoices = New InsCollection(Of Invoice)()
            Return m_Invoices
        End Get
        Set(ByVal value As InsCollection(Of Invoice))
            Me.SetFieldValue(Of InsCollection(Of Invoice))(m_Invoices, value, "Invoices", False)
        End Set
    End Property

    Public Property FutureNotices() As InsCollection(Of FutureNotice)
        Get
            If m_FutureNotices Is Nothing Then m_FutureNotices = New InsCollection(Of FutureNotice)()
            Return m_FutureNotices
        End Get
        Set(ByVal value As InsCollection(Of FutureNotice))
            Me.SetFieldValue(Of InsCollection(Of FutureNotice))(m_FutureNotices, value, "FutureNotices", False)
        End Set
    End Property

    Public Property Notices() As InsCollection(Of Notice)
        Get
            If m_Notices Is Nothing Then m_Notices = New InsCollection(Of Notice)()
            Return m_Notices
        End Get
        Set(ByVal value As InsCollection(Of Notice))
            Me.SetFieldValue(Of InsCollection(Of Notice))(m_Notices, value, "Notices", False)
        End Set
    End Property

    Public Property InvoiceImages() As InsCollection(Of InvoiceImage)
        Get
            If m_InvoiceImages Is Nothing Then m_InvoiceImages = New InsCollection(Of InvoiceImage)()
            Return m_InvoiceImages
        End Get
        Set(ByVal value As InsCollection(Of InvoiceImage))
            Me.SetFieldValue(Of InsCollection(Of InvoiceImage))(m_InvoiceImages, value, "InvoiceImages", False)
        End Set
    End Property

    Public Property InvoiceDueDates() As InsCollection(Of InvoiceDueDate)
        Get
            ' InvoiceDueDates is created on read like the others but is absent from Children. A
            ' walk of that registry therefore never runs this getter and never creates the
            ' collection; only direct reads do.
            If m_InvoiceDueDates Is Nothing Then m_InvoiceDueDates = New InsCollection(Of InvoiceDueDate)()
            Return m_InvoiceDueDates
        End Get
        Set(ByVal value As InsCollection(Of InvoiceDueDate))
            ' This passes True as the last argument to SetFieldValue, as do CarryDatePolicyImages,
            ' BilledByDueDates and Account. The other child collections pass False, so copying a
            ' neighbouring setter would change this argument.
            Me.SetFieldValue(Of InsCollection(Of InvoiceDueDate))(m_InvoiceDueDates, value, "InvoiceDueDates", True)
        End Set
    End Property

    Public Property PolicyImages() As InsCollection(Of Policy.Image)
        Get
            If m_PolicyImages Is Nothing Then m_PolicyImages = New InsCollection(Of Policy.Image)()
            Return m_PolicyImages
        End Get
        Set(ByVal value As InsCollection(Of Policy.Image))
            Me.SetFieldValue(Of InsCollection(Of Policy.Image))(m_PolicyImages, value, "PolicyImages", False)
        End Set
    End Property

    Public Property AccountReceivablePolicyImages() As InsCollection(Of Policy.Image)
        Get
            If m_AccountReceivablePolicyImages Is Nothing Then m_AccountReceivablePolicyImages = New InsCollection(Of Policy.Image)()
            Return m_AccountReceivablePolicyImages
        End Get
        Set(ByVal value As InsCollection(Of Policy.Image))
            Me.SetFieldValue(Of InsCollection(Of Policy.Image))(m_AccountReceivablePolicyImages, value, "AccountReceivablePolicyImages", False)
        End Set
    End Property

    Public Property CarryDatePolicyImages() As InsCollection(Of Policy.Image)
        Get
            If m_CarryDatePolicyImages Is Nothing Then m_CarryDatePolicyImages = New InsCollection(Of Policy.Image)()
            Return m_CarryDatePolicyImages
        End Get
        Set(ByVal value As InsCollection(Of Policy.Image))
            Me.SetFieldValue(Of InsCollection(Of Policy.Image))(m_CarryDatePolicyImages, value, "CarryDatePolicyImages", True)
        End Set
    End Property

    Public Property PolicyImageNotices() As InsCollection(Of PolicyImageNotice)
        Get
            If m_PolicyImageNotices Is Nothing Then m_PolicyImageNotices = New InsCollection(Of PolicyImageNotice)()
            Return m_PolicyImageNotices
        End Get
        Set(ByVal value As InsCollection(Of PolicyImageNotice))
            Me.SetFieldValue(Of InsCollection(Of PolicyImageNotice))(m_PolicyImageNotices, value, "PolicyImageNotices", False)
        End Set
    End Property

    Public Property Account() As Account
        Get
            Return m_Account
        End Get
        Set(ByVal value As Account)
            ' Account is the only single-object member whose setter passes True as the last
            ' argument. Policy, TaxRate, PayPlan, BillingFilingInfo and the three link objects
            ' pass False.
            Me.SetFieldValue(Of Account)(m_Account, value, "Account", True)
        End Set
    End Property

    Public Property AccountImages() As InsCollection(Of AccountImage)
        Get
            If m_AccountImages Is Nothing Then m_AccountImages = New InsCollection(Of AccountImage)()
            Return m_AccountImages
        End Get
        Set(ByVal value As InsCollection(Of AccountImage))
            Me.SetFieldValue(Of InsCollection(Of AccountImage))(m_AccountImages, value, "AccountImages", False)
        End Set
    End Property

    Public Property TaxRate() As TaxRate
        Get
            Return m_TaxRate
        End Get
        Set(ByVal value As TaxRate)
            Me.SetFieldValue(Of TaxRate)(m_TaxRate, value, "TaxRate", False)
        End Set
    End Property

    Public Property PayPlan() As PayPlanDetailData
        Get
            Return m_PayPlan
        End Get
        Set(ByVal value As PayPlanDetailData)
            Me.SetFieldValue(Of PayPlanDetailData)(m_PayPlan, value, "PayPlan", False)
        End Set
    End Property

    Public Property Versions() As InsCollection(Of BillingVersion)
        Get
            If m_Versions Is Nothing Then m_Versions = New InsCollection(Of BillingVersion)()
            Return m_Versions
        End Get
        Set(ByVal value As InsCollection(Of BillingVersion))
            Me.SetFieldValue(Of InsCollection(Of BillingVersion))(m_Versions, value, "Versions", False)
        End Set
    End Property

    Public Property OutstandingAmounts() As InsCollection(Of OutstandingAmount)
        Get
            If m_OutstandingAmounts Is Nothing Then m_OutstandingAmounts = New InsCollection(Of OutstandingAmount)()
            Return m_OutstandingAmounts
        End Get
        Set(ByVal value As InsCollection(Of OutstandingAmount))
            Me.SetFieldValue(Of InsCollection(Of OutstandingAmount))(m_OutstandingAmounts, value, "OutstandingAmounts", False)
        End Set
    End Property

    Public Property AccruedCharges() As InsCollection(Of AccruedCharge)
        Get
            If m_AccruedCharges Is Nothing Then m_AccruedCharges = New InsCollection(Of AccruedCharge)()
            Return m_AccruedCharges
        End Get
        Set(ByVal value As InsCollection(Of AccruedCharge))
            Me.SetFieldValue(Of InsCollection(Of AccruedCharge))(m_AccruedCharges, value, "AccruedCharges", False)
        End Set
    End Property

    Public Property BilledByDueDates() As InsCollection(Of BilledAmount)
        Get
            If m_BilledByDueDates Is Nothing Then m_BilledByDueDates = New InsCollection(Of BilledAmount)()
            Return m_BilledByDueDates
        End Get
        Set(ByVal value As InsCollection(Of BilledAmount))
            Me.SetFieldValue(Of InsCollection(Of BilledAmount))(m_BilledByDueDates, value, "BilledByDueDates", True)
        End Set
    End Property

    Public Property PayPlanInstallments() As InsCollection(Of PayPlanInstallment)
        Get
            If m_PayPlanInstallments Is Nothing Then m_PayPlanInstallments = New InsCollection(Of PayPlanInstallment)()
            Return m_PayPlanInstallments
        End Get
        Set(ByVal value As InsCollection(Of PayPlanInstallment))
            Me.SetFieldValue(Of InsCollection(Of PayPlanInstallment))(m_PayPlanInstallments, value, "PayPlanInstallments", False)
        End Set
    End Property

    Public Property Installments() As InsCollection(Of Installment)
        Get
            ' Installments, PayPlanInstallments and InstallmentDetails are separate collections.
            ' Nothing here keeps their counts or contents in step with each other, with
            ' NumFutureInstallments or with InstallArray.
            If m_Installments Is Nothing Then m_Installments = New InsCollection(Of Installment)()
            Return m_Installments
        End Get
        Set(ByVal value As InsCollection(Of Installment))
            Me.SetFieldValue(Of InsCollection(Of Installment))(m_Installments, value, "Installments", False)
        End Set
    End Property

    Public Property InstallmentDetails() As InsCollection(Of InstallmentDetail)
        Get
            If m_InstallmentDetails Is Nothing Then m_InstallmentDetails = New InsCollection(Of InstallmentDetail)()
            Return m_InstallmentDetails
        End Get
        Set(ByVal value As InsCollection(Of InstallmentDetail))
            Me.SetFieldValue(Of InsCollection(Of InstallmentDetail))(m_InstallmentDetails, value, "InstallmentDetails", False)
        End Set
    End Property

    Public Property InstallmentCancelFeeDetails() As InsCollection(Of InstallmentCancelFeeDetail)
        Get
            If m_InstallmentCancelFeeDetails Is Nothing Then m_InstallmentCancelFeeDetails = New InsCollection(Of InstallmentCancelFeeDetail)()
            Return m_InstallmentCancelFeeDetails
        End Get
        Set(ByVal value As InsCollection(Of InstallmentCancelFeeDetail))
            Me.SetFieldValue(Of InsCollection(Of InstallmentCancelFeeDetail))(m_InstallmentCancelFeeDetails, value, "InstallmentCancelFeeDetails", False)
        End Set
    End Property

    Public Property PayrollDeductInstallmentSchedule() As InsCollection(Of PayrollDeductionInstallmentSchedule)
        Get
            ' The getter tests and creates m_PayRollDeductInstallmentSchedule, the field with the
            ' capital R. The property name is only what callers see.
            If m_PayRollDeductInstallmentSchedule Is Nothing Then m_PayRollDeductInstallmentSchedule = New InsCollection(Of PayrollDeductionInstallmentSchedule)()
            Return m_PayRollDeductInstallmentSchedule
        End Get
        Set(ByVal value As InsCollection(Of PayrollDeductionInstallmentSchedule))
            ' The name string passed here is PayRollDeductInstallmentSchedule, with a capital R as
            ' in the field rather than the property's Payroll spelling. Anything keyed on this
            ' string must use that exact form.
            Me.SetFieldValue(Of InsCollection(Of PayrollDeductionInstallmentSchedule))(m_PayRollDeductInstallmentSchedule, value, "PayRollDeductInstallmentSchedule", False)
        End Set
    End Property

    Public Property ActivityOrders() As InsCollection(Of ActivityOrder)
        Get
            If m_ActivityOrders Is Nothing Then m_ActivityOrders = New InsCollection(Of ActivityOrder)()
            Return m_ActivityOrders
        End Get
        Set(ByVal value As InsCollection(Of ActivityOrder))
            Me.SetFieldValue(Of InsCollection(Of ActivityOrder))(m_ActivityOrders, value, "ActivityOrders", False)
        End Set
    End Property

    Public Property Cashes() As InsCollection(Of Cash)
        Get
            ' Adding items to Cashes or CashDetails does not change MaxCashNum or
            ' MaxCashDetailNum. Those are plain integers, set only through their own setters or a
            ' payload.
            If m_Cashes Is Nothing Then m_Cashes = New InsCollection(Of Cash)()
            Return m_Cashes
        End Get
        Set(ByVal value As InsCollection(Of Cash))
            Me.SetFieldValue(Of InsCollection(Of Cash))(m_Cashes, value, "Cashes", False)
        End Set
    End Property

    Public Property CashDetails() As InsCollection(Of CashDetail)
        Get
            If m_CashDetails Is Nothing Then m_CashDetails = New InsCollection(Of CashDetail)()
            Return m_CashDetails
        End Get
        Set(ByVal value As InsCollection(Of CashDetail))
            Me.SetFieldValue(Of InsCollection(Of CashDetail))(m_CashDetails, value, "CashDetails", False)
        End Set
    End Property

    Public Property CashMChgDetails() As InsCollection(Of CashMChgDetail)
        Get
            If m_CashMChgDetails Is Nothing Then m_CashMChgDetails = New InsCollection(Of CashMChgDetail)()
            Return m_CashMChgDetails
        End Get
        Set(ByVal value As InsCollection(Of CashMChgDetail))
            Me.SetFieldValue(Of InsCollection(Of CashMChgDetail))(m_CashMChgDetails, value, "CashMChgDetails", False)
        End Set
    End Property

    Public Property AccountReceivables() As InsCollection(Of AccountReceivable)
        Get
            If m_AccountReceivables Is Nothing Then m_AccountReceivables = New InsCollection(Of AccountReceivable)()
            Return m_AccountReceivables
        End Get
        Set(ByVal value As InsCollection(Of AccountReceivable))
            Me.SetFieldValue(Of InsCollection(Of AccountReceivable))(m_AccountReceivables, value, "AccountReceivables", False)
        End Set
    End Property

    Public Property AccountReceivableOutstandings() As InsCollection(Of AccountReceivableOutstanding)
        Get
            If m_AccountReceivableOutstandings Is Nothing Then m_AccountReceivableOutstandings = New InsCollection(Of AccountReceivableOutstanding)()
            Return m_AccountReceivableOutstandings
        End Get
        Set(ByVal value As InsCollection(Of AccountReceivableOutstanding))
            Me.SetFieldValue(Of InsCollection(Of AccountReceivableOutstanding))(m_AccountReceivableOutstandings, value, "AccountReceivableOutstandings", False)
        End Set
    End Property

    Public Property PolicyImageDividends() As InsCollection(Of PolicyImageDividend)
        Get
            If m_PolicyImageDividends Is Nothing Then m_PolicyImageDividends = New InsCollection(Of PolicyImageDividend)()
            Return m_PolicyImageDividends
        End Get
        Set(ByVal value As InsCollection(Of PolicyImageDividend))
            Me.SetFieldValue(Of InsCollection(Of PolicyImageDividend))(m_PolicyImageDividends, value, "PolicyImageDividends", False)
        End Set
    End Property

    Public Property HurricaneBlackout() As InsCollection(Of Administration.HurricaneBlackout)
        Get
            If m_HurricaneBlackout Is Nothing Then m_HurricaneBlackout = New InsCollection(Of Administration.HurricaneBlackout)()
            Return m_HurricaneBlackout
        End Get
        Set(ByVal value As InsCollection(Of Administration.HurricaneBlackout))
            Me.SetFieldValue(Of InsCollection(Of Administration.HurricaneBlackout))(m_HurricaneBlackout, value, "HurricaneBlackout", False)
        End Set
    End Property

    Public Property BillingFilingInfo() As BillingFilingInfo
        Get
            Return m_BillingFilingInfo
        End Get
        Set(ByVal value As BillingFilingInfo)
            Me.SetFieldValue(Of BillingFilingInfo)(m_BillingFilingInfo, value, "BillingFilingInfo", False)
        End Set
    End Property

    Public Property PolicyImageAgencyFee() As InsCollection(Of PolicyImageAgencyFee)
        Get
            If m_PolicyImageAgencyFee Is Nothing Then m_PolicyImageAgencyFee = New InsCollection(Of PolicyImageAgencyFee)()
            Return m_PolicyImageAgencyFee
        End Get
        Set(ByVal value As InsCollection(Of PolicyImageAgencyFee))
            Me.SetFieldValue(Of InsCollection(Of PolicyImageAgencyFee))(m_PolicyImageAgencyFee, value, "PolicyImageAgencyFee", False)
        End Set
    End Property

    Public Property BillingAccountServiceChargeLeadPolicyLink() As BillingAccountServiceChargeLeadPolicy
        Get
            ' This link object is created on first read, as are the two after it, unlike Policy,
            ' Account, TaxRate, PayPlan and BillingFilingInfo, which can return Nothing. The field
            ' is a DataMember with EmitDefaultValue:=False, so while it has never been read and is
            ' still Nothing it is left out of the payload.
            If m_BillingAccountServiceChargeLeadPolicyLink Is Nothing Then m_BillingAccountServiceChargeLeadPolicyLink = New BillingAccountServiceChargeLeadPolicy()
            Return m_BillingAccountServiceChargeLeadPolicyLink
        End Get
        Set(ByVal value As BillingAccountServiceChargeLeadPolicy)
            Me.SetFieldValue(Of BillingAccountServiceChargeLeadPolicy)(m_BillingAccountServiceChargeLeadPolicyLink, value, "BillingAccountServiceChargeLeadPolicyLink", False)
        End Set
    End Property

    Public Property InstallmentPercentages() As InsCollection(Of InstallmentPercentage)
        Get
            If m_InstallmentPercentages Is Nothing Then m_InstallmentPercentages = New InsCollection(Of InstallmentPercentage)()
            Return m_InstallmentPercentages
        End Get
        Set(ByVal value As InsCollection(Of InstallmentPercentage))
            Me.SetFieldValue(Of InsCollection(Of InstallmentPercentage))(m_InstallmentPercentages, value, "InstallmentPercentages", False)
        End Set
    End Property

    Public Property BillingAccountLobOrderPolicyLink() As BillingAccountLobOrderPolicyLink
        Get
            ' Same create-on-read pattern as the lead policy link above. Once read, this object is
            ' no longer Nothing, so it is written to the payload even if none of its own fields
            ' was ever set.
            If m_BillingAccountLobOrderPolicyLink Is Nothing Then m_BillingAccountLobOrderPolicyLink = New BillingAccountLobOrderPolicyLink()
            Return m_BillingAccountLobOrderPolicyLink
        End Get
        Set(ByVal value As BillingAccountLobOrderPolicyLink)
            Me.SetFieldValue(Of BillingAccountLobOrderPolicyLink)(m_BillingAccountLobOrderPolicyLink, value, "BillingAccountLobOrderPolicyLink", False)
        End Set
    End Property

    Public Property BillingAccountServiceChargeLobOrder() As BillingAccountServiceChargeLobOrder
        Get
            If m_BillingAccountServiceChargeLobOrder Is Nothing Then m_BillingAccountServiceChargeLobOrder = New BillingAccountServiceChargeLobOrder()
            Return m_BillingAccountServiceChargeLobOrder
        End Get
        Set(ByVal value As BillingAccountServiceChargeLobOrder)
            Me.SetFieldValue(Of BillingAccountServiceChargeLobOrder)(m_BillingAccountServiceChargeLobOrder, value, "BillingAccountServiceChargeLobOrder", False)
        End Set
    End Property

    Public Property BillingAccounts() As InsCollection(Of BillingAccount)
        Get
            ' Created on read like the other collections, yet it is not a Children entry. Only
            ' callers that read it directly cause it to exist and be written.
            If m_BillingAccounts Is Nothing Then m_BillingAccounts = New InsCollection(Of BillingAccount)()
            Return m_BillingAccounts
        End Get
        Set(ByVal value As InsCollection(Of BillingAccount))
            Me.SetFieldValue(Of InsCollection(Of BillingAccount))(m_BillingAccounts, value, "BillingAccounts", False)
        End Set
    End Property

    Public Overrides ReadOnly Property Children() As Children
        Get
            ' Built once per instance and cached, so later reads return the same registry with the
            ' same delegates.
            If m_Children Is Nothing Then
                ' MyBase.Children is passed into the new registry so the base class's entries are
                ' kept alongside the ones added here.
                m_Children = New Children(Of BusinessData)(MyBase.Children)
                ' The string names are what each child is registered under. Renaming one here
                ' changes how the child is found even if the property keeps its name. Each getter
                ' delegate reads through the property, so walking these collections creates an
                ' empty collection for any that was Nothing. Each setter delegate assigns through
                ' the property and so through SetFieldValue.
                m_Children.Add(Of Policy.Policy)("Policy", Function(x) x.Policy, Sub(x, y) x.Policy = y)
                ' The entries follow the order in which the properties are declared above, leaving
                ' out the members that are not registered. Keeping that order makes a missing
                ' entry easier to spot when comparing the two lists.
                m_Children.Add(Of InsCollection(Of ChargeCredit))("ChargesCredits", Function(x) x.ChargesCredits, Sub(x, y) x.ChargesCredits = y)
                m_Children.Add(Of InsCollection(Of MiscCharge))("MiscCharges", Function(x) x.MiscCharges, Sub(x, y) x.MiscCharges = y)
                m_Children.Add(Of InsCollection(Of FutureCash))("FutureCashes", Function(x) x.FutureCashes, Sub(x, y) x.FutureCashes = y)
                m_Children.Add(Of InsCollection(Of Invoice))("Invoices", Function(x) x.Invoices, Sub(x, y) x.Invoices = y)
                m_Children.Add(Of InsCollection(Of FutureNotice))("FutureNotices", Function(x) x.FutureNotices, Sub(x, y) x.FutureNotices = y)
                m_Children.Add(Of InsCollection(Of Notice))("Notices", Function(x) x.Notices, Sub(x, y) x.Notices = y)
                m_Children.Add(Of InsCollection(Of InvoiceImage))("InvoiceImages", Function(x) x.InvoiceImages, Sub(x, y) x.InvoiceImages = y)
                ' This entry and the next two share the type InsCollection(Of Policy.Image). The
                ' key string and the delegates are what tell them apart, so the three keys must
                ' stay distinct.
                m_Children.Add(Of InsCollection(Of Policy.Image))("PolicyImages", Function(x) x.PolicyImages, Sub(x, y) x.PolicyImages = y)
                m_Children.Add(Of InsCollection(Of Policy.Image))("AccountReceivablePolicyImages", Function(x) x.AccountReceivablePolicyImages, Sub(x, y) x.AccountReceivablePolicyImages = y)
                m_Children.Add(Of InsCollection(Of Policy.Image))("CarryDatePolicyImages", Function(x) x.CarryDatePolicyImages, Sub(x, y) x.CarryDatePolicyImages = y)
                m_Children.Add(Of InsCollection(Of PolicyImageNotice))("PolicyImageNotices", Function(x) x.PolicyImageNotices, Sub(x, y) x.PolicyImageNotices = y)
                ' NameOf(Account) yields the string "Account", the same key the other entries
                ' spell out literally.
                m_Children.Add(Of Account)(NameOf(Account), Function(x) x.Account, Sub(x, y) x.Account = y)
                m_Children.Add(Of InsCollection(Of AccountImage))("AccountImages", Function(x) x.AccountImages, Sub(x, y) x.AccountImages = y)
                ' TaxRate and PayPlan, like Policy and Account, may still be Nothing when their
                ' getter delegate runs, since their properties do not create them. A walker has to
                ' expect Nothing from these four entries.
                m_Children.Add(Of TaxRate)("TaxRate", Function(x) x.TaxRate, Sub(x, y) x.TaxRate = y)
                m_Children.Add(Of PayPlanDetailData)("PayPlan", Function(x) x.PayPlan, Sub(x, y) x.PayPlan = y)
                m_Children.Add(Of InsCollection(Of BillingVersion))("Versions", Function(x) x.Versions, Sub(x, y) x.Versions = y)
                m_Children.Add(Of InsCollection(Of OutstandingAmount))("OutstandingAmounts", Function(x) x.OutstandingAmounts, Sub(x, y) x.OutstandingAmounts = y)
                m_Children.Add(Of InsCollection(Of AccruedCharge))("AccruedCharges", Function(x) x.AccruedCharges, Sub(x, y) x.AccruedCharges = y)
                ' Registered under the property name BilledByDueDates, though its element type is
                ' BilledAmount; the key follows the property name, not the type.
                m_Children.Add(Of InsCollection(Of BilledAmount))("BilledByDueDates", Function(x) x.BilledByDueDates, Sub(x, y) x.BilledByDueDates = y)
                m_Children.Add(Of InsCollection(Of PayPlanInstallment))("PayPlanInstallments", Function(x) x.PayPlanInstallments, Sub(x, y) x.PayPlanInstallments = y)
                m_Children.Add(Of InsCollection(Of Installment))("Installments", Function(x) x.Installments, Sub(x, y) x.Installments = y)
                m_Children.Add(Of InsCollection(Of InstallmentDetail))("InstallmentDetails", Function(x) x.InstallmentDetails, Sub(x, y) x.InstallmentDetails = y)
                m_Children.Add(Of InsCollection(Of InstallmentCancelFeeDetail))("InstallmentCancelFeeDetails", Function(x) x.InstallmentCancelFeeDetails, Sub(x, y) x.InstallmentCancelFeeDetails = y)
                m_Children.Add(Of InsCollection(Of ActivityOrder))("ActivityOrders", Function(x) x.ActivityOrders, Sub(x, y) x.ActivityOrders = y)
                m_Children.Add(Of InsCollection(Of Cash))("Cashes", Function(x) x.Cashes, Sub(x, y) x.Cashes = y)
                m_Children.Add(Of InsCollection(Of CashDetail))("CashDetails", Function(x) x.CashDetails, Sub(x, y) x.CashDetails = y)
                m_Children.Add(Of InsCollection(Of CashMChgDetail))("CashMChgDetails", Function(x) x.CashMChgDetails, Sub(x, y) x.CashMChgDetails = y)
                m_Children.Add(Of InsCollection(Of AccountReceivable))("AccountReceivables", Function(x) x.AccountReceivables, Sub(x, y) x.AccountReceivables = y)
                m_Children.Add(Of InsCollection(Of AccountReceivableOutstanding))("AccountReceivableOutstandings", Function(x) x.AccountReceivableOutstandings, Sub(x, y) x.AccountReceivableOutstandings = y)
                m_Children.Add(Of InsCollection(Of PolicyImageDividend))("PolicyImageDividends", Function(x) x.PolicyImageDividends, Sub(x, y) x.PolicyImageDividends = y)
                m_Children.Add(Of InsCollection(Of Administration.HurricaneBlackout))("HurricaneBlackout", Function(x) x.HurricaneBlackout, Sub(x, y) x.HurricaneBlackout = y)
                ' Only the members added above are registered. InvoiceDueDates,
                ' PayrollDeductInstallmentSchedule, InstallmentPercentages, BillingFilingInfo,
                ' BillingAccounts and the three BillingAccount link objects are not, so a walk of
                ' this registry reaches them only if MyBase.Children supplies them.
                m_Children.Add(Of InsCollection(Of PolicyImageAgencyFee))("PolicyImageAgencyFee", Function(x) x.PolicyImageAgencyFee, Sub(x, y) x.PolicyImageAgencyFee = y)
            End If
            ' Callers get the registry typed as the base Children. The generic Children(Of
            ' BusinessData), with its typed delegates, is held only in the private field.
            Return m_Children
        End Get
    End Property

    ''' <summary>
    ''' Before writing, an empty PriorInvoiceDate is switched to its nothing state, so the payload
    ''' carries that state rather than an empty date. This changes the live object.
    ''' OnSerializedMethod must undo it, or the object is left in the nothing state after every
    ''' save. The field is written directly, so SetFieldValue and its change tracking are not
    ''' involved.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Example: a PriorInvoiceDate whose IsEmpty is True is put in the nothing state before the
        ' writer reads the field. A date holding a real value fails IsEmpty and is written
        ' unchanged.
        If m_PriorInvoiceDate.IsEmpty() Then m_PriorInvoiceDate.SetToNothing()
    End Sub

    ''' <summary>
    ''' Restores the in-memory convention once writing is done. It tests IsNothing instead of
    ''' remembering what OnSerializingMethod changed. So a date that was already in the nothing
    ''' state before serialization also comes back empty, and serializing is not free of side
    ''' effects for this field.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Example: a date that OnSerializingMethod put in the nothing state a moment earlier
        ' passes IsNothing here and goes back to empty. A date with a real value passes neither
        ' test and keeps that value.
        If m_PriorInvoiceDate.IsNothing() Then m_PriorInvoiceDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' A payload that carries the nothing state ends up as an empty date. Code reading
    ''' PriorInvoiceDate after a round trip therefore sees the empty state, the same one it saw
    ''' before the object was written. The field is set directly, so this is not recorded as a
    ''' change.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' OnDeserialized runs after the members of this object have been read. So
        ' m_PriorInvoiceDate already holds the payload's value here, or whatever the serializer
        ' left in the field if the payload had none.
        If m_PriorInvoiceDate.IsNothing() Then m_PriorInvoiceDate.SetToEmpty()
    End Sub
End Class
End Namespace
