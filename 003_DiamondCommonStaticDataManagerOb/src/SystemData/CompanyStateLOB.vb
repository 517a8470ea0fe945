' Holds the settings for one company, state and Lob combination as plain integer, decimal, boolean
' and string values. An instance is either created empty for deserializers, or created from a
' DataRow or DataRowView whose row is handed to the GenericSystemObject base constructor. The
' overridden LoadObjectSpecificFromDataRow copies one named column into each member using strict
' conversions, writing through the public property setters. Every property is a bare getter and
' setter over a private field, with no validation and no rules across fields, so consumers see
' exactly what was loaded or assigned. Data-contract serialization is driven by DataMember
' attributes on the private fields, and on two auto-implemented properties that are marked
' directly, so wire names come from those attributes and not from the property names.
Imports System.Data

Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Serializable lets field-based serializers copy every instance field, including the
    ''' compiler-generated backing fields of the two auto-implemented properties, while DataContract
    ''' limits data-contract serialization to members marked DataMember. The contract namespace
    ''' becomes part of every element's qualified name, so changing it makes payloads written under
    ''' the old value unreadable as this type.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> Public Class CompanyStateLOB
        Inherits GenericSystemObject

#Region "Data Members"
        ''' <summary>
        ''' Each private field carries an explicit DataMember Name, so the wire name stays fixed if
        ''' the field is renamed, and changing the Name string breaks existing payloads. No member
        ''' sets Order, so data-contract serialization writes inherited members first and then this
        ''' class's members alphabetically, not in the order they are declared here.
        ''' </summary>
        <DataMember(Name:="CompanyId")> Private m_CompanyId As Integer
        <DataMember(Name:="StateId")> Private m_StateId As Integer
        <DataMember(Name:="LobId")> Private m_LobId As Integer
        <DataMember(Name:="LobCategoryId")> Private m_LobCategoryId As Integer
        ''' <summary>
        ''' LobName is the only reference-typed member, so it stays Nothing on an object built with
        ''' the parameterless constructor until something assigns it, while every numeric field
        ''' starts at 0 and every boolean at False.
        ''' </summary>
        <DataMember(Name:="LobName")> Private m_LobName As String
        <DataMember(Name:="DefaultAgencyId")> Private m_DefaultAgencyId As Integer
        <DataMember(Name:="CompanyStateLobId")> Private m_CompanyStateLobId As Integer
        ''' <summary>
        ''' The day, month and year counts below are plain Integers; nothing here enforces a unit or
        ''' a range, so zero and negative values are stored as given.
        ''' </summary>
        <DataMember(Name:="NonRenewDays")> Private m_NonRenewDays As Integer
        <DataMember(Name:="RenewalLeadDays")> Private m_RenewalLeadDays As Integer
        <DataMember(Name:="BinderDays")> Private m_BinderDays As Integer
        <DataMember(Name:="NonRenewalNoticeDays")> Private m_NonRenewalNoticeDays As Integer
        <DataMember(Name:="RenewalOfferLeadDays")> Private m_RenewalOfferLeadDays As Integer
        <DataMember(Name:="RenewalOfferUpgradeDays")> Private m_RenewalOfferUpgradeDays As Integer
        <DataMember(Name:="RenewalOfferGracePeriodDays")> Private m_RenewalOfferGracePeriodDays As Integer
        <DataMember(Name:="CancelLeadDays")> Private m_CancelLeadDays As Integer
        <DataMember(Name:="AutoManCancelNoticeDays")> Private m_AutoManCancelNoticeDays As Integer
        <DataMember(Name:="PreProcessRenewalLeadDays")> Private m_PreProcessRenewalLeadDays As Integer
        <DataMember(Name:="ManualRenewalLeadDays")> Private m_ManualRenewalLeadDays As Integer
        <DataMember(Name:="MaxMonthsPastForEndorsementTrans")> Private m_MaxMonthsPastForEndorsementTrans As Integer
        <DataMember(Name:="MaxMonthsFutureForEndorsementTrans")> Private m_MaxMonthsFutureForEndorsementTrans As Integer
        <DataMember(Name:="MaxMonthsPastForCancelReinstateTrans")> Private m_MaxMonthsPastForCancelReinstateTrans As Integer
        <DataMember(Name:="MaxMonthsFutureForCancelReinstateTrans")> Private m_MaxMonthsFutureForCancelReinstateTrans As Integer
        <DataMember(Name:="ReportCurrentCarrier")> Private m_ReportCurrentCarrier As Boolean
        <DataMember(Name:="AllowBatchEndorsement")> Private m_AllowBatchEndorsement As Boolean
        <DataMember(Name:="ShowTiering")> Private m_ShowTiering As Boolean
        <DataMember(Name:="CancelForTotalOutstanding")> Private m_CancelForTotalOutstanding As Boolean
        <DataMember(Name:="ApplyPaymentToPremiumFirst")> Private m_ApplyPaymentToPremiumFirst As Boolean
        ''' <summary>
        ''' An Integer like every other Id member here; 0 is simply the default of an unassigned
        ''' field and gets no special handling in this class.
        ''' </summary>
        <DataMember(Name:="MultiPolicyDiscountGroupId")> Private m_MultiPolicyDiscountGroupId As Integer
        <DataMember(Name:="DefaultEffDateSysDatePlusForClient")> Private m_DefaultEffDateSysDatePlusForClient As Integer
        <DataMember(Name:="DefaultEffDateSysDatePlusForAgency")> Private m_DefaultEffDateSysDatePlusForAgency As Integer
        <DataMember(Name:="DefaultEffDateSysDatePlusForEmployee")> Private m_DefaultEffDateSysDatePlusForEmployee As Integer
        <DataMember(Name:="AllowUpdateForComparativeRating")> Private m_AllowUpdateForComparativeRating As Boolean
        <DataMember(Name:="RenewalOfferLapseDays")> Private m_RenewalOfferLapseDays As Integer
        <DataMember(Name:="ReinstatementOnInforcePolicyWithLapse")> Private m_ReinstatementOnInforcePolicyWithLapse As Boolean
        <DataMember(Name:="CreateRenewalUnderwritingOnAllRenewalOffers")> Private m_CreateRenewalUnderwritingOnAllRenewalOffers As Boolean
        <DataMember(Name:="CreateRenewalOfferOnManualRenewalUnderwritings")> Private m_CreateRenewalOfferOnManualRenewalUnderwritings As Boolean
        <DataMember(Name:="CreateRenewalOfferOnManualEndorsement")> Private m_CreateRenewalOfferOnManualEndorsement As Boolean
        <DataMember(Name:="RenewalOfferLapseDaysAgencyUser")> Private m_RenewalOfferLapseDaysAgencyUser As Integer
        <DataMember(Name:="RenewalDelayPrintDays")> Private m_RenewalDelayPrintDays As Integer
        <DataMember(Name:="PolicyPurgeRetentionYears")> Private m_PolicyPurgeRetentionYears As Integer
        <DataMember(Name:="IncludeInPurgePolicyProcess")> Private m_IncludeInPurgePolicyProcess As Boolean
        <DataMember(Name:="InceptionToDateLossRatioAtRenewal")> Private m_InceptionToDateLossRatioAtRenewal As Boolean
        <DataMember(Name:="SpecifiedPeriodLossRatioAtRenewal")> Private m_SpecifiedPeriodLossRatioAtRenewal As Boolean
        <DataMember(Name:="SpecifiedPeriodPriorYears")> Private m_SpecifiedPeriodPriorYears As Integer
        <DataMember(Name:="BaseLossRatioOnChangeInReserve")> Private m_BaseLossRatioOnChangeInReserve As Boolean
        ''' <summary>
        ''' Decimal is used for the two members that can hold fractions; they are loaded with CDec,
        ''' not CInt, so a column value of 12.75 is kept as 12.75 instead of being rounded.
        ''' </summary>
        <DataMember(Name:="MaxPaymentAmount")> Private m_MaxPaymentAmount As Decimal
        <DataMember(Name:="RenewalOfferUpgradePercentage")> Private m_RenewalOfferUpgradePercentage As Decimal
        <DataMember(Name:="DaysToExtendCancelsWithFridayLegalNotices")> Private m_DaysToExtendCancelsWithFridayLegalNotices As Integer
        <DataMember(Name:="DaysToExtendCancelsWithSaturdayLegalNotices")> Private m_DaysToExtendCancelsWithSaturdayLegalNotices As Integer
        <DataMember(Name:="DaysToExtendCancelsWithSundayLegalNotices")> Private m_DaysToExtendCancelsWithSundayLegalNotices As Integer
        <DataMember(Name:="AllowCancelsOnSaturday")> Private m_AllowCancelsOnSaturday As Boolean
        <DataMember(Name:="AllowCancelsOnSunday")> Private m_AllowCancelsOnSunday As Boolean
        <DataMember(Name:="ExtendFinalCancelForHolidays")> Private m_ExtendFinalCancelForHolidays As Boolean
        <DataMember(Name:="ExtendLegalCancelForHolidays")> Private m_ExtendLegalCancelForHolidays As Boolean
        <DataMember(Name:="OrderExperianAutoCheck")> Private m_OrderExperianAutoCheck As Boolean
        <DataMember(Name:="UseFutureEventCancelOnABT")> Private m_UseFutureEventCancelOnABT As Boolean
        <DataMember(Name:="SendDiaryOnLegalCancelWithABT")> Private m_SendDiaryOnLegalCancelWithABT As Boolean
        <DataMember(Name:="SendDiaryOnFinalCancelWithABT")> Private m_SendDiaryOnFinalCancelWithABT As Boolean
        <DataMember(Name:="SendDiaryOnReinstatementWithABT")> Private m_SendDiaryOnReinstatementWithABT As Boolean
        <DataMember(Name:="IncludeExpenseOnLossRatio")> Private m_IncludeExpenseOnLossRatio As Boolean
        <DataMember(Name:="DaysAfterExpiredSetSR26Required")> Private m_DaysAfterExpiredSetSR26Required As Integer
        <DataMember(Name:="LossRatioRenewalByTerm")> Private m_LossRatioRenewalByTerm As Boolean
        <DataMember(Name:="AllowAgencyChangeAtRenewal")> Private m_AllowAgencyChangeAtRenewal As Boolean
        <DataMember(Name:="AllowAgencyChangeOnEndorsement")> Private m_AllowAgencyChangeOnEndorsement As Boolean
        <DataMember(Name:="DoNotAllowAgencyChangeOnNewBusiness")> Private m_DoNotAllowAgencyChangeOnNewBusiness As Boolean
        ''' <summary>
        ''' These two auto-implemented properties carry DataMember directly and set no Name, so the
        ''' wire name is the property name itself. With EmitDefaultValue set to False, a False value
        ''' is left out of the serialized output, and a payload without the element leaves the
        ''' property at False when read back; an instance with both flags False therefore emits
        ''' neither element.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property RecreateRenewalUnderwritingOnEndorsement As Boolean
        <DataMember(EmitDefaultValue:=False)> Public Property ProcessRenewalRecreationTransactionsPostIssuance As Boolean
        ''' <summary>
        ''' Declared after the two auto-implemented properties, but because data-contract ordering
        ''' is alphabetical, its place in the source changes nothing on the wire.
        ''' </summary>
        <DataMember(Name:="DaysToExtendCancelsWithSameDayLegalNotices")> Private m_DaysToExtendCancelsWithSameDayLegalNotices As Integer
#End Region

#Region " Constructors "
        ''' <summary>
        ''' Leaves every field at its type default. DataContractSerializer creates instances without
        ''' running any constructor, so after deserialization, members missing from the payload also
        ''' keep their defaults rather than values set here.
        ''' </summary>
        Public Sub New()
            'required for some serialization algorithms
        End Sub

        ''' <summary>
        ''' Only the view's underlying row is passed on; a Nothing argument fails with
        ''' NullReferenceException on drv.Row before the base constructor runs.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Does no loading of its own; the row goes to the base constructor unchanged, and nothing
        ''' in this class calls LoadObjectSpecificFromDataRow directly.
        ''' </summary>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The row must contain every column named below. A missing column makes the indexer throw
        ''' ArgumentException, and a DBNull value makes CInt, CBool, CDec and Convert.ToBoolean
        ''' throw InvalidCastException. Assignments run in order, so a failure partway leaves the
        ''' earlier properties set and the later ones at their previous values. Every value goes
        ''' through a public setter, so any logic later added to a setter also runs during loading.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' CInt rounds fractional values to the nearest even integer, so a stored 2.5 loads as
            ' 2 and 3.5 as 4. A value outside the Integer range, such as 3000000000, throws
            ' OverflowException instead of being truncated.
            Me.LobId = CInt(dr("lob_id"))
            Me.LobCategoryId = CInt(dr("lobcategory_id"))

            ' ToString is used instead of a cast, so a DBNull in this column does not throw,
            ' unlike every other column read in this method.
            Me.LobName = dr("lobname").ToString
            Me.CompanyId = CInt(dr("company_id"))
            Me.StateId = CInt(dr("state_id"))
            Me.DefaultAgencyId = CInt(dr("default_agency_id"))

            ' The column keys are lowercase database names that differ from the property names,
            ' often by underscores or abbreviations, so each key must match the column name
            ' exactly as the source query returns it.
            Me.CompanyStateLobId = CInt(dr("companystatelob_id"))
            Me.NonRenewDays = CInt(dr("nonrenewdays"))
            Me.RenewalLeadDays = CInt(dr("renewalleaddays"))
            Me.BinderDays = CInt(dr("binderdays"))
            Me.NonRenewalNoticeDays = CInt(dr("nonrenewalnoticedays"))
            Me.RenewalOfferLeadDays = CInt(dr("renewalofferleaddays"))
            Me.RenewalOfferUpgradeDays = CInt(dr("renewalofferupgradedays"))
            Me.RenewalOfferGracePeriodDays = CInt(dr("renewaloffergraceperioddays"))
            Me.CancelLeadDays = CInt(dr("cancelleaddays"))
            Me.AutoManCancelNoticeDays = CInt(dr("automancancelnoticedays"))
            Me.PreProcessRenewalLeadDays = CInt(dr("preprocess_renewalleaddays"))
            Me.ManualRenewalLeadDays = CInt(dr("manualrenewalleaddays"))
            Me.MaxMonthsPastForEndorsementTrans = CInt(dr("maxmonthspastforendorsementtrans"))
            Me.MaxMonthsFutureForEndorsementTrans = CInt(dr("maxmonthsfutureforendorsementtrans"))
            Me.MaxMonthsPastForCancelReinstateTrans = CInt(dr("maxmonthspastforcancelreinstatetrans"))
            Me.MaxMonthsFutureForCancelReinstateTrans = CInt(dr("maxmonthsfutureforcancelreinstatetrans"))
            ' CBool treats any nonzero numeric value as True, so a stored 2 loads as True and only
            ' 0 loads as False.
            Me.ReportCurrentCarrier = CBool(dr("reportcurrentcarrier"))
            Me.AllowBatchEndorsement = CBool(dr("allow_batch_endorsement"))
            Me.ShowTiering = CBool(dr("showtiering"))
            ' These two are read in the reverse of their field order; the order has no effect
            ' because each setter touches only its own field.
            Me.ApplyPaymentToPremiumFirst = CBool(dr("apply_payment_to_premium_first"))
            Me.CancelForTotalOutstanding = CBool(dr("cancel_for_total_outstanding"))
            Me.MultiPolicyDiscountGroupId = CInt(dr("multipolicydiscountgroup_id"))
            Me.DefaultEffDateSysDatePlusForClient = CInt(dr("default_effdate_sysdate_plus_for_client"))
            Me.DefaultEffDateSysDatePlusForAgency = CInt(dr("default_effdate_sysdate_plus_for_agency"))
            Me.DefaultEffDateSysDatePlusForEmployee = CInt(dr("default_effdate_sysdate_plus_for_employee"))
            Me.AllowUpdateForComparativeRating = CBool(dr("allow_update_for_comparative_rating"))
            ' The general lapse-day value and the agency-user value read a few lines below come
            ' from separate columns and are stored separately, with no fallback from one to the
            ' other.
            Me.RenewalOfferLapseDays = CInt(dr("renewal_offer_lapse_days"))
            ' Like several keys here, these use shortened forms such as ren for the column name
            ' while the property spells the words out, so a renamed column has to be changed here
            ' by hand.
            Me.CreateRenewalUnderwritingOnAllRenewalOffers = CBool(dr("create_ren_underwriting_on_all_ren_offer"))
            Me.CreateRenewalOfferOnManualRenewalUnderwritings = CBool(dr("create_ren_offer_on_manual_ren_underwriting"))
            Me.ReinstatementOnInforcePolicyWithLapse = CBool(dr("reinstatement_on_inforce_policy_with_lapse"))
            Me.CreateRenewalOfferOnManualEndorsement = CBool(dr("create_ren_offer_on_manual_endorsement"))
            Me.RenewalOfferLapseDaysAgencyUser = CInt(dr("renewal_offer_lapse_days_for_agency_user"))
            Me.RenewalDelayPrintDays = CInt(dr("renewal_delay_print_days"))
            ' Retention is loaded in years, unlike the many day counts around it; no conversion
            ' between units happens in this class.
            Me.PolicyPurgeRetentionYears = CInt(dr("policy_purge_retention_years"))
            Me.IncludeInPurgePolicyProcess = CBool(dr("include_in_purge_policy_process"))
            Me.BaseLossRatioOnChangeInReserve = CBool(dr("base_loss_ratio_on_change_in_reserve"))
            ' The prior-years count is loaded whether or not the specified-period flag below is
            ' True, and the two loss-ratio flags are loaded separately, with nothing keeping them
            ' exclusive.
            Me.SpecifiedPeriodPriorYears = CInt(dr("specified_period_prior_years"))
            Me.SpecifiedPeriodLossRatioAtRenewal = CBool(dr("specified_period_loss_ratio_at_renewal"))
            Me.InceptionToDateLossRatioAtRenewal = CBool(dr("inception_to_date_loss_ratio_at_renewal"))
            ' CDec converts without rounding to an integer. The percentage on the next line is
            ' kept exactly as stored, with no scaling, so a column value of 12.5 loads as 12.5.
            Me.MaxPaymentAmount = CDec(dr("max_payment_amount"))
            Me.RenewalOfferUpgradePercentage = CDec(dr("renewal_offer_upgrade_percentage"))
            ' The day extensions for Friday, Saturday and Sunday notices, and the same-day one
            ' read last, come from separate columns and are stored independently; no relation
            ' between them is checked.
            Me.DaysToExtendCancelsWithFridayLegalNotices = CInt(dr("days_to_extend_cancels_with_friday_legal_notices"))
            Me.DaysToExtendCancelsWithSaturdayLegalNotices = CInt(dr("days_to_extend_cancels_with_saturday_legal_notices"))
            Me.DaysToExtendCancelsWithSundayLegalNotices = CInt(dr("days_to_extend_cancels_with_sunday_legal_notices"))
            ' These two weekday booleans are independent of the extension-day counts above; a True
            ' here does not reset or change those counts.
            Me.AllowCancelsOnSaturday = CBool(dr("allow_cancels_on_saturday"))
            Me.AllowCancelsOnSunday = CBool(dr("allow_cancels_on_sunday"))
            Me.ExtendFinalCancelForHolidays = CBool(dr("extend_final_cancel_for_holidays"))
            Me.ExtendLegalCancelForHolidays = CBool(dr("extend_legal_cancel_for_holidays"))
            Me.OrderExperianAutoCheck = CBool(dr("order_experian_autocheck"))
            Me.UseFutureEventCancelOnABT = CBool(dr("use_futureevent_cancel_on_abt"))
            ' This key is looked up exactly as written, and its spelling differs from the property
            ' name, so it must be left as the database column is named.
            Me.SendDiaryOnLegalCancelWithABT = CBool(dr("send_diary_on_legel_cancel_with_abt"))
            Me.SendDiaryOnFinalCancelWithABT = CBool(dr("send_diary_on_final_cancel_with_abt"))
            Me.SendDiaryOnReinstatementWithABT = CBool(dr("send_diary_on_reinstatement_with_abt"))
            Me.IncludeExpenseOnLossRatio = CBool(dr("include_expense_on_loss_ratio"))
            Me.DaysAfterExpiredSetSR26Required = CInt(dr("days_after_expired_set_sr26_required"))
            Me.LossRatioRenewalByTerm = CBool(dr("loss_ratio_renewal_by_term"))
            ' From here on, booleans are read with Convert.ToBoolean instead of CBool. Both give
            ' True for nonzero numbers, but for string values Convert.ToBoolean accepts only True
            ' or False text and throws FormatException on a numeric string such as 1, which CBool
            ' would convert.
            Me.RecreateRenewalUnderwritingOnEndorsement = Convert.ToBoolean(dr("recreate_ren_underwriting_on_endorsement"))
            Me.AllowAgencyChangeAtRenewal = Convert.ToBoolean(dr("allow_agency_change_at_renewal"))
            Me.AllowAgencyChangeOnEndorsement = Convert.ToBoolean(dr("allow_agency_change_on_endorsement"))
            ' The column and property express a prohibition, so True blocks the change; this is
            ' the opposite sense from the two Allow flags just above.
            Me.DoNotAllowAgencyChangeOnNewBusiness = Convert.ToBoolean(dr("disallow_agency_change_on_new_business"))
            ' Sets an auto-implemented property that has EmitDefaultValue set to False, so if this
            ' loads as False it will not appear in serialized output.
            Me.ProcessRenewalRecreationTransactionsPostIssuance = Convert.ToBoolean(dr("process_renewal_recreation_transactions_post_issuance"))
            ' Loaded last and read with CInt, so it follows the same rounding and overflow rules
            ' as the other day counts.
            Me.DaysToExtendCancelsWithSameDayLegalNotices = CInt(dr("days_to_extend_cancels_with_same_day_legal_notices"))
        End Sub

#End Region

#Region " Properties "
        ''' <summary>
        ''' The identity members CompanyId, StateId, LobId, LobCategoryId and CompanyStateLobId are
        ''' separate Integers; nothing ties CompanyStateLobId to the other three, so setting one of
        ''' them does not update the others.
        ''' </summary>
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyId = Value
            End Set
        End Property
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Integer)
                m_StateId = Value
            End Set
        End Property
        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal Value As Integer)
                m_LobId = Value
            End Set
        End Property
        Public Property LobCategoryId() As Integer
            Get
                Return m_LobCategoryId
            End Get
            Set(ByVal Value As Integer)
                m_LobCategoryId = Value
            End Set
        End Property
        ''' <summary>
        ''' May return Nothing on an instance that was never loaded, while the row-loading path
        ''' always assigns a String.
        ''' </summary>
        Public Property LobName() As String
            Get
                Return m_LobName
            End Get
            Set(ByVal Value As String)
                m_LobName = Value
            End Set
        End Property
        ''' <summary>
        ''' Stored as loaded from default_agency_id; this class does not check it against any
        ''' agency, and 0 is kept like any other value.
        ''' </summary>
        Public Property DefaultAgencyId() As Integer
            Get
                Return m_DefaultAgencyId
            End Get
            Set(ByVal Value As Integer)
                m_DefaultAgencyId = Value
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
        ''' <summary>
        ''' Like the other day-count properties, the setter keeps any Integer, including 0 and
        ''' negatives, so callers that subtract these from dates must handle such values themselves.
        ''' </summary>
        Public Property NonRenewDays() As Integer
            Get
                Return m_NonRenewDays
            End Get
            Set(ByVal Value As Integer)
                m_NonRenewDays = Value
            End Set
        End Property
        Public Property RenewalLeadDays() As Integer
            Get
                Return m_RenewalLeadDays
            End Get
            Set(ByVal Value As Integer)
                m_RenewalLeadDays = Value
            End Set
        End Property
        Public Property BinderDays() As Integer
            Get
                Return m_BinderDays
            End Get
            Set(ByVal Value As Integer)
                m_BinderDays = Value
            End Set
        End Property
        Public Property NonRenewalNoticeDays() As Integer
            Get
                Return m_NonRenewalNoticeDays
            End Get
            Set(ByVal Value As Integer)
                m_NonRenewalNoticeDays = Value
            End Set
        End Property
        Public Property RenewalOfferLeadDays() As Integer
            Get
                Return m_RenewalOfferLeadDays
            End Get
            Set(ByVal Value As Integer)
                m_RenewalOfferLeadDays = Value
            End Set
        End Property
        Public Property RenewalOfferUpgradeDays() As Integer
            Get
                Return m_RenewalOfferUpgradeDays
            End Get
            Set(ByVal Value As Integer)
                m_RenewalOfferUpgradeDays = Value
            End Set
        End Property
        Public Property RenewalOfferGracePeriodDays() As Integer
            Get
                Return m_RenewalOfferGracePeriodDays
            End Get
            Set(ByVal Value As Integer)
                m_RenewalOfferGracePeriodDays = Value
            End Set
        End Property
        Public Property CancelLeadDays() As Integer
            Get
                Return m_CancelLeadDays
            End Get
            Set(ByVal Value As Integer)
                m_CancelLeadDays = Value
            End Set
        End Property
        Public Property AutoManCancelNoticeDays() As Integer
            Get
                Return m_AutoManCancelNoticeDays
            End Get
            Set(ByVal Value As Integer)
                m_AutoManCancelNoticeDays = Value
            End Set
        End Property
        Public Property PreProcessRenewalLeadDays() As Integer
            Get
                Return m_PreProcessRenewalLeadDays
            End Get
            Set(ByVal Value As Integer)
                m_PreProcessRenewalLeadDays = Value
            End Set
        End Property
        Public Property ManualRenewalLeadDays() As Integer
            Get
                Return m_ManualRenewalLeadDays
            End Get
            Set(ByVal Value As Integer)
                m_ManualRenewalLeadDays = Value
            End Set
        End Property
        ''' <summary>
        ''' The month limits for endorsement and for cancel-reinstate transactions are four
        ''' independent values; nothing ensures the past and future limits are consistent with each
        ''' other.
        ''' </summary>
        Public Property MaxMonthsPastForEndorsementTrans() As Integer
            Get
                Return m_MaxMonthsPastForEndorsementTrans
            End Get
            Set(ByVal Value As Integer)
                m_MaxMonthsPastForEndorsementTrans = Value
            End Set
        End Property
        Public Property MaxMonthsFutureForEndorsementTrans() As Integer
            Get
                Return m_MaxMonthsFutureForEndorsementTrans
            End Get
            Set(ByVal Value As Integer)
                m_MaxMonthsFutureForEndorsementTrans = Value
            End Set
        End Property
        Public Property MaxMonthsPastForCancelReinstateTrans() As Integer
            Get
                Return m_MaxMonthsPastForCancelReinstateTrans
            End Get
            Set(ByVal Value As Integer)
                m_MaxMonthsPastForCancelReinstateTrans = Value
            End Set
        End Property
        Public Property MaxMonthsFutureForCancelReinstateTrans() As Integer
            Get
                Return m_MaxMonthsFutureForCancelReinstateTrans
            End Get
            Set(ByVal Value As Integer)
                m_MaxMonthsFutureForCancelReinstateTrans = Value
            End Set
        End Property
        ''' <summary>
        ''' Boolean settings read with CBool during loading; setting one here does not change any
        ''' related flag.
        ''' </summary>
        Public Property ReportCurrentCarrier() As Boolean
            Get
                Return m_ReportCurrentCarrier
            End Get
            Set(ByVal Value As Boolean)
                m_ReportCurrentCarrier = Value
            End Set
        End Property
        Public Property AllowBatchEndorsement() As Boolean
            Get
                Return m_AllowBatchEndorsement
            End Get
            Set(ByVal Value As Boolean)
                m_AllowBatchEndorsement = Value
            End Set
        End Property
        Public Property ShowTiering() As Boolean
            Get
                Return m_ShowTiering
            End Get
            Set(ByVal Value As Boolean)
                m_ShowTiering = Value
            End Set
        End Property
        ''' <summary>
        ''' Uses a lowercase value parameter, unlike most setters here; this makes no difference in
        ''' behaviour.
        ''' </summary>
        Public Property CancelForTotalOutstanding() As Boolean
            Get
                Return m_CancelForTotalOutstanding
            End Get
            Set(ByVal value As Boolean)
                m_CancelForTotalOutstanding = value
            End Set
        End Property
        Public Property ApplyPaymentToPremiumFirst() As Boolean
            Get
                Return m_ApplyPaymentToPremiumFirst
            End Get
            Set(ByVal value As Boolean)
                m_ApplyPaymentToPremiumFirst = value
            End Set
        End Property
        Public Property MultiPolicyDiscountGroupId() As Integer
            Get
                Return m_MultiPolicyDiscountGroupId
            End Get
            Set(ByVal Value As Integer)
                m_MultiPolicyDiscountGroupId = Value
            End Set
        End Property
        ''' <summary>
        ''' The client, agency and employee offsets are three separate Integers read from three
        ''' columns; none of them falls back to another when left at 0.
        ''' </summary>
        Public Property DefaultEffDateSysDatePlusForClient() As Integer
            Get
                Return m_DefaultEffDateSysDatePlusForClient
            End Get
            Set(ByVal Value As Integer)
                m_DefaultEffDateSysDatePlusForClient = Value
            End Set
        End Property
        Public Property DefaultEffDateSysDatePlusForAgency() As Integer
            Get
                Return m_DefaultEffDateSysDatePlusForAgency
            End Get
            Set(ByVal Value As Integer)
                m_DefaultEffDateSysDatePlusForAgency = Value
            End Set
        End Property
        Public Property DefaultEffDateSysDatePlusForEmployee() As Integer
            Get
                Return m_DefaultEffDateSysDatePlusForEmployee
            End Get
            Set(ByVal Value As Integer)
                m_DefaultEffDateSysDatePlusForEmployee = Value
            End Set
        End Property
        Public Property AllowUpdateForComparativeRating() As Boolean
            Get
                Return m_AllowUpdateForComparativeRating
            End Get
            Set(ByVal Value As Boolean)
                m_AllowUpdateForComparativeRating = Value
            End Set
        End Property
        ''' <summary>
        ''' The agency-user lapse value is held separately below, so code choosing between the two
        ''' has to pick one explicitly; this class does not.
        ''' </summary>
        Public Property RenewalOfferLapseDays() As Integer
            Get
                Return m_RenewalOfferLapseDays
            End Get
            Set(ByVal Value As Integer)
                m_RenewalOfferLapseDays = Value
            End Set
        End Property
        Public Property ReinstatementOnInforcePolicyWithLapse() As Boolean
            Get
                Return m_ReinstatementOnInforcePolicyWithLapse
            End Get
            Set(ByVal Value As Boolean)
                m_ReinstatementOnInforcePolicyWithLapse = Value
            End Set
        End Property
        Public Property CreateRenewalUnderwritingOnAllRenewalOffers() As Boolean
            Get
                Return m_CreateRenewalUnderwritingOnAllRenewalOffers
            End Get
            Set(value As Boolean)
                m_CreateRenewalUnderwritingOnAllRenewalOffers = value
            End Set
        End Property

        Public Property CreateRenewalOfferOnManualRenewalUnderwritings() As Boolean
            Get
                Return m_CreateRenewalOfferOnManualRenewalUnderwritings
            End Get
            Set(value As Boolean)
                m_CreateRenewalOfferOnManualRenewalUnderwritings = value
            End Set
        End Property
        Public Property CreateRenewalOfferOnManualEndorsement() As Boolean
            Get
                Return m_CreateRenewalOfferOnManualEndorsement
            End Get
            Set(value As Boolean)
                m_CreateRenewalOfferOnManualEndorsement = value
            End Set
        End Property
        Public Property RenewalOfferLapseDaysAgencyUser() As Integer
            Get
                Return m_RenewalOfferLapseDaysAgencyUser
            End Get
            Set(ByVal Value As Integer)
                m_RenewalOfferLapseDaysAgencyUser = Value
            End Set
        End Property
        Public Property RenewalDelayPrintDays() As Integer
            Get
                Return m_RenewalDelayPrintDays
            End Get
            Set(ByVal Value As Integer)
                m_RenewalDelayPrintDays = Value
            End Set
        End Property
        ''' <summary>
        ''' Measured in years, while the flag on the next property decides inclusion; the two are
        ''' loaded independently and either can be set without the other.
        ''' </summary>
        Public Property PolicyPurgeRetentionYears() As Integer
            Get
                Return m_PolicyPurgeRetentionYears
            End Get
            Set(ByVal Value As Integer)
                m_PolicyPurgeRetentionYears = Value
            End Set
        End Property
        Public Property IncludeInPurgePolicyProcess() As Boolean
            Get
                Return m_IncludeInPurgePolicyProcess
            End Get
            Set(ByVal Value As Boolean)
                m_IncludeInPurgePolicyProcess = Value
            End Set
        End Property
        ''' <summary>
        ''' These loss-ratio flags can both be True at once, because neither setter checks or clears
        ''' the other.
        ''' </summary>
        Public Property InceptionToDateLossRatioAtRenewal() As Boolean
            Get
                Return m_InceptionToDateLossRatioAtRenewal
            End Get
            Set(ByVal Value As Boolean)
                m_InceptionToDateLossRatioAtRenewal = Value
            End Set
        End Property
        Public Property SpecifiedPeriodLossRatioAtRenewal() As Boolean
            Get
                Return m_SpecifiedPeriodLossRatioAtRenewal
            End Get
            Set(ByVal Value As Boolean)
                m_SpecifiedPeriodLossRatioAtRenewal = Value
            End Set
        End Property
        ''' <summary>
        ''' Holds a count of years that is kept even when the specified-period flag is False.
        ''' </summary>
        Public Property SpecifiedPeriodPriorYears() As Integer
            Get
                Return m_SpecifiedPeriodPriorYears
            End Get
            Set(ByVal Value As Integer)
                m_SpecifiedPeriodPriorYears = Value
            End Set
        End Property
        Public Property BaseLossRatioOnChangeInReserve() As Boolean
            Get
                Return m_BaseLossRatioOnChangeInReserve
            End Get
            Set(ByVal Value As Boolean)
                m_BaseLossRatioOnChangeInReserve = Value
            End Set
        End Property
        ''' <summary>
        ''' Decimal keeps the amount exactly as loaded from the database, and the setter imposes no
        ''' upper or lower bound.
        ''' </summary>
        Public Property MaxPaymentAmount() As Decimal
            Get
                Return m_MaxPaymentAmount
            End Get
            Set(ByVal Value As Decimal)
                m_MaxPaymentAmount = Value
            End Set
        End Property
        ''' <summary>
        ''' No scaling is applied in the getter or setter, so the value returned is the same number
        ''' that was loaded or assigned.
        ''' </summary>
        Public Property RenewalOfferUpgradePercentage() As Decimal
            Get
                Return m_RenewalOfferUpgradePercentage
            End Get
            Set(ByVal Value As Decimal)
                m_RenewalOfferUpgradePercentage = Value
            End Set
        End Property
        ''' <summary>
        ''' The Friday, Saturday and Sunday extension counts are set one at a time, and any of them
        ''' may be 0.
        ''' </summary>
        Public Property DaysToExtendCancelsWithFridayLegalNotices() As Integer
            Get
                Return m_DaysToExtendCancelsWithFridayLegalNotices
            End Get
            Set(ByVal Value As Integer)
                m_DaysToExtendCancelsWithFridayLegalNotices = Value
            End Set
        End Property
        Public Property DaysToExtendCancelsWithSaturdayLegalNotices() As Integer
            Get
                Return m_DaysToExtendCancelsWithSaturdayLegalNotices
            End Get
            Set(ByVal Value As Integer)
                m_DaysToExtendCancelsWithSaturdayLegalNotices = Value
            End Set
        End Property
        Public Property DaysToExtendCancelsWithSundayLegalNotices() As Integer
            Get
                Return m_DaysToExtendCancelsWithSundayLegalNotices
            End Get
            Set(ByVal Value As Integer)
                m_DaysToExtendCancelsWithSundayLegalNotices = Value
            End Set
        End Property
        ''' <summary>
        ''' Independent booleans; setting one leaves the Sunday flag and the extension-day counts
        ''' untouched.
        ''' </summary>
        Public Property AllowCancelsOnSaturday() As Boolean
            Get
                Return m_AllowCancelsOnSaturday
            End Get
            Set(ByVal Value As Boolean)
                m_AllowCancelsOnSaturday = Value
            End Set
        End Property
        Public Property AllowCancelsOnSunday() As Boolean
            Get
                Return m_AllowCancelsOnSunday
            End Get
            Set(ByVal Value As Boolean)
                m_AllowCancelsOnSunday = Value
            End Set
        End Property
        ''' <summary>
        ''' The final-cancel and legal-cancel holiday flags are stored separately, so each can be
        ''' True while the other is False.
        ''' </summary>
        Public Property ExtendFinalCancelForHolidays() As Boolean
            Get
                Return m_ExtendFinalCancelForHolidays
            End Get
            Set(ByVal Value As Boolean)
                m_ExtendFinalCancelForHolidays = Value
            End Set
        End Property
        Public Property ExtendLegalCancelForHolidays() As Boolean
            Get
                Return m_ExtendLegalCancelForHolidays
            End Get
            Set(ByVal Value As Boolean)
                m_ExtendLegalCancelForHolidays = Value
            End Set
        End Property
        Public Property OrderExperianAutoCheck() As Boolean
            Get
                Return m_OrderExperianAutoCheck
            End Get
            Set(ByVal Value As Boolean)
                m_OrderExperianAutoCheck = Value
            End Set
        End Property
        ''' <summary>
        ''' The ABT flags in this group are independent booleans, one per event; none of them
        ''' implies another.
        ''' </summary>
        Public Property UseFutureEventCancelOnABT() As Boolean
            Get
                Return m_UseFutureEventCancelOnABT
            End Get
            Set(ByVal Value As Boolean)
                m_UseFutureEventCancelOnABT = Value
            End Set
        End Property
        Public Property SendDiaryOnLegalCancelWithABT() As Boolean
            Get
                Return m_SendDiaryOnLegalCancelWithABT
            End Get
            Set(ByVal Value As Boolean)
                m_SendDiaryOnLegalCancelWithABT = Value
            End Set
        End Property
        Public Property SendDiaryOnFinalCancelWithABT() As Boolean
            Get
                Return m_SendDiaryOnFinalCancelWithABT
            End Get
            Set(ByVal Value As Boolean)
                m_SendDiaryOnFinalCancelWithABT = Value
            End Set
        End Property
        Public Property SendDiaryOnReinstatementWithABT() As Boolean
            Get
                Return m_SendDiaryOnReinstatementWithABT
            End Get
            Set(ByVal Value As Boolean)
                m_SendDiaryOnReinstatementWithABT = Value
            End Set
        End Property
        Public Property IncludeExpenseOnLossRatio() As Boolean
            Get
                Return m_IncludeExpenseOnLossRatio
            End Get
            Set(ByVal Value As Boolean)
                m_IncludeExpenseOnLossRatio = Value
            End Set
        End Property
        ''' <summary>
        ''' Stored as loaded from days_after_expired_set_sr26_required, with no range check on the
        ''' count.
        ''' </summary>
        Public Property DaysAfterExpiredSetSR26Required() As Integer
            Get
                Return m_DaysAfterExpiredSetSR26Required
            End Get
            Set(ByVal Value As Integer)
                m_DaysAfterExpiredSetSR26Required = Value
            End Set
        End Property
        Public Property LossRatioRenewalByTerm() As Boolean
            Get
                Return m_LossRatioRenewalByTerm
            End Get
            Set(ByVal Value As Boolean)
                m_LossRatioRenewalByTerm = Value
            End Set
        End Property
        ''' <summary>
        ''' These three agency-change settings come from separate columns; the third is phrased as a
        ''' prohibition, so a True there has the opposite effect from a True in the first two.
        ''' </summary>
        Public Property AllowAgencyChangeAtRenewal() As Boolean
            Get
                Return m_AllowAgencyChangeAtRenewal
            End Get
            Set(ByVal value As Boolean)
                m_AllowAgencyChangeAtRenewal = value
            End Set
        End Property
        Public Property AllowAgencyChangeOnEndorsement() As Boolean
            Get
                Return m_AllowAgencyChangeOnEndorsement
            End Get
            Set(ByVal value As Boolean)
                m_AllowAgencyChangeOnEndorsement = value
            End Set
        End Property
        Public Property DoNotAllowAgencyChangeOnNewBusiness() As Boolean
            Get
                Return m_DoNotAllowAgencyChangeOnNewBusiness
            End Get
            Set(ByVal value As Boolean)
                m_DoNotAllowAgencyChangeOnNewBusiness = value
            End Set
        End Property

        ''' <summary>
        ''' Kept separate from the Friday, Saturday and Sunday extension counts; assigning any one
        ''' of them leaves the others unchanged.
        ''' </summary>
        Public Property DaysToExtendCancelsWithSameDayLegalNotices() As Integer
            Get
                Return m_DaysToExtendCancelsWithSameDayLegalNotices
            End Get
            Set(ByVal Value As Integer)
                m_DaysToExtendCancelsWithSameDayLegalNotices = Value
            End Set
        End Property

#End Region

    End Class
End Namespace
