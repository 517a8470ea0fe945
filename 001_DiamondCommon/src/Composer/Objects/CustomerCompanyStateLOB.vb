' Holds one flat record of identifiers and numeric, Boolean and Decimal settings. Each field
' carries both a DataField key and a data contract member name, so the same object can be filled
' from stored data and exchanged through the data contract serializer. Every public property reads
' its protected backing field directly and sends writes through a shared SetFieldValue routine,
' passing the field, the new value, a member name and True. ComponentId and CheckInNum override
' ComponentBase members and map onto this record's own key and check-in counter, so code written
' against the base type can work with it. Instances start at type defaults or are populated from
' another instance through Fill, and ToString formats the identifying keys.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes


Namespace  Composer.Objects
    
    <Serializable, DataContract(Namespace:="http://www.policyobjects.example/common/objects/1.0")> _
    Partial Public Class CustomerCompanyStateLOB
        Inherits ComponentBase
        
#Region "Fields"
        
        ''' <summary>
        ''' This is the record's own key, and both CompanyStateLobId and ComponentId read and write
        ''' it. Because EmitDefaultValue is False, a key of 0 is left out of serialized output and
        ''' reads back as 0 on the other side, so "not yet assigned" and "explicitly zero" cannot be
        ''' told apart in transit.
        ''' </summary>
        <DataField("companystatelob_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="CompanyStateLobId")> _
        Protected m_CompanyStateLobId As Integer
        
        ''' <summary>
        ''' The combined-key fields here and CompanyLobId sit alongside the separate CompanyId,
        ''' StateId and LobId fields. Nothing in this class keeps the combined and separate
        ''' identifiers consistent with one another, so any caller that changes one side must update
        ''' the other itself.
        ''' </summary>
        <DataField("companystate_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="CompanyStateId")> _
        Protected m_CompanyStateId As Integer
        
        <DataField("companylob_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="CompanyLobId")> _
        Protected m_CompanyLobId As Integer
        
        ''' <summary>
        ''' CompanyId, StateId and LobId are independent Integer fields. As with every member in
        ''' this class, a value of 0 is omitted from the serialized form because EmitDefaultValue is
        ''' False.
        ''' </summary>
        <DataField("company_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="CompanyId")> _
        Protected m_CompanyId As Integer
        
        <DataField("state_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="StateId")> _
        Protected m_StateId As Integer
        
        <DataField("lob_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="LobId")> _
        Protected m_LobId As Integer
        
        ''' <summary>
        ''' This field backs the overridden CheckInNum property. The field, its DataField key and
        ''' its data contract name all use the "Checkin" casing, while the property uses "CheckIn".
        ''' The serialized element is therefore named CheckinNum, regardless of the property's
        ''' casing.
        ''' </summary>
        <DataField("checkin_num")> _
        <DataMember(EmitDefaultValue:=False, Name:="CheckinNum")> _
        Protected m_CheckinNum As Integer
        
        ''' <summary>
        ''' This is a day count stored as a plain Integer. No property in this class checks sign or
        ''' range, so negative values or very large values are kept exactly as assigned.
        ''' </summary>
        <DataField("nonrenewdays")> _
        <DataMember(EmitDefaultValue:=False, Name:="NonRenewDays")> _
        Protected m_NonRenewDays As Integer
        
        ''' <summary>
        ''' NextNum and NextQuoteNum, further down, are stored counters. This class never increments
        ''' them, so any code that hands out a number must read the current value and write the
        ''' advanced value back through the property setter.
        ''' </summary>
        <DataField("nextnum")> _
        <DataMember(EmitDefaultValue:=False, Name:="NextNum")> _
        Protected m_NextNum As Integer
        
        ''' <summary>
        ''' The lead-day fields from here through ManualRenewalLeadDays are all Integer day counts.
        ''' Each is stored exactly as given, with no relationship between them enforced here. For
        ''' example, nothing requires RenewalLeadDays to exceed RenewalOfferLeadDays.
        ''' </summary>
        <DataField("renewalleaddays")> _
        <DataMember(EmitDefaultValue:=False, Name:="RenewalLeadDays")> _
        Protected m_RenewalLeadDays As Integer
        
        <DataField("binderdays")> _
        <DataMember(EmitDefaultValue:=False, Name:="BinderDays")> _
        Protected m_BinderDays As Integer
        
        <DataField("nextquotenum")> _
        <DataMember(EmitDefaultValue:=False, Name:="NextQuoteNum")> _
        Protected m_NextQuoteNum As Integer
        
        ''' <summary>
        ''' This is an Integer day count. Like the other Integer settings, a value of 0 is dropped
        ''' from serialized output and restored as 0, so 0 behaves the same whether it was sent or
        ''' not.
        ''' </summary>
        <DataField("nonrenewalnoticedays")> _
        <DataMember(EmitDefaultValue:=False, Name:="NonRenewalNoticeDays")> _
        Protected m_NonRenewalNoticeDays As Integer
        
        <DataField("renewalofferleaddays")> _
        <DataMember(EmitDefaultValue:=False, Name:="RenewalOfferLeadDays")> _
        Protected m_RenewalOfferLeadDays As Integer
        
        <DataField("renewalofferupgradedays")> _
        <DataMember(EmitDefaultValue:=False, Name:="RenewalOfferUpgradeDays")> _
        Protected m_RenewalOfferUpgradeDays As Integer
        
        ''' <summary>
        ''' This is a grace-period length in days, held as an Integer. Validation such as
        ''' non-negativity is not performed anywhere in this class.
        ''' </summary>
        <DataField("renewaloffergraceperioddays")> _
        <DataMember(EmitDefaultValue:=False, Name:="RenewalOfferGracePeriodDays")> _
        Protected m_RenewalOfferGracePeriodDays As Integer
        
        <DataField("cancelleaddays")> _
        <DataMember(EmitDefaultValue:=False, Name:="CancelLeadDays")> _
        Protected m_CancelLeadDays As Integer
        
        <DataField("automancancelnoticedays")> _
        <DataMember(EmitDefaultValue:=False, Name:="AutoManCancelNoticeDays")> _
        Protected m_AutoManCancelNoticeDays As Integer
        
        ''' <summary>
        ''' This is a separate lead-day value from RenewalLeadDays. The two are independent fields
        ''' with different DataField keys, preprocess_renewalleaddays and renewalleaddays.
        ''' </summary>
        <DataField("preprocess_renewalleaddays")> _
        <DataMember(EmitDefaultValue:=False, Name:="PreProcessRenewalLeadDays")> _
        Protected m_PreProcessRenewalLeadDays As Integer
        
        <DataField("manualrenewalleaddays")> _
        <DataMember(EmitDefaultValue:=False, Name:="ManualRenewalLeadDays")> _
        Protected m_ManualRenewalLeadDays As Integer
        
        ''' <summary>
        ''' The four month-window fields that start here form past/future pairs, one pair for
        ''' endorsement transactions and one for cancel/reinstate transactions. They are independent
        ''' Integers, and no ordering or bound between a pair is checked here.
        ''' </summary>
        <DataField("maxmonthspastforendorsementtrans")> _
        <DataMember(EmitDefaultValue:=False, Name:="MaxMonthsPastForEndorsementTrans")> _
        Protected m_MaxMonthsPastForEndorsementTrans As Integer
        
        <DataField("maxmonthsfutureforendorsementtrans")> _
        <DataMember(EmitDefaultValue:=False, Name:="MaxMonthsFutureForEndorsementTrans")> _
        Protected m_MaxMonthsFutureForEndorsementTrans As Integer
        
        <DataField("maxmonthspastforcancelreinstatetrans")> _
        <DataMember(EmitDefaultValue:=False, Name:="MaxMonthsPastForCancelReinstateTrans")> _
        Protected m_MaxMonthsPastForCancelReinstateTrans As Integer
        
        <DataField("maxmonthsfutureforcancelreinstatetrans")> _
        <DataMember(EmitDefaultValue:=False, Name:="MaxMonthsFutureForCancelReinstateTrans")> _
        Protected m_MaxMonthsFutureForCancelReinstateTrans As Integer
        
        ''' <summary>
        ''' This is the first of the Boolean flags. With EmitDefaultValue False, a False flag is not
        ''' written when serialized and deserializes back to False. In serialized form, only True
        ''' flags appear explicitly.
        ''' </summary>
        <DataField("reportcurrentcarrier")> _
        <DataMember(EmitDefaultValue:=False, Name:="ReportCurrentCarrier")> _
        Protected m_ReportCurrentCarrier As Boolean
        
        ''' <summary>
        ''' This is an Integer identifier where 0, the default, is omitted from serialized output.
        ''' Consumers therefore see the same 0 whether no default agency was set or the member was
        ''' absent.
        ''' </summary>
        <DataField("default_agency_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="DefaultAgencyId")> _
        Protected m_DefaultAgencyId As Integer
        
        <DataField("allow_batch_endorsement")> _
        <DataMember(EmitDefaultValue:=False, Name:="AllowBatchEndorsement")> _
        Protected m_AllowBatchEndorsement As Boolean
        
        <DataField("showtiering")> _
        <DataMember(EmitDefaultValue:=False, Name:="ShowTiering")> _
        Protected m_ShowTiering As Boolean
        
        <DataField("cancel_for_total_outstanding")> _
        <DataMember(EmitDefaultValue:=False, Name:="CancelForTotalOutstanding")> _
        Protected m_CancelForTotalOutstanding As Boolean
        
        <DataField("apply_payment_to_premium_first")> _
        <DataMember(EmitDefaultValue:=False, Name:="ApplyPaymentToPremiumFirst")> _
        Protected m_ApplyPaymentToPremiumFirst As Boolean
        
        ''' <summary>
        ''' This is an Integer identifier, stored and serialized under the same rules as the other
        ''' identifiers in this class.
        ''' </summary>
        <DataField("multipolicydiscountgroup_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="MultiPolicyDiscountGroupId")> _
        Protected m_MultiPolicyDiscountGroupId As Integer
        
        ''' <summary>
        ''' The three effective-date offsets that start here are Byte fields, so each holds only 0
        ''' through 255. A caller converting a larger Integer with CByte gets an OverflowException
        ''' before the setter is reached.
        ''' </summary>
        <DataField("default_effdate_sysdate_plus_for_client")> _
        <DataMember(EmitDefaultValue:=False, Name:="DefaultEffDateSysDatePlusForClient")> _
        Protected m_DefaultEffDateSysDatePlusForClient As Byte
        
        <DataField("default_effdate_sysdate_plus_for_agency")> _
        <DataMember(EmitDefaultValue:=False, Name:="DefaultEffDateSysDatePlusForAgency")> _
        Protected m_DefaultEffDateSysDatePlusForAgency As Byte
        
        <DataField("default_effdate_sysdate_plus_for_employee")> _
        <DataMember(EmitDefaultValue:=False, Name:="DefaultEffDateSysDatePlusForEmployee")> _
        Protected m_DefaultEffDateSysDatePlusForEmployee As Byte
        
        <DataField("allow_update_for_comparative_rating")> _
        <DataMember(EmitDefaultValue:=False, Name:="AllowUpdateForComparativeRating")> _
        Protected m_AllowUpdateForComparativeRating As Boolean
        
        ''' <summary>
        ''' This is a Byte, limited to 0 through 255. It is paired by name with
        ''' RenewalOfferLapseDaysForAgencyUser, which is a separate field with the same range.
        ''' </summary>
        <DataField("renewal_offer_lapse_days")> _
        <DataMember(EmitDefaultValue:=False, Name:="RenewalOfferLapseDays")> _
        Protected m_RenewalOfferLapseDays As Byte
        
        <DataField("reinstatement_on_inforce_policy_with_lapse")> _
        <DataMember(EmitDefaultValue:=False, Name:="ReinstatementOnInForcePolicyWithLapse")> _
        Protected m_ReinstatementOnInForcePolicyWithLapse As Boolean
        
        <DataField("create_ren_offer_on_manual_ren_underwriting")> _
        <DataMember(EmitDefaultValue:=False, Name:="CreateRenOfferOnManualRenUnderwriting")> _
        Protected m_CreateRenOfferOnManualRenUnderwriting As Boolean
        
        <DataField("create_ren_underwriting_on_all_ren_offer")> _
        <DataMember(EmitDefaultValue:=False, Name:="CreateRenUnderwritingOnAllRenOffer")> _
        Protected m_CreateRenUnderwritingOnAllRenOffer As Boolean
        
        ''' <summary>
        ''' This is a second lapse-day Byte, independent of RenewalOfferLapseDays. Either can be set
        ''' without affecting the other.
        ''' </summary>
        <DataField("renewal_offer_lapse_days_for_agency_user")> _
        <DataMember(EmitDefaultValue:=False, Name:="RenewalOfferLapseDaysForAgencyUser")> _
        Protected m_RenewalOfferLapseDaysForAgencyUser As Byte
        
        <DataField("create_ren_offer_on_manual_endorsement")> _
        <DataMember(EmitDefaultValue:=False, Name:="CreateRenOfferOnManualEndorsement")> _
        Protected m_CreateRenOfferOnManualEndorsement As Boolean
        
        ''' <summary>
        ''' This is an Integer workflow queue identifier. PreProcessRenewalWorkflowQueueId, further
        ''' down, is a separate identifier with its own DataField key.
        ''' </summary>
        <DataField("default_renewalworkflowqueue_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="DefaultRenewalWorkflowQueueId")> _
        Protected m_DefaultRenewalWorkflowQueueId As Integer
        
        ''' <summary>
        ''' This is a Short, so its range is -32768 through 32767. Assigning an Integer outside that
        ''' range requires an explicit CShort, which throws OverflowException.
        ''' </summary>
        <DataField("renewal_delay_print_days")> _
        <DataMember(EmitDefaultValue:=False, Name:="RenewalDelayPrintDays")> _
        Protected m_RenewalDelayPrintDays As Short
        
        ''' <summary>
        ''' This is a Short retention length in years, stored without range checks. It is serialized
        ''' only when nonzero.
        ''' </summary>
        <DataField("policy_purge_retention_years")> _
        <DataMember(EmitDefaultValue:=False, Name:="PolicyPurgeRetentionYears")> _
        Protected m_PolicyPurgeRetentionYears As Short
        
        <DataField("include_in_purge_policy_process")> _
        <DataMember(EmitDefaultValue:=False, Name:="IncludeInPurgePolicyProcess")> _
        Protected m_IncludeInPurgePolicyProcess As Boolean
        
        <DataField("process_ofac_batch_claim_payees")> _
        <DataMember(EmitDefaultValue:=False, Name:="ProcessOfacBatchClaimPayees")> _
        Protected m_ProcessOfacBatchClaimPayees As Boolean
        
        ''' <summary>
        ''' This is a Short day count, separate from the Integer RenewalOfferUpgradeDays field
        ''' declared earlier. The two differ in both type and DataField key.
        ''' </summary>
        <DataField("renewal_offer_automatic_upgrade_days")> _
        <DataMember(EmitDefaultValue:=False, Name:="RenewalOfferAutomaticUpgradeDays")> _
        Protected m_RenewalOfferAutomaticUpgradeDays As Short
        
        <DataField("base_loss_ratio_on_change_in_reserve")> _
        <DataMember(EmitDefaultValue:=False, Name:="BaseLossRatioOnChangeInReserve")> _
        Protected m_BaseLossRatioOnChangeInReserve As Boolean
        
        ''' <summary>
        ''' This is a Short count of prior years. It sits beside the Boolean loss-ratio options that
        ''' follow, but no rule here ties them together.
        ''' </summary>
        <DataField("specified_period_prior_years")> _
        <DataMember(EmitDefaultValue:=False, Name:="SpecifiedPeriodPriorYears")> _
        Protected m_SpecifiedPeriodPriorYears As Short
        
        <DataField("specified_period_loss_ratio_at_renewal")> _
        <DataMember(EmitDefaultValue:=False, Name:="SpecifiedPeriodLossRatioAtRenewal")> _
        Protected m_SpecifiedPeriodLossRatioAtRenewal As Boolean
        
        <DataField("inception_to_date_loss_ratio_at_renewal")> _
        <DataMember(EmitDefaultValue:=False, Name:="InceptionToDateLossRatioAtRenewal")> _
        Protected m_InceptionToDateLossRatioAtRenewal As Boolean
        
        ''' <summary>
        ''' This is a Decimal amount. Its default of 0D is omitted from serialized output, and the
        ''' value is stored exactly as assigned, with no rounding or scale applied in this class.
        ''' </summary>
        <DataField("max_payment_amount")> _
        <DataMember(EmitDefaultValue:=False, Name:="MaxPaymentAmount")> _
        Protected m_MaxPaymentAmount As System.Decimal
        
        ''' <summary>
        ''' AllowCancelsOnSunday and AllowCancelsOnSaturday are independent Booleans. Each is
        ''' serialized only when True.
        ''' </summary>
        <DataField("allow_cancels_on_sunday")> _
        <DataMember(EmitDefaultValue:=False, Name:="AllowCancelsOnSunday")> _
        Protected m_AllowCancelsOnSunday As Boolean
        
        <DataField("allow_cancels_on_saturday")> _
        <DataMember(EmitDefaultValue:=False, Name:="AllowCancelsOnSaturday")> _
        Protected m_AllowCancelsOnSaturday As Boolean
        
        ''' <summary>
        ''' The weekday extension fields for Sunday, Saturday and Friday, along with
        ''' DaysToExtendCancelsWithSameDayLegalNotices at the end of the list, are separate Short
        ''' day counts. None is derived from another.
        ''' </summary>
        <DataField("days_to_extend_cancels_with_sunday_legal_notices")> _
        <DataMember(EmitDefaultValue:=False, Name:="DaysToExtendCancelsWithSundayLegalNotices")> _
        Protected m_DaysToExtendCancelsWithSundayLegalNotices As Short
        
        <DataField("days_to_extend_cancels_with_saturday_legal_notices")> _
        <DataMember(EmitDefaultValue:=False, Name:="DaysToExtendCancelsWithSaturdayLegalNotices")> _
        Protected m_DaysToExtendCancelsWithSaturdayLegalNotices As Short
        
        <DataField("days_to_extend_cancels_with_friday_legal_notices")> _
        <DataMember(EmitDefaultValue:=False, Name:="DaysToExtendCancelsWithFridayLegalNotices")> _
        Protected m_DaysToExtendCancelsWithFridayLegalNotices As Short
        
        ''' <summary>
        ''' ExtendLegalCancelForHolidays and ExtendFinalCancelForHolidays are independent flags.
        ''' Setting one has no effect on the other.
        ''' </summary>
        <DataField("extend_legal_cancel_for_holidays")> _
        <DataMember(EmitDefaultValue:=False, Name:="ExtendLegalCancelForHolidays")> _
        Protected m_ExtendLegalCancelForHolidays As Boolean
        
        <DataField("extend_final_cancel_for_holidays")> _
        <DataMember(EmitDefaultValue:=False, Name:="ExtendFinalCancelForHolidays")> _
        Protected m_ExtendFinalCancelForHolidays As Boolean
        
        ''' <summary>
        ''' This is a Boolean flag, stored and serialized like the other flags in the class.
        ''' </summary>
        <DataField("order_experian_autocheck")> _
        <DataMember(EmitDefaultValue:=False, Name:="OrderExperianAutoCheck")> _
        Protected m_OrderExperianAutoCheck As Boolean
        
        <DataField("send_diary_on_reinstatement_with_abt")> _
        <DataMember(EmitDefaultValue:=False, Name:="SendDiaryOnReinstatementWithAbt")> _
        Protected m_SendDiaryOnReinstatementWithAbt As Boolean
        
        <DataField("send_diary_on_final_cancel_with_abt")> _
        <DataMember(EmitDefaultValue:=False, Name:="SendDiaryOnFinalCancelWithAbt")> _
        Protected m_SendDiaryOnFinalCancelWithAbt As Boolean
        
        ''' <summary>
        ''' The name uses the spelling "Legel" consistently in the DataField key, the data contract
        ''' name, the field, the property and the setter's name string. Changing any one of them
        ''' breaks the match with stored keys or serialized payloads.
        ''' </summary>
        <DataField("send_diary_on_legel_cancel_with_abt")> _
        <DataMember(EmitDefaultValue:=False, Name:="SendDiaryOnLegelCancelWithAbt")> _
        Protected m_SendDiaryOnLegelCancelWithAbt As Boolean
        
        <DataField("use_futureevent_cancel_on_abt")> _
        <DataMember(EmitDefaultValue:=False, Name:="UseFutureEventCancelOnAbt")> _
        Protected m_UseFutureEventCancelOnAbt As Boolean
        
        ''' <summary>
        ''' Both percentage fields are Decimal values kept exactly as assigned. This class does no
        ''' scaling between fraction and percent.
        ''' </summary>
        <DataField("renewal_offer_upgrade_percentage")> _
        <DataMember(EmitDefaultValue:=False, Name:="RenewalOfferUpgradePercentage")> _
        Protected m_RenewalOfferUpgradePercentage As System.Decimal
        
        <DataField("renewal_offer_automatic_upgrade_percentage")> _
        <DataMember(EmitDefaultValue:=False, Name:="RenewalOfferAutomaticUpgradePercentage")> _
        Protected m_RenewalOfferAutomaticUpgradePercentage As System.Decimal
        
        <DataField("include_expense_on_loss_ratio")> _
        <DataMember(EmitDefaultValue:=False, Name:="IncludeExpenseOnLossRatio")> _
        Protected m_IncludeExpenseOnLossRatio As Boolean
        
        ''' <summary>
        ''' This is an Integer day count, named as it stands. A value of 0 is not emitted when
        ''' serialized.
        ''' </summary>
        <DataField("days_after_expired_set_sr26_required")> _
        <DataMember(EmitDefaultValue:=False, Name:="DaysAfterExpiredSetSr26Required")> _
        Protected m_DaysAfterExpiredSetSr26Required As Integer
        
        <DataField("preprocess_renewal_workflowqueue_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="PreProcessRenewalWorkflowQueueId")> _
        Protected m_PreProcessRenewalWorkflowQueueId As Integer
        
        ''' <summary>
        ''' This is a Boolean flag. Like the other flags, it is independent of the neighboring
        ''' loss-ratio settings.
        ''' </summary>
        <DataField("loss_ratio_renewal_by_term")> _
        <DataMember(EmitDefaultValue:=False, Name:="LossRatioRenewalByTerm")> _
        Protected m_LossRatioRenewalByTerm As Boolean
        
        <DataField("recreate_ren_underwriting_on_endorsement")> _
        <DataMember(EmitDefaultValue:=False, Name:="RecreateRenUnderwritingOnEndorsement")> _
        Protected m_RecreateRenUnderwritingOnEndorsement As Boolean
        
        ''' <summary>
        ''' This is the last declared field, a Short day count. Any field added after it needs
        ''' matching DataField and DataMember attributes and a property whose setter passes the same
        ''' member name, following the pattern used throughout the class.
        ''' </summary>
        <DataField("days_to_extend_cancels_with_same_day_legal_notices")> _
        <DataMember(EmitDefaultValue:=False, Name:="DaysToExtendCancelsWithSameDayLegalNotices")> _
        Protected m_DaysToExtendCancelsWithSameDayLegalNotices As Short
        
#End Region 'Fields
        
#Region "Constructor"
        
        ''' <summary>
        ''' The parameterless constructor leaves every field at its type default: 0, False or 0D.
        ''' The data contract serializer does not run constructors when it deserializes, so
        ''' initialization placed here would not run for deserialized instances.
        ''' </summary>
        Public Sub New()
        End Sub
        
        ''' <summary>
        ''' This constructor builds a new instance from an existing one instead of starting at
        ''' defaults.
        ''' </summary>
        Public Sub New(ByVal customerCompanyStateLOB As CustomerCompanyStateLOB)
            ' Population is handed to Fill with the source instance and False as its second
            ' argument. The new object's contents are whatever Fill transfers.
            Me.Fill(customerCompanyStateLOB, False)
        End Sub
        
#End Region 'Constructor
        
#Region "Properties"
        
        ''' <summary>
        ''' This property and the overridden ComponentId share the m_CompanyStateLobId field, so
        ''' assigning through either one changes what both return.
        ''' </summary>
        Public Property CompanyStateLobId() As Integer
            Get
                ' The getter returns the backing field unchanged, with no lookup, caching or
                ' conversion. The same pattern holds for every getter in this class.
                Return Me.m_CompanyStateLobId
            End Get
            Set
                ' The write is done by SetFieldValue, which receives the backing field, the new
                ' value, the member name and True. The name "CompanyStateLobId" matches this
                ' field's data contract name, and the ComponentId setter passes the same name.
                Me.SetFieldValue(Of Integer)(Me.m_CompanyStateLobId, Value, "CompanyStateLobId", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is an identifier property that follows the common pattern: a direct read, and a
        ''' write through SetFieldValue with the Integer type argument matching the field.
        ''' </summary>
        Public Property CompanyStateId() As Integer
            Get
                Return Me.m_CompanyStateId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_CompanyStateId, Value, "CompanyStateId", True)
            End Set
        End Property
        
        Public Property CompanyLobId() As Integer
            Get
                Return Me.m_CompanyLobId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_CompanyLobId, Value, "CompanyLobId", True)
            End Set
        End Property
        
        ''' <summary>
        ''' CompanyId, StateId and LobId each have their own setter, so updating CompanyStateId does
        ''' not update them, and updating them does not update CompanyStateId.
        ''' </summary>
        Public Property CompanyId() As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_CompanyId, Value, "CompanyId", True)
            End Set
        End Property
        
        Public Property StateId() As Integer
            Get
                Return Me.m_StateId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_StateId, Value, "StateId", True)
            End Set
        End Property
        
        Public Property LobId() As Integer
            Get
                Return Me.m_LobId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_LobId, Value, "LobId", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This overrides the base identifier so that code working with ComponentBase sees this
        ''' record's own key. For example, setting ComponentId to 42 makes CompanyStateLobId return
        ''' 42, and ToString then begins "CompanyStateLOBId(42)".
        ''' </summary>
        Public Overrides Property ComponentId() As Integer
            Get
                Return Me.m_CompanyStateLobId
            End Get
            Set
                ' This setter passes "CompanyStateLobId" rather than "ComponentId" as the name. As
                ' a result, a write through the base-class property and a write through
                ' CompanyStateLobId are reported under the same member name.
                Me.SetFieldValue(Of Integer)(Me.m_CompanyStateLobId, Value, "CompanyStateLobId", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This overrides the base check-in counter and is backed by m_CheckinNum.
        ''' </summary>
        Public Overrides Property CheckInNum() As Integer
            Get
                Return Me.m_CheckinNum
            End Get
            Set
                ' The name string "CheckinNum" follows the field's data contract name, not the
                ' property's "CheckIn" casing.
                Me.SetFieldValue(Of Integer)(Me.m_CheckinNum, Value, "CheckinNum", True)
            End Set
        End Property
        
        Public Property NonRenewDays() As Integer
            Get
                Return Me.m_NonRenewDays
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_NonRenewDays, Value, "NonRenewDays", True)
            End Set
        End Property
        
        ''' <summary>
        ''' The setter only stores the value. Producing the next number and saving it is left to the
        ''' caller, which must read the value, advance it and assign it back.
        ''' </summary>
        Public Property NextNum() As Integer
            Get
                Return Me.m_NextNum
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_NextNum, Value, "NextNum", True)
            End Set
        End Property
        
        Public Property RenewalLeadDays() As Integer
            Get
                Return Me.m_RenewalLeadDays
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_RenewalLeadDays, Value, "RenewalLeadDays", True)
            End Set
        End Property
        
        Public Property BinderDays() As Integer
            Get
                Return Me.m_BinderDays
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_BinderDays, Value, "BinderDays", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This counter is kept separately from NextNum, with its own field and member name, so the
        ''' two sequences advance independently.
        ''' </summary>
        Public Property NextQuoteNum() As Integer
            Get
                Return Me.m_NextQuoteNum
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_NextQuoteNum, Value, "NextQuoteNum", True)
            End Set
        End Property
        
        Public Property NonRenewalNoticeDays() As Integer
            Get
                Return Me.m_NonRenewalNoticeDays
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_NonRenewalNoticeDays, Value, "NonRenewalNoticeDays", True)
            End Set
        End Property
        
        Public Property RenewalOfferLeadDays() As Integer
            Get
                Return Me.m_RenewalOfferLeadDays
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_RenewalOfferLeadDays, Value, "RenewalOfferLeadDays", True)
            End Set
        End Property
        
        Public Property RenewalOfferUpgradeDays() As Integer
            Get
                Return Me.m_RenewalOfferUpgradeDays
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_RenewalOfferUpgradeDays, Value, "RenewalOfferUpgradeDays", True)
            End Set
        End Property
        
        Public Property RenewalOfferGracePeriodDays() As Integer
            Get
                Return Me.m_RenewalOfferGracePeriodDays
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_RenewalOfferGracePeriodDays, Value, "RenewalOfferGracePeriodDays", True)
            End Set
        End Property
        
        Public Property CancelLeadDays() As Integer
            Get
                Return Me.m_CancelLeadDays
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_CancelLeadDays, Value, "CancelLeadDays", True)
            End Set
        End Property
        
        Public Property AutoManCancelNoticeDays() As Integer
            Get
                Return Me.m_AutoManCancelNoticeDays
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_AutoManCancelNoticeDays, Value, "AutoManCancelNoticeDays", True)
            End Set
        End Property
        
        Public Property PreProcessRenewalLeadDays() As Integer
            Get
                Return Me.m_PreProcessRenewalLeadDays
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_PreProcessRenewalLeadDays, Value, "PreProcessRenewalLeadDays", True)
            End Set
        End Property
        
        Public Property ManualRenewalLeadDays() As Integer
            Get
                Return Me.m_ManualRenewalLeadDays
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_ManualRenewalLeadDays, Value, "ManualRenewalLeadDays", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This property and the three after it expose the month-window pairs. Each setter stores
        ''' its value alone, so a caller that needs both bounds of a pair changed must set both.
        ''' </summary>
        Public Property MaxMonthsPastForEndorsementTrans() As Integer
            Get
                Return Me.m_MaxMonthsPastForEndorsementTrans
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_MaxMonthsPastForEndorsementTrans, Value, "MaxMonthsPastForEndorsementTrans", True)
            End Set
        End Property
        
        Public Property MaxMonthsFutureForEndorsementTrans() As Integer
            Get
                Return Me.m_MaxMonthsFutureForEndorsementTrans
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_MaxMonthsFutureForEndorsementTrans, Value, "MaxMonthsFutureForEndorsementTrans", True)
            End Set
        End Property
        
        Public Property MaxMonthsPastForCancelReinstateTrans() As Integer
            Get
                Return Me.m_MaxMonthsPastForCancelReinstateTrans
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_MaxMonthsPastForCancelReinstateTrans, Value, "MaxMonthsPastForCancelReinstateTrans", True)
            End Set
        End Property
        
        Public Property MaxMonthsFutureForCancelReinstateTrans() As Integer
            Get
                Return Me.m_MaxMonthsFutureForCancelReinstateTrans
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_MaxMonthsFutureForCancelReinstateTrans, Value, "MaxMonthsFutureForCancelReinstateTrans", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is the first Boolean property. Its setter uses SetFieldValue's Boolean type
        ''' argument to match the field.
        ''' </summary>
        Public Property ReportCurrentCarrier() As Boolean
            Get
                Return Me.m_ReportCurrentCarrier
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_ReportCurrentCarrier, Value, "ReportCurrentCarrier", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is an Integer identifier property. An assignment of 0 is stored normally, but it is
        ''' left out of serialized output.
        ''' </summary>
        Public Property DefaultAgencyId() As Integer
            Get
                Return Me.m_DefaultAgencyId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_DefaultAgencyId, Value, "DefaultAgencyId", True)
            End Set
        End Property
        
        Public Property AllowBatchEndorsement() As Boolean
            Get
                Return Me.m_AllowBatchEndorsement
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_AllowBatchEndorsement, Value, "AllowBatchEndorsement", True)
            End Set
        End Property
        
        Public Property ShowTiering() As Boolean
            Get
                Return Me.m_ShowTiering
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_ShowTiering, Value, "ShowTiering", True)
            End Set
        End Property
        
        Public Property CancelForTotalOutstanding() As Boolean
            Get
                Return Me.m_CancelForTotalOutstanding
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_CancelForTotalOutstanding, Value, "CancelForTotalOutstanding", True)
            End Set
        End Property
        
        Public Property ApplyPaymentToPremiumFirst() As Boolean
            Get
                Return Me.m_ApplyPaymentToPremiumFirst
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_ApplyPaymentToPremiumFirst, Value, "ApplyPaymentToPremiumFirst", True)
            End Set
        End Property
        
        Public Property MultiPolicyDiscountGroupId() As Integer
            Get
                Return Me.m_MultiPolicyDiscountGroupId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_MultiPolicyDiscountGroupId, Value, "MultiPolicyDiscountGroupId", True)
            End Set
        End Property
        
        ''' <summary>
        ''' The Byte type of this property means callers are limited to 0 through 255. The setter's
        ''' type argument is Byte to match the field.
        ''' </summary>
        Public Property DefaultEffDateSysDatePlusForClient() As Byte
            Get
                Return Me.m_DefaultEffDateSysDatePlusForClient
            End Get
            Set
                Me.SetFieldValue(Of Byte)(Me.m_DefaultEffDateSysDatePlusForClient, Value, "DefaultEffDateSysDatePlusForClient", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This follows the same Byte pattern as the client offset, with its own field and member
        ''' name.
        ''' </summary>
        Public Property DefaultEffDateSysDatePlusForAgency() As Byte
            Get
                Return Me.m_DefaultEffDateSysDatePlusForAgency
            End Get
            Set
                Me.SetFieldValue(Of Byte)(Me.m_DefaultEffDateSysDatePlusForAgency, Value, "DefaultEffDateSysDatePlusForAgency", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is the third Byte offset. The three offset properties are independent, so each must
        ''' be set on its own.
        ''' </summary>
        Public Property DefaultEffDateSysDatePlusForEmployee() As Byte
            Get
                Return Me.m_DefaultEffDateSysDatePlusForEmployee
            End Get
            Set
                Me.SetFieldValue(Of Byte)(Me.m_DefaultEffDateSysDatePlusForEmployee, Value, "DefaultEffDateSysDatePlusForEmployee", True)
            End Set
        End Property
        
        Public Property AllowUpdateForComparativeRating() As Boolean
            Get
                Return Me.m_AllowUpdateForComparativeRating
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_AllowUpdateForComparativeRating, Value, "AllowUpdateForComparativeRating", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is a Byte property. Setting it leaves RenewalOfferLapseDaysForAgencyUser untouched.
        ''' </summary>
        Public Property RenewalOfferLapseDays() As Byte
            Get
                Return Me.m_RenewalOfferLapseDays
            End Get
            Set
                Me.SetFieldValue(Of Byte)(Me.m_RenewalOfferLapseDays, Value, "RenewalOfferLapseDays", True)
            End Set
        End Property
        
        Public Property ReinstatementOnInForcePolicyWithLapse() As Boolean
            Get
                Return Me.m_ReinstatementOnInForcePolicyWithLapse
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_ReinstatementOnInForcePolicyWithLapse, Value, "ReinstatementOnInForcePolicyWithLapse", True)
            End Set
        End Property
        
        Public Property CreateRenOfferOnManualRenUnderwriting() As Boolean
            Get
                Return Me.m_CreateRenOfferOnManualRenUnderwriting
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_CreateRenOfferOnManualRenUnderwriting, Value, "CreateRenOfferOnManualRenUnderwriting", True)
            End Set
        End Property
        
        Public Property CreateRenUnderwritingOnAllRenOffer() As Boolean
            Get
                Return Me.m_CreateRenUnderwritingOnAllRenOffer
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_CreateRenUnderwritingOnAllRenOffer, Value, "CreateRenUnderwritingOnAllRenOffer", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is a Byte property for the second lapse-day value. It uses its own member name in
        ''' the setter.
        ''' </summary>
        Public Property RenewalOfferLapseDaysForAgencyUser() As Byte
            Get
                Return Me.m_RenewalOfferLapseDaysForAgencyUser
            End Get
            Set
                Me.SetFieldValue(Of Byte)(Me.m_RenewalOfferLapseDaysForAgencyUser, Value, "RenewalOfferLapseDaysForAgencyUser", True)
            End Set
        End Property
        
        Public Property CreateRenOfferOnManualEndorsement() As Boolean
            Get
                Return Me.m_CreateRenOfferOnManualEndorsement
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_CreateRenOfferOnManualEndorsement, Value, "CreateRenOfferOnManualEndorsement", True)
            End Set
        End Property
        
        Public Property DefaultRenewalWorkflowQueueId() As Integer
            Get
                Return Me.m_DefaultRenewalWorkflowQueueId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_DefaultRenewalWorkflowQueueId, Value, "DefaultRenewalWorkflowQueueId", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is a Short property, and its setter passes SetFieldValue's Short type argument. The
        ''' type argument must keep matching the field's declared type whenever either is changed.
        ''' </summary>
        Public Property RenewalDelayPrintDays() As Short
            Get
                Return Me.m_RenewalDelayPrintDays
            End Get
            Set
                Me.SetFieldValue(Of Short)(Me.m_RenewalDelayPrintDays, Value, "RenewalDelayPrintDays", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is a Short property for the retention length, stored as given.
        ''' </summary>
        Public Property PolicyPurgeRetentionYears() As Short
            Get
                Return Me.m_PolicyPurgeRetentionYears
            End Get
            Set
                Me.SetFieldValue(Of Short)(Me.m_PolicyPurgeRetentionYears, Value, "PolicyPurgeRetentionYears", True)
            End Set
        End Property
        
        Public Property IncludeInPurgePolicyProcess() As Boolean
            Get
                Return Me.m_IncludeInPurgePolicyProcess
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_IncludeInPurgePolicyProcess, Value, "IncludeInPurgePolicyProcess", True)
            End Set
        End Property
        
        Public Property ProcessOfacBatchClaimPayees() As Boolean
            Get
                Return Me.m_ProcessOfacBatchClaimPayees
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_ProcessOfacBatchClaimPayees, Value, "ProcessOfacBatchClaimPayees", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is a Short property, distinct from the Integer RenewalOfferUpgradeDays property
        ''' above it.
        ''' </summary>
        Public Property RenewalOfferAutomaticUpgradeDays() As Short
            Get
                Return Me.m_RenewalOfferAutomaticUpgradeDays
            End Get
            Set
                Me.SetFieldValue(Of Short)(Me.m_RenewalOfferAutomaticUpgradeDays, Value, "RenewalOfferAutomaticUpgradeDays", True)
            End Set
        End Property
        
        Public Property BaseLossRatioOnChangeInReserve() As Boolean
            Get
                Return Me.m_BaseLossRatioOnChangeInReserve
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_BaseLossRatioOnChangeInReserve, Value, "BaseLossRatioOnChangeInReserve", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is a Short property whose setter stores the value with no link to the loss-ratio
        ''' flags around it.
        ''' </summary>
        Public Property SpecifiedPeriodPriorYears() As Short
            Get
                Return Me.m_SpecifiedPeriodPriorYears
            End Get
            Set
                Me.SetFieldValue(Of Short)(Me.m_SpecifiedPeriodPriorYears, Value, "SpecifiedPeriodPriorYears", True)
            End Set
        End Property
        
        Public Property SpecifiedPeriodLossRatioAtRenewal() As Boolean
            Get
                Return Me.m_SpecifiedPeriodLossRatioAtRenewal
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_SpecifiedPeriodLossRatioAtRenewal, Value, "SpecifiedPeriodLossRatioAtRenewal", True)
            End Set
        End Property
        
        Public Property InceptionToDateLossRatioAtRenewal() As Boolean
            Get
                Return Me.m_InceptionToDateLossRatioAtRenewal
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_InceptionToDateLossRatioAtRenewal, Value, "InceptionToDateLossRatioAtRenewal", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is a Decimal property. The setter uses System.Decimal as its type argument, and the
        ''' value passes through unrounded.
        ''' </summary>
        Public Property MaxPaymentAmount() As System.Decimal
            Get
                Return Me.m_MaxPaymentAmount
            End Get
            Set
                Me.SetFieldValue(Of System.Decimal)(Me.m_MaxPaymentAmount, Value, "MaxPaymentAmount", True)
            End Set
        End Property
        
        Public Property AllowCancelsOnSunday() As Boolean
            Get
                Return Me.m_AllowCancelsOnSunday
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_AllowCancelsOnSunday, Value, "AllowCancelsOnSunday", True)
            End Set
        End Property
        
        Public Property AllowCancelsOnSaturday() As Boolean
            Get
                Return Me.m_AllowCancelsOnSaturday
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_AllowCancelsOnSaturday, Value, "AllowCancelsOnSaturday", True)
            End Set
        End Property
        
        ''' <summary>
        ''' Each weekday extension property writes only its own Short field. Changing the Sunday
        ''' value, for example, leaves the Saturday, Friday and same-day values as they were.
        ''' </summary>
        Public Property DaysToExtendCancelsWithSundayLegalNotices() As Short
            Get
                Return Me.m_DaysToExtendCancelsWithSundayLegalNotices
            End Get
            Set
                Me.SetFieldValue(Of Short)(Me.m_DaysToExtendCancelsWithSundayLegalNotices, Value, "DaysToExtendCancelsWithSundayLegalNotices", True)
            End Set
        End Property
        
        Public Property DaysToExtendCancelsWithSaturdayLegalNotices() As Short
            Get
                Return Me.m_DaysToExtendCancelsWithSaturdayLegalNotices
            End Get
            Set
                Me.SetFieldValue(Of Short)(Me.m_DaysToExtendCancelsWithSaturdayLegalNotices, Value, "DaysToExtendCancelsWithSaturdayLegalNotices", True)
            End Set
        End Property
        
        Public Property DaysToExtendCancelsWithFridayLegalNotices() As Short
            Get
                Return Me.m_DaysToExtendCancelsWithFridayLegalNotices
            End Get
            Set
                Me.SetFieldValue(Of Short)(Me.m_DaysToExtendCancelsWithFridayLegalNotices, Value, "DaysToExtendCancelsWithFridayLegalNotices", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is a Boolean property, independent of ExtendFinalCancelForHolidays below it.
        ''' </summary>
        Public Property ExtendLegalCancelForHolidays() As Boolean
            Get
                Return Me.m_ExtendLegalCancelForHolidays
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_ExtendLegalCancelForHolidays, Value, "ExtendLegalCancelForHolidays", True)
            End Set
        End Property
        
        Public Property ExtendFinalCancelForHolidays() As Boolean
            Get
                Return Me.m_ExtendFinalCancelForHolidays
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_ExtendFinalCancelForHolidays, Value, "ExtendFinalCancelForHolidays", True)
            End Set
        End Property
        
        Public Property OrderExperianAutoCheck() As Boolean
            Get
                Return Me.m_OrderExperianAutoCheck
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_OrderExperianAutoCheck, Value, "OrderExperianAutoCheck", True)
            End Set
        End Property
        
        Public Property SendDiaryOnReinstatementWithAbt() As Boolean
            Get
                Return Me.m_SendDiaryOnReinstatementWithAbt
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_SendDiaryOnReinstatementWithAbt, Value, "SendDiaryOnReinstatementWithAbt", True)
            End Set
        End Property
        
        Public Property SendDiaryOnFinalCancelWithAbt() As Boolean
            Get
                Return Me.m_SendDiaryOnFinalCancelWithAbt
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_SendDiaryOnFinalCancelWithAbt, Value, "SendDiaryOnFinalCancelWithAbt", True)
            End Set
        End Property
        
        ''' <summary>
        ''' The setter's name string keeps the "Legel" spelling so that it matches the field's data
        ''' contract name.
        ''' </summary>
        Public Property SendDiaryOnLegelCancelWithAbt() As Boolean
            Get
                Return Me.m_SendDiaryOnLegelCancelWithAbt
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_SendDiaryOnLegelCancelWithAbt, Value, "SendDiaryOnLegelCancelWithAbt", True)
            End Set
        End Property
        
        Public Property UseFutureEventCancelOnAbt() As Boolean
            Get
                Return Me.m_UseFutureEventCancelOnAbt
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_UseFutureEventCancelOnAbt, Value, "UseFutureEventCancelOnAbt", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is a Decimal property, stored exactly as assigned, with no percentage conversion
        ''' performed here.
        ''' </summary>
        Public Property RenewalOfferUpgradePercentage() As System.Decimal
            Get
                Return Me.m_RenewalOfferUpgradePercentage
            End Get
            Set
                Me.SetFieldValue(Of System.Decimal)(Me.m_RenewalOfferUpgradePercentage, Value, "RenewalOfferUpgradePercentage", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is the second Decimal percentage property. It is separate from
        ''' RenewalOfferUpgradePercentage and follows the same unscaled storage.
        ''' </summary>
        Public Property RenewalOfferAutomaticUpgradePercentage() As System.Decimal
            Get
                Return Me.m_RenewalOfferAutomaticUpgradePercentage
            End Get
            Set
                Me.SetFieldValue(Of System.Decimal)(Me.m_RenewalOfferAutomaticUpgradePercentage, Value, "RenewalOfferAutomaticUpgradePercentage", True)
            End Set
        End Property
        
        Public Property IncludeExpenseOnLossRatio() As Boolean
            Get
                Return Me.m_IncludeExpenseOnLossRatio
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_IncludeExpenseOnLossRatio, Value, "IncludeExpenseOnLossRatio", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is an Integer property that follows the common pattern. The name string passed to
        ''' SetFieldValue matches its data contract name.
        ''' </summary>
        Public Property DaysAfterExpiredSetSr26Required() As Integer
            Get
                Return Me.m_DaysAfterExpiredSetSr26Required
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_DaysAfterExpiredSetSr26Required, Value, "DaysAfterExpiredSetSr26Required", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is an Integer identifier property. It is independent of
        ''' DefaultRenewalWorkflowQueueId.
        ''' </summary>
        Public Property PreProcessRenewalWorkflowQueueId() As Integer
            Get
                Return Me.m_PreProcessRenewalWorkflowQueueId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(Me.m_PreProcessRenewalWorkflowQueueId, Value, "PreProcessRenewalWorkflowQueueId", True)
            End Set
        End Property
        
        Public Property LossRatioRenewalByTerm() As Boolean
            Get
                Return Me.m_LossRatioRenewalByTerm
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_LossRatioRenewalByTerm, Value, "LossRatioRenewalByTerm", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is a Boolean property, stored through SetFieldValue like the other flags.
        ''' </summary>
        Public Property RecreateRenUnderwritingOnEndorsement() As Boolean
            Get
                Return Me.m_RecreateRenUnderwritingOnEndorsement
            End Get
            Set
                Me.SetFieldValue(Of Boolean)(Me.m_RecreateRenUnderwritingOnEndorsement, Value, "RecreateRenUnderwritingOnEndorsement", True)
            End Set
        End Property
        
        ''' <summary>
        ''' This is the last property. It writes the same-day extension as a Short through
        ''' SetFieldValue, with the name string matching the data contract name.
        ''' </summary>
        Public Property DaysToExtendCancelsWithSameDayLegalNotices() As Short
            Get
                Return Me.m_DaysToExtendCancelsWithSameDayLegalNotices
            End Get
            Set
                Me.SetFieldValue(Of Short)(Me.m_DaysToExtendCancelsWithSameDayLegalNotices, Value, "DaysToExtendCancelsWithSameDayLegalNotices", True)
            End Set
        End Property
        
#End Region 'Properties
        
#Region "Methods"
        
        ''' <summary>
        ''' This builds a one-line summary of the identifying keys only. No settings values are
        ''' included.
        ''' </summary>
        Public Overrides Function ToString() As String
            ' CustomerId is not one of this class's fields, so it is resolved from ComponentBase
            ' or another partial part of the class. With CompanyStateLobId 7, CustomerId 3,
            ' CompanyStateId 11, CompanyLobId 5, CompanyId 2, StateId 14 and LobId 1, the result
            ' is "CompanyStateLOBId(7), CustomerId(3), CompanyStateId(11), CompanyLobId(5),
            ' CompanyId(2), StateId(14), LobId(1)".
            Return String.Format("CompanyStateLOBId({0}), CustomerId({1}), CompanyStateId({2}), CompanyLobId({3}), CompanyId({4}), StateId({5}), LobId({6})", Me.CompanyStateLobId, Me.CustomerId, Me.CompanyStateId, Me.CompanyLobId, Me.CompanyId, Me.StateId, Me.LobId)
        End Function
        
#End Region 'Methods
    End Class 'CustomerCompanyStateLOB
End Namespace 'Diamond.Common.Composer.Objects
