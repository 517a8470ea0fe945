' Holds the premium amounts for one policy image: a policy id and image number plus 23 decimal
' amounts, 22 of them tagged with a DataField column name, each a data-contract member that is
' left out when zero. Each typed setter passes its value, its NameOf property name and True to the
' inherited SetFieldValue. The default indexed property PremiumValue reads or writes one amount
' chosen by a PremiumType value, AddPremiums folds another object's amounts into this one, and
' ClearPremiums sets amounts back to zero. All three go through the typed properties, so their
' writes take the same SetFieldValue path.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects

<Serializable> _
<System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class PremiumBearingObject
    Inherits InsTableObject

    ''' <summary>
    ''' Sets nothing, so the ids and every amount start at zero until assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' This is the PolicyId to which this Premium Bearing Object belongs to.
    ''' </summary>
    <DataField("policy_id")> _
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Protected m_PolicyId As Integer
    ''' <summary>
    ''' Overridable, so a derived type can replace this getter and setter; with EmitDefaultValue
    ''' False an id of 0 is not written and, being the default, still reads back as 0.
    ''' </summary>
    Public Overridable Property PolicyId As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal value As Integer)
            ' NameOf keeps the name handed to SetFieldValue in step with the property if it is
            ' renamed, which a string literal would not do.
            SetFieldValue(m_PolicyId, value, NameOf(PolicyId), True)
        End Set
    End Property

    ''' <summary>
    ''' This is the PolicyImageNum to which this Premium Bearing Object belongs to.
    ''' </summary>
    <DataField("policyimage_num")> _
    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
    Protected m_PolicyImageNum As Integer
    ''' <summary>
    ''' Overridable like PolicyId; neither id is reached by PremiumValue, AddPremiums or
    ''' ClearPremiums, so summing or clearing premiums leaves the owning policy and image unchanged.
    ''' </summary>
    Public Overridable Property PolicyImageNum As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PolicyImageNum, value, NameOf(PolicyImageNum), True)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other amounts this field has no DataField attribute, though it still serializes
    ''' as EstimatedPremium and maps to PremiumType.estimated.
    ''' </summary>
    <DataMember(Name:="EstimatedPremium", EmitDefaultValue:=False)> _
    Protected m_EstimatedPremium As Decimal
    Public Property EstimatedPremium As Decimal
        Get
            Return m_EstimatedPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_EstimatedPremium, value, NameOf(EstimatedPremium), True)
        End Set
    End Property

    ''' <summary>
    ''' The column and the PremiumType member are both ftp_offset_for_prev_image; the property
    ''' spells ftp out as FullTermPremium, so search by the short form when tracing it to storage.
    ''' </summary>
    <DataField("ftp_offset_for_prev_image")> _
    <DataMember(Name:="FullTermPremiumOffsetForPreviousImage", EmitDefaultValue:=False)> _
    Protected m_FullTermPremiumOffsetForPreviousImage As Decimal
    Public Property FullTermPremiumOffsetForPreviousImage As Decimal
        Get
            Return m_FullTermPremiumOffsetForPreviousImage
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_FullTermPremiumOffsetForPreviousImage, value, NameOf(FullTermPremiumOffsetForPreviousImage), True)
        End Set
    End Property

    ''' <summary>
    ''' Column and PremiumType member ftp_offset_for_reapplied; the full-term counterpart of
    ''' OffsetPremiumForReapplied.
    ''' </summary>
    <DataField("ftp_offset_for_reapplied")> _
    <DataMember(Name:="FullTermPremiumOffsetForReapplied", EmitDefaultValue:=False)> _
    Protected m_FullTermPremiumOffsetForReapplied As Decimal
    Public Property FullTermPremiumOffsetForReapplied As Decimal
        Get
            Return m_FullTermPremiumOffsetForReapplied
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_FullTermPremiumOffsetForReapplied, value, NameOf(FullTermPremiumOffsetForReapplied), True)
        End Set
    End Property

    ''' <summary>
    ''' The column and enum use ftp_onset_for_current, and the property ends in Current, while its
    ''' non-full-term twin OnsetPremiumForCurrentImage ends in Image.
    ''' </summary>
    <DataField("ftp_onset_for_current")> _
    <DataMember(Name:="FullTermPremiumOnsetForCurrent", EmitDefaultValue:=False)> _
    Protected m_FullTermPremiumOnsetForCurrent As Decimal
    Public Property FullTermPremiumOnsetForCurrent As Decimal
        Get
            Return m_FullTermPremiumOnsetForCurrent
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_FullTermPremiumOnsetForCurrent, value, NameOf(FullTermPremiumOnsetForCurrent), True)
        End Set
    End Property

    ''' <summary>
    ''' Column and PremiumType member ftp_onset_for_reapplied; paired with OnsetPremiumForReapplied,
    ''' which drops the ftp_ prefix.
    ''' </summary>
    <DataField("ftp_onset_for_reapplied")> _
    <DataMember(Name:="FullTermPremiumOnsetForReapplied", EmitDefaultValue:=False)> _
    Protected m_FullTermPremiumOnsetForReapplied As Decimal
    Public Property FullTermPremiumOnsetForReapplied As Decimal
        Get
            Return m_FullTermPremiumOnsetForReapplied
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_FullTermPremiumOnsetForReapplied, value, NameOf(FullTermPremiumOnsetForReapplied), True)
        End Set
    End Property

    ''' <summary>
    ''' The column puts fullterm last (minimum_liability_premium_fullterm) while the property puts
    ''' FullTerm first; the enum member matches the column.
    ''' </summary>
    <DataField("minimum_liability_premium_fullterm")> _
    <DataMember(Name:="FullTermMinimumLiabilityPremium", EmitDefaultValue:=False)> _
    Protected m_FullTermMinimumLiabilityPremium As Decimal
    Public Property FullTermMinimumLiabilityPremium As Decimal
        Get
            Return m_FullTermMinimumLiabilityPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_FullTermMinimumLiabilityPremium, value, NameOf(FullTermMinimumLiabilityPremium), True)
        End Set
    End Property

    ''' <summary>
    ''' Differs from FullTermPremiumOffsetForPreviousImage only by the ftp_ prefix in its column and
    ''' PremiumType names, so the two are easy to mix up when editing PremiumValue.
    ''' </summary>
    <DataField("offset_for_prev_image")> _
    <DataMember(Name:="OffsetPremiumForPreviousImage", EmitDefaultValue:=False)> _
    Protected m_OffsetPremiumForPreviousImage As Decimal
    Public Property OffsetPremiumForPreviousImage As Decimal
        Get
            Return m_OffsetPremiumForPreviousImage
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_OffsetPremiumForPreviousImage, value, NameOf(OffsetPremiumForPreviousImage), True)
        End Set
    End Property

    ''' <summary>
    ''' Column and PremiumType member offset_for_reapplied, without the ftp_ prefix of
    ''' FullTermPremiumOffsetForReapplied.
    ''' </summary>
    <DataField("offset_for_reapplied")> _
    <DataMember(Name:="OffsetPremiumForReapplied", EmitDefaultValue:=False)> _
    Protected m_OffsetPremiumForReapplied As Decimal
    Public Property OffsetPremiumForReapplied As Decimal
        Get
            Return m_OffsetPremiumForReapplied
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_OffsetPremiumForReapplied, value, NameOf(OffsetPremiumForReapplied), True)
        End Set
    End Property

    ''' <summary>
    ''' Stored under onset_for_current; the property adds Image to the name while the column and
    ''' PremiumType member do not.
    ''' </summary>
    <DataField("onset_for_current")> _
    <DataMember(Name:="OnsetPremiumForCurrentImage", EmitDefaultValue:=False)> _
    Protected m_OnsetPremiumForCurrentImage As Decimal
    Public Property OnsetPremiumForCurrentImage As Decimal
        Get
            Return m_OnsetPremiumForCurrentImage
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_OnsetPremiumForCurrentImage, value, NameOf(OnsetPremiumForCurrentImage), True)
        End Set
    End Property

    ''' <summary>
    ''' Column and PremiumType member onset_for_reapplied, the non-full-term twin of
    ''' FullTermPremiumOnsetForReapplied.
    ''' </summary>
    <DataField("onset_for_reapplied")> _
    <DataMember(Name:="OnsetPremiumForReapplied", EmitDefaultValue:=False)> _
    Protected m_OnsetPremiumForReapplied As Decimal
    Public Property OnsetPremiumForReapplied As Decimal
        Get
            Return m_OnsetPremiumForReapplied
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_OnsetPremiumForReapplied, value, NameOf(OnsetPremiumForReapplied), True)
        End Set
    End Property

    ''' <summary>
    ''' From this column on, each column name starts with premium_, and that prefix is dropped from
    ''' the property names: premium_annual becomes AnnualPremium.
    ''' </summary>
    <DataField("premium_annual")> _
    <DataMember(Name:="AnnualPremium", EmitDefaultValue:=False)> _
    Protected m_AnnualPremium As Decimal
    Public Property AnnualPremium As Decimal
        Get
            Return m_AnnualPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_AnnualPremium, value, NameOf(AnnualPremium), True)
        End Set
    End Property

    ''' <summary>
    ''' chg in the column and enum name becomes ChangeIn in the property name.
    ''' </summary>
    <DataField("premium_chg_fullterm")> _
    <DataMember(Name:="ChangeInFullTermPremium", EmitDefaultValue:=False)> _
    Protected m_ChangeInFullTermPremium As Decimal
    Public Property ChangeInFullTermPremium As Decimal
        Get
            Return m_ChangeInFullTermPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_ChangeInFullTermPremium, value, NameOf(ChangeInFullTermPremium), True)
        End Set
    End Property

    ''' <summary>
    ''' Column and PremiumType member premium_chg_written, the written counterpart of
    ''' ChangeInFullTermPremium.
    ''' </summary>
    <DataField("premium_chg_written")> _
    <DataMember(Name:="ChangeInWrittenPremium", EmitDefaultValue:=False)> _
    Protected m_ChangeInWrittenPremium As Decimal
    Public Property ChangeInWrittenPremium As Decimal
        Get
            Return m_ChangeInWrittenPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_ChangeInWrittenPremium, value, NameOf(ChangeInWrittenPremium), True)
        End Set
    End Property

    ''' <summary>
    ''' diff_chg in the column and enum name becomes DifferenceChangeIn in the property name.
    ''' </summary>
    <DataField("premium_diff_chg_fullterm")> _
    <DataMember(Name:="DifferenceChangeInFullTermPremium", EmitDefaultValue:=False)> _
    Protected m_DifferenceChangeInFullTermPremium As Decimal
    Public Property DifferenceChangeInFullTermPremium As Decimal
        Get
            Return m_DifferenceChangeInFullTermPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_DifferenceChangeInFullTermPremium, value, NameOf(DifferenceChangeInFullTermPremium), True)
        End Set
    End Property

    ''' <summary>
    ''' Column and PremiumType member premium_diff_chg_written, the written counterpart of
    ''' DifferenceChangeInFullTermPremium.
    ''' </summary>
    <DataField("premium_diff_chg_written")> _
    <DataMember(Name:="DifferenceChangeInWrittenPremium", EmitDefaultValue:=False)> _
    Protected m_DifferenceChangeInWrittenPremium As Decimal
    Public Property DifferenceChangeInWrittenPremium As Decimal
        Get
            Return m_DifferenceChangeInWrittenPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_DifferenceChangeInWrittenPremium, value, NameOf(DifferenceChangeInWrittenPremium), True)
        End Set
    End Property

    ''' <summary>
    ''' Column premium_fullterm; keep apart from the ftp_ amounts and from
    ''' minimum_liability_premium_fullterm, which map to other properties.
    ''' </summary>
    <DataField("premium_fullterm")> _
    <DataMember(Name:="FullTermPremium", EmitDefaultValue:=False)> _
    Protected m_FullTermPremium As Decimal
    Public Property FullTermPremium As Decimal
        Get
            Return m_FullTermPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_FullTermPremium, value, NameOf(FullTermPremium), True)
        End Set
    End Property

    ''' <summary>
    ''' premium_guaranteed_rate_period maps to GuaranteedRatePeriodPremium, with Premium moved to
    ''' the end of the name.
    ''' </summary>
    <DataField("premium_guaranteed_rate_period")> _
    <DataMember(Name:="GuaranteedRatePeriodPremium", EmitDefaultValue:=False)> _
    Protected m_GuaranteedRatePeriodPremium As Decimal
    Public Property GuaranteedRatePeriodPremium As Decimal
        Get
            Return m_GuaranteedRatePeriodPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_GuaranteedRatePeriodPremium, value, NameOf(GuaranteedRatePeriodPremium), True)
        End Set
    End Property

    ''' <summary>
    ''' prev_chg becomes PreviousChangeIn; keep apart from premium_previous_written, which maps to
    ''' PreviousWrittenPremium instead.
    ''' </summary>
    <DataField("premium_prev_chg_fullterm")> _
    <DataMember(Name:="PreviousChangeInFullTermPremium", EmitDefaultValue:=False)> _
    Protected m_PreviousChangeInFullTermPremium As Decimal
    Public Property PreviousChangeInFullTermPremium As Decimal
        Get
            Return m_PreviousChangeInFullTermPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_PreviousChangeInFullTermPremium, value, NameOf(PreviousChangeInFullTermPremium), True)
        End Set
    End Property

    ''' <summary>
    ''' Column and PremiumType member premium_prev_chg_written, the written counterpart of
    ''' PreviousChangeInFullTermPremium.
    ''' </summary>
    <DataField("premium_prev_chg_written")> _
    <DataMember(Name:="PreviousChangeInWrittenPremium", EmitDefaultValue:=False)> _
    Protected m_PreviousChangeInWrittenPremium As Decimal
    Public Property PreviousChangeInWrittenPremium As Decimal
        Get
            Return m_PreviousChangeInWrittenPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_PreviousChangeInWrittenPremium, value, NameOf(PreviousChangeInWrittenPremium), True)
        End Set
    End Property

    ''' <summary>
    ''' Column premium_previous_written spells previous out in full, unlike the prev_ columns above.
    ''' </summary>
    <DataField("premium_previous_written")> _
    <DataMember(Name:="PreviousWrittenPremium", EmitDefaultValue:=False)> _
    Protected m_PreviousWrittenPremium As Decimal
    Public Property PreviousWrittenPremium As Decimal
        Get
            Return m_PreviousWrittenPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_PreviousWrittenPremium, value, NameOf(PreviousWrittenPremium), True)
        End Set
    End Property

    ''' <summary>
    ''' Column and PremiumType member premium_written; the indexer example
    ''' obj(PremiumType.premium_written) lands on this property.
    ''' </summary>
    <DataField("premium_written")> _
    <DataMember(Name:="WrittenPremium", EmitDefaultValue:=False)> _
    Protected m_WrittenPremium As Decimal
    Public Property WrittenPremium As Decimal
        Get
            Return m_WrittenPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_WrittenPremium, value, NameOf(WrittenPremium), True)
        End Set
    End Property


    ''' <summary>
    ''' prevaudit is a single word in the column and enum names and becomes PreviousAudit in the
    ''' property name.
    ''' </summary>
    <DataField("premium_prevaudit_written")> _
    <DataMember(Name:="PreviousAuditWrittenPremium", EmitDefaultValue:=False)> _
    Protected m_PreviousAuditWrittenPremium As Decimal
    Public Property PreviousAuditWrittenPremium As Decimal
        Get
            Return m_PreviousAuditWrittenPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_PreviousAuditWrittenPremium, value, NameOf(PreviousAuditWrittenPremium), True)
        End Set
    End Property

    ''' <summary>
    ''' Column premium_previous_written_shortrate; ShortRate moves ahead of Premium in the property
    ''' name.
    ''' </summary>
    <DataField("premium_previous_written_shortrate")> _
    <DataMember(Name:="PreviousWrittenShortRatePremium", EmitDefaultValue:=False)> _
    Protected m_PreviousWrittenShortRatePremium As Decimal
    Public Property PreviousWrittenShortRatePremium As Decimal
        Get
            Return m_PreviousWrittenShortRatePremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_PreviousWrittenShortRatePremium, value, NameOf(PreviousWrittenShortRatePremium), True)
        End Set
    End Property

    ''' <summary>
    ''' Default makes this the indexer, so obj(PremiumType.premium_written) reads or writes
    ''' WrittenPremium. Each Case pairs a PremiumType member with the property whose DataField
    ''' column has the same name, except estimated, whose property has no column; keep the getter
    ''' and setter lists in step when adding an amount. Overridable, so a derived type may supply
    ''' its own mapping.
    ''' </summary>
    Default Public Overridable Property PremiumValue(ByVal PremiumType As Common.Enums.Limit.PremiumType) As Decimal
        Get
            Select Case PremiumType
                Case Common.Enums.Limit.PremiumType.estimated
                    ' Reads go through the typed getters, so the indexer returns exactly what the
                    ' named property would.
                    Return Me.EstimatedPremium
                Case Common.Enums.Limit.PremiumType.ftp_offset_for_prev_image
                    Return Me.FullTermPremiumOffsetForPreviousImage
                Case Common.Enums.Limit.PremiumType.ftp_offset_for_reapplied
                    Return Me.FullTermPremiumOffsetForReapplied
                Case Common.Enums.Limit.PremiumType.ftp_onset_for_current
                    Return Me.FullTermPremiumOnsetForCurrent
                Case Common.Enums.Limit.PremiumType.ftp_onset_for_reapplied
                    Return Me.FullTermPremiumOnsetForReapplied
                Case Common.Enums.Limit.PremiumType.minimum_liability_premium_fullterm
                    Return Me.FullTermMinimumLiabilityPremium
                Case Common.Enums.Limit.PremiumType.offset_for_prev_image
                    Return Me.OffsetPremiumForPreviousImage
                Case Common.Enums.Limit.PremiumType.offset_for_reapplied
                    Return Me.OffsetPremiumForReapplied
                Case Common.Enums.Limit.PremiumType.onset_for_current
                    Return Me.OnsetPremiumForCurrentImage
                Case Common.Enums.Limit.PremiumType.onset_for_reapplied
                    Return Me.OnsetPremiumForReapplied
                Case Common.Enums.Limit.PremiumType.premium_annual
                    Return Me.AnnualPremium
                Case Common.Enums.Limit.PremiumType.premium_chg_fullterm
                    Return Me.ChangeInFullTermPremium
                Case Common.Enums.Limit.PremiumType.premium_chg_written
                    Return Me.ChangeInWrittenPremium
                Case Common.Enums.Limit.PremiumType.premium_diff_chg_fullterm
                    Return Me.DifferenceChangeInFullTermPremium
                Case Common.Enums.Limit.PremiumType.premium_diff_chg_written
                    Return Me.DifferenceChangeInWrittenPremium
                Case Common.Enums.Limit.PremiumType.premium_fullterm
                    Return Me.FullTermPremium
                Case Common.Enums.Limit.PremiumType.premium_guaranteed_rate_period
                    Return Me.GuaranteedRatePeriodPremium
                Case Common.Enums.Limit.PremiumType.premium_prev_chg_fullterm
                    Return Me.PreviousChangeInFullTermPremium
                Case Common.Enums.Limit.PremiumType.premium_prev_chg_written
                    Return Me.PreviousChangeInWrittenPremium
                Case Common.Enums.Limit.PremiumType.premium_previous_written
                    Return Me.PreviousWrittenPremium
                Case Common.Enums.Limit.PremiumType.premium_written
                    Return Me.WrittenPremium
                Case Common.Enums.Limit.PremiumType.premium_prevaudit_written
                    Return Me.PreviousAuditWrittenPremium
                Case Common.Enums.Limit.PremiumType.premium_previous_written_shortrate
                    Return Me.PreviousWrittenShortRatePremium
                ' Any PremiumType not listed, including a numeric value with no named member,
                ' reads as zero rather than raising an error.
                Case Else
                    Return Decimal.Zero
            End Select
        End Get
        Set(ByVal value As Decimal)
            ' The setter has no Case Else, so a value for an unlisted PremiumType is dropped
            ' without error, and reading it back gives zero from the getter.
            Select Case PremiumType
                Case Common.Enums.Limit.PremiumType.estimated
                    ' Assigning through the property, not the field, sends the value through
                    ' SetFieldValue like a direct property write.
                    Me.EstimatedPremium = value
                Case Common.Enums.Limit.PremiumType.ftp_offset_for_prev_image
                    Me.FullTermPremiumOffsetForPreviousImage = value
                Case Common.Enums.Limit.PremiumType.ftp_offset_for_reapplied
                    Me.FullTermPremiumOffsetForReapplied = value
                Case Common.Enums.Limit.PremiumType.ftp_onset_for_current
                    Me.FullTermPremiumOnsetForCurrent = value
                Case Common.Enums.Limit.PremiumType.ftp_onset_for_reapplied
                    Me.FullTermPremiumOnsetForReapplied = value
                Case Common.Enums.Limit.PremiumType.minimum_liability_premium_fullterm
                    Me.FullTermMinimumLiabilityPremium = value
                Case Common.Enums.Limit.PremiumType.offset_for_prev_image
                    Me.OffsetPremiumForPreviousImage = value
                Case Common.Enums.Limit.PremiumType.offset_for_reapplied
                    Me.OffsetPremiumForReapplied = value
                Case Common.Enums.Limit.PremiumType.onset_for_current
                    Me.OnsetPremiumForCurrentImage = value
                Case Common.Enums.Limit.PremiumType.onset_for_reapplied
                    Me.OnsetPremiumForReapplied = value
                Case Common.Enums.Limit.PremiumType.premium_annual
                    Me.AnnualPremium = value
                Case Common.Enums.Limit.PremiumType.premium_chg_fullterm
                    Me.ChangeInFullTermPremium = value
                Case Common.Enums.Limit.PremiumType.premium_chg_written
                    Me.ChangeInWrittenPremium = value
                Case Common.Enums.Limit.PremiumType.premium_diff_chg_fullterm
                    Me.DifferenceChangeInFullTermPremium = value
                Case Common.Enums.Limit.PremiumType.premium_diff_chg_written
                    Me.DifferenceChangeInWrittenPremium = value
                Case Common.Enums.Limit.PremiumType.premium_fullterm
                    Me.FullTermPremium = value
                Case Common.Enums.Limit.PremiumType.premium_guaranteed_rate_period
                    Me.GuaranteedRatePeriodPremium = value
                Case Common.Enums.Limit.PremiumType.premium_prev_chg_fullterm
                    Me.PreviousChangeInFullTermPremium = value
                Case Common.Enums.Limit.PremiumType.premium_prev_chg_written
                    Me.PreviousChangeInWrittenPremium = value
                Case Common.Enums.Limit.PremiumType.premium_previous_written
                    Me.PreviousWrittenPremium = value
                Case Common.Enums.Limit.PremiumType.premium_written
                    Me.WrittenPremium = value
                Case Common.Enums.Limit.PremiumType.premium_prevaudit_written
                    Me.PreviousAuditWrittenPremium = value
                Case Common.Enums.Limit.PremiumType.premium_previous_written_shortrate
                    Me.PreviousWrittenShortRatePremium = value
            End Select
        End Set
    End Property

    ''' <summary>
    ''' This will add all the Premiums to the current object
    ''' </summary>
    ''' <param name="otherPremiums">Object that has the Premiums</param>
    Public Sub AddPremiums(ByVal otherPremiums As PremiumBearingObject)

        ' Passing Nothing is a no-op: this object's amounts stay as they were and no exception is
        ' raised.
        If Not otherPremiums Is Nothing Then

            ' Each line reads the current value, adds the other object's amount and assigns
            ' through the setter, e.g. WrittenPremium 100.50 plus 25.25 gives 125.75. Passing this
            ' same object reads each amount before writing it, so each listed amount doubles. A
            ' sum beyond the Decimal range throws OverflowException partway down the list, leaving
            ' the earlier lines already applied.
            Me.AnnualPremium += otherPremiums.AnnualPremium
            Me.ChangeInFullTermPremium += otherPremiums.ChangeInFullTermPremium
            Me.DifferenceChangeInFullTermPremium += otherPremiums.DifferenceChangeInFullTermPremium
            Me.DifferenceChangeInWrittenPremium += otherPremiums.DifferenceChangeInWrittenPremium
            Me.EstimatedPremium += otherPremiums.EstimatedPremium
            Me.FullTermMinimumLiabilityPremium += otherPremiums.FullTermMinimumLiabilityPremium
            Me.FullTermPremium += otherPremiums.FullTermPremium
            Me.FullTermPremiumOffsetForPreviousImage += otherPremiums.FullTermPremiumOffsetForPreviousImage
            Me.FullTermPremiumOffsetForReapplied += otherPremiums.FullTermPremiumOffsetForReapplied
            Me.FullTermPremiumOnsetForCurrent += otherPremiums.FullTermPremiumOnsetForCurrent
            Me.FullTermPremiumOnsetForReapplied += otherPremiums.FullTermPremiumOnsetForReapplied
            Me.GuaranteedRatePeriodPremium += otherPremiums.GuaranteedRatePeriodPremium
            Me.OffsetPremiumForPreviousImage += otherPremiums.OffsetPremiumForPreviousImage
            Me.OffsetPremiumForReapplied += otherPremiums.OffsetPremiumForReapplied
            Me.OnsetPremiumForCurrentImage += otherPremiums.OnsetPremiumForCurrentImage
            Me.OnsetPremiumForReapplied += otherPremiums.OnsetPremiumForReapplied
            Me.PreviousChangeInFullTermPremium += otherPremiums.PreviousChangeInFullTermPremium
            Me.PreviousChangeInWrittenPremium += otherPremiums.PreviousChangeInWrittenPremium
            Me.PreviousWrittenPremium += otherPremiums.PreviousWrittenPremium
            Me.WrittenPremium += otherPremiums.WrittenPremium
            Me.PreviousAuditWrittenPremium += otherPremiums.PreviousAuditWrittenPremium
            Me.PreviousWrittenShortRatePremium += otherPremiums.PreviousWrittenShortRatePremium

        End If

    End Sub

    ''' <summary>
    ''' This will clear all the Premiums in this object
    ''' </summary>
    Public Sub ClearPremiums()

        ' Assigns Decimal.Zero through each setter rather than the fields, so each reset passes
        ' through SetFieldValue; PolicyId and PolicyImageNum are not touched.
        Me.AnnualPremium = Decimal.Zero
        Me.ChangeInFullTermPremium = Decimal.Zero
        Me.DifferenceChangeInFullTermPremium = Decimal.Zero
        Me.DifferenceChangeInWrittenPremium = Decimal.Zero
        Me.EstimatedPremium = Decimal.Zero
        Me.FullTermMinimumLiabilityPremium = Decimal.Zero
        Me.FullTermPremium = Decimal.Zero
        Me.FullTermPremiumOffsetForPreviousImage = Decimal.Zero
        Me.FullTermPremiumOffsetForReapplied = Decimal.Zero
        Me.FullTermPremiumOnsetForCurrent = Decimal.Zero
        Me.FullTermPremiumOnsetForReapplied = Decimal.Zero
        Me.GuaranteedRatePeriodPremium = Decimal.Zero
        Me.OffsetPremiumForPreviousImage = Decimal.Zero
        Me.OffsetPremiumForReapplied = Decimal.Zero
        Me.OnsetPremiumForCurrentImage = Decimal.Zero
        Me.OnsetPremiumForReapplied = Decimal.Zero
        Me.PreviousChangeInFullTermPremium = Decimal.Zero
        Me.PreviousChangeInWrittenPremium = Decimal.Zero
        Me.PreviousWrittenPremium = Decimal.Zero
        Me.WrittenPremium = Decimal.Zero
        Me.PreviousAuditWrittenPremium = Decimal.Zero
        Me.PreviousWrittenShortRatePremium = Decimal.Zero

    End Sub

End Class

End Namespace
