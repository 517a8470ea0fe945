Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Microsoft.VisualBasic.CompilerServices
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
    ''' <summary>
    ''' Read-only snapshot of one package part: every property has only a getter, so values arrive
    ''' through deserialization or from subclasses via the protected fields. KnownType lets a
    ''' PackagePartPolicy be read wherever this type is declared.
    ''' </summary>
    <Serializable()> _
    <KnownType(GetType(PackagePartPolicy))> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReadOnlyPackagePart
        Inherits InsObject

#Region "	Constructors	"

        ''' <summary>
        ''' Data-contract and binary deserialization fill the fields straight from the stream
        ''' without running this constructor. Code that calls it directly gets an instance where
        ''' every number is 0, every flag is False, and the IdValue and InsDateTime fields hold
        ''' whatever default their types give. Such an instance reaches OnSerializingMethod with
        ''' those date fields as they are.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Takes a snapshot of a live package part. IsRenewal comes from the part's PackagePartPolicy,
        ''' and stays False when the part has none.
        ''' </summary>
        Public Sub New(part As PackagePart)
            ' part must not be Nothing, since the first member access on it would throw before any
            ' field is set. Each value is read once, so later changes to part do not show up in
            ' this snapshot unless a member hands back a shared object.
            m_PolicyId = part.PolicyId
            m_PolicyImageNum = part.PolicyImageNum
            ' The snapshot's PackagePartNum is filled from the source's UnitNum. Code that
            ' compares the two objects must match PackagePartNum against UnitNum, not against a
            ' member of the same name.
            m_PackagePartNum = part.UnitNum
            m_PackagePartTypeId = part.PackagePartTypeId
            m_Cancelled = part.Cancelled
            m_CoverageSuspended = part.CoverageSuspended
            m_DetailStatusCode = part.DetailStatusCode
            m_IsIndividuallyRated = part.IsIndividuallyRated
            m_AddFormsVersionId = part.AddFormsVersionId
            m_RatingVersionId = part.RatingVersionId
            m_UnderwritingVersionId = part.UnderwritingVersionId
            m_VersionId = part.VersionId
            ' Whether these two date fields share the source part's InsDateTime objects depends on
            ' whether InsDateTime is a class or a structure. This matters because the
            ' serialization hooks below change these fields in place.
            m_GuaranteedRatePeriodEffectiveDate = part.GuaranteedRatePeriodEffectiveDate
            m_EffectiveDate = part.EffectiveDate
            m_IsRated = part.IsRated
            ' The guard keeps a part with no PackagePartPolicy from throwing. A False IsRenewal on
            ' the snapshot can therefore mean either a non-renewal policy or no policy at all, and
            ' the getter gives no way to tell them apart.
            If part.PackagePartPolicy IsNot Nothing Then m_IsRenewal = part.PackagePartPolicy.IsRenewal
            ' From here on the premium figures are copied exactly as the source holds them, and
            ' nothing is recalculated. Change and difference figures such as
            ' ChangeInWrittenPremium agree with WrittenPremium and PreviousWrittenPremium only as
            ' far as they agreed on the source at the moment of the copy.
            m_EstimatedPremium = part.EstimatedPremium
            m_FullTermPremiumOffsetForPreviousImage = part.FullTermPremiumOffsetForPreviousImage
            m_FullTermPremiumOffsetForReapplied = part.FullTermPremiumOffsetForReapplied
            m_FullTermPremiumOnsetForCurrent = part.FullTermPremiumOnsetForCurrent
            m_FullTermPremiumOnsetForReapplied = part.FullTermPremiumOnsetForReapplied
            m_FullTermMinimumLiabilityPremium = part.FullTermMinimumLiabilityPremium
            m_OffsetPremiumForPreviousImage = part.OffsetPremiumForPreviousImage
            m_OffsetPremiumForReapplied = part.OffsetPremiumForReapplied
            m_OnsetPremiumForCurrentImage = part.OnsetPremiumForCurrentImage
            m_OnsetPremiumForReapplied = part.OnsetPremiumForReapplied
            m_AnnualPremium = part.AnnualPremium
            m_ChangeInFullTermPremium = part.ChangeInFullTermPremium
            m_ChangeInWrittenPremium = part.ChangeInWrittenPremium
            m_DifferenceChangeInFullTermPremium = part.DifferenceChangeInFullTermPremium
            m_DifferenceChangeInWrittenPremium = part.DifferenceChangeInWrittenPremium
            m_FullTermPremium = part.FullTermPremium
            m_GuaranteedRatePeriodPremium = part.GuaranteedRatePeriodPremium
            m_PreviousChangeInFullTermPremium = part.PreviousChangeInFullTermPremium
            m_PreviousChangeInWrittenPremium = part.PreviousChangeInWrittenPremium
            m_PreviousWrittenPremium = part.PreviousWrittenPremium
            m_WrittenPremium = part.WrittenPremium
            m_PreviousAuditWrittenPremium = part.PreviousAuditWrittenPremium
            m_PreviousWrittenShortRatePremium = part.PreviousWrittenShortRatePremium
        End Sub


        ''' <summary>
        ''' Identifies the part by number, type and version; the premium figures are left out.
        ''' </summary>
        Public Overrides Function ToString() As String

            ' The string is built by interpolation, so PackagePartNum appears as whatever
            ' IdValue's ToString returns, and a Nothing value gives empty parentheses. For
            ' example, part number 3, type 12 and version 7 give "PackagePartNum(3),
            ' PackagePartTypeId(12), VersionId(7)".
            Return $"PackagePartNum({Me.PackagePartNum}), PackagePartTypeId({Me.PackagePartTypeId}), VersionId({Me.VersionId})"
        End Function
#End Region

#Region "	Public Properties	"

        ''' <summary>
        ''' None of these getters call SetFieldValue, so reading never marks anything changed.
        ''' </summary>
        Public ReadOnly Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
        End Property

        Public ReadOnly Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
        End Property

        ''' <summary>
        ''' Hands back the stored IdValue itself and makes no copy here. If IdValue is a reference
        ''' type, a caller that changes the returned object changes this snapshot too.
        ''' </summary>
        Public ReadOnly Property PackagePartNum() As IdValue
            Get
                Return m_PackagePartNum
            End Get
        End Property

        Public ReadOnly Property PackagePartTypeId() As Integer
            Get
                Return m_PackagePartTypeId
            End Get
        End Property

        Public ReadOnly Property Cancelled() As Boolean
            Get
                Return m_Cancelled
            End Get
        End Property

        Public ReadOnly Property CoverageSuspended() As Boolean
            Get
                Return m_CoverageSuspended
            End Get
        End Property

        Public ReadOnly Property DetailStatusCode() As Integer
            Get
                Return m_DetailStatusCode
            End Get
        End Property

        Public ReadOnly Property IsIndividuallyRated() As Boolean
            Get
                Return m_IsIndividuallyRated
            End Get
        End Property

        Public ReadOnly Property AddFormsVersionId() As Integer
            Get
                Return m_AddFormsVersionId
            End Get
        End Property

        Public ReadOnly Property RatingVersionId() As Integer
            Get
                Return m_RatingVersionId
            End Get
        End Property

        Public ReadOnly Property UnderwritingVersionId() As Integer
            Get
                Return m_UnderwritingVersionId
            End Get
        End Property

        Public ReadOnly Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
        End Property

        ''' <summary>
        ''' Comes only from the constructor's guarded read, from deserialization, or from a
        ''' subclass. It is False whenever the source part had no PackagePartPolicy.
        ''' </summary>
        Public ReadOnly Property IsRenewal() As Boolean
            Get
                Return m_IsRenewal
            End Get
        End Property

        ''' <summary>
        ''' After a serialize or deserialize pass, a date in the nothing state comes back here as
        ''' empty. Callers should therefore test for the empty state rather than the nothing state.
        ''' </summary>
        Public ReadOnly Property GuaranteedRatePeriodEffectiveDate() As InsDateTime
            Get
                Return m_GuaranteedRatePeriodEffectiveDate
            End Get
        End Property

        ''' <summary>
        ''' Follows the same empty and nothing handling as GuaranteedRatePeriodEffectiveDate. The
        ''' two dates are switched independently, so one can be empty while the other holds a value.
        ''' </summary>
        Public ReadOnly Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
        End Property

        Public ReadOnly Property IsRated() As Boolean
            Get
                Return m_IsRated
            End Get
        End Property

        ''' <summary>
        ''' The premium getters return Decimal values unchanged, with no rounding or currency
        ''' handling. A value of 0D may be a real zero or a member that was missing from the
        ''' received data.
        ''' </summary>
        Public ReadOnly Property EstimatedPremium() As Decimal
            Get
                Return m_EstimatedPremium
            End Get
        End Property

        Public ReadOnly Property FullTermPremiumOffsetForPreviousImage() As Decimal
            Get
                Return m_FullTermPremiumOffsetForPreviousImage
            End Get
        End Property

        Public ReadOnly Property FullTermPremiumOffsetForReapplied() As Decimal
            Get
                Return m_FullTermPremiumOffsetForReapplied
            End Get
        End Property

        Public ReadOnly Property FullTermPremiumOnsetForCurrent() As Decimal
            Get
                Return m_FullTermPremiumOnsetForCurrent
            End Get
        End Property

        Public ReadOnly Property FullTermPremiumOnsetForReapplied() As Decimal
            Get
                Return m_FullTermPremiumOnsetForReapplied
            End Get
        End Property

        Public ReadOnly Property FullTermMinimumLiabilityPremium() As Decimal
            Get
                Return m_FullTermMinimumLiabilityPremium
            End Get
        End Property

        Public ReadOnly Property OffsetPremiumForPreviousImage() As Decimal
            Get
                Return m_OffsetPremiumForPreviousImage
            End Get
        End Property

        Public ReadOnly Property OffsetPremiumForReapplied() As Decimal
            Get
                Return m_OffsetPremiumForReapplied
            End Get
        End Property

        Public ReadOnly Property OnsetPremiumForCurrentImage() As Decimal
            Get
                Return m_OnsetPremiumForCurrentImage
            End Get
        End Property

        Public ReadOnly Property OnsetPremiumForReapplied() As Decimal
            Get
                Return m_OnsetPremiumForReapplied
            End Get
        End Property

        Public ReadOnly Property AnnualPremium() As Decimal
            Get
                Return m_AnnualPremium
            End Get
        End Property

        ''' <summary>
        ''' Stored as copied or received. Nothing in this class checks it against FullTermPremium or
        ''' PreviousChangeInFullTermPremium.
        ''' </summary>
        Public ReadOnly Property ChangeInFullTermPremium() As Decimal
            Get
                Return m_ChangeInFullTermPremium
            End Get
        End Property

        Public ReadOnly Property ChangeInWrittenPremium() As Decimal
            Get
                Return m_ChangeInWrittenPremium
            End Get
        End Property

        Public ReadOnly Property DifferenceChangeInFullTermPremium() As Decimal
            Get
                Return m_DifferenceChangeInFullTermPremium
            End Get
        End Property

        Public ReadOnly Property DifferenceChangeInWrittenPremium() As Decimal
            Get
                Return m_DifferenceChangeInWrittenPremium
            End Get
        End Property

        Public ReadOnly Property FullTermPremium() As Decimal
            Get
                Return m_FullTermPremium
            End Get
        End Property

        Public ReadOnly Property GuaranteedRatePeriodPremium() As Decimal
            Get
                Return m_GuaranteedRatePeriodPremium
            End Get
        End Property

        Public ReadOnly Property PreviousChangeInFullTermPremium() As Decimal
            Get
                Return m_PreviousChangeInFullTermPremium
            End Get
        End Property

        Public ReadOnly Property PreviousChangeInWrittenPremium() As Decimal
            Get
                Return m_PreviousChangeInWrittenPremium
            End Get
        End Property

        Public ReadOnly Property PreviousWrittenPremium() As Decimal
            Get
                Return m_PreviousWrittenPremium
            End Get
        End Property

        Public ReadOnly Property WrittenPremium() As Decimal
            Get
                Return m_WrittenPremium
            End Get
        End Property

        Public ReadOnly Property PreviousAuditWrittenPremium() As Decimal
            Get
                Return m_PreviousAuditWrittenPremium
            End Get
        End Property

        ''' <summary>
        ''' Declared without parentheses, unlike the others, but it behaves the same way. It is the
        ''' last of the values the constructor copies.
        ''' </summary>
        Public ReadOnly Property PreviousWrittenShortRatePremium As Decimal
            Get
                Return m_PreviousWrittenShortRatePremium
            End Get
        End Property
#End Region

#Region "	Protected Fields	"
        ''' <summary>
        ''' EmitDefaultValue False means any field at its default (0, False, 0D, Nothing) is left
        ''' out of the output. A missing member deserializes to that same default, so a zero premium
        ''' and an absent premium look the same to the receiver.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PolicyId")> _
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' The Name given in each DataMember is the wire contract. Renaming the field or property
        ''' is harmless, but changing a Name string makes senders and receivers stop matching that
        ''' member, and the value then silently arrives as its default.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")> _
        Protected m_PolicyImageNum As Integer

        ''' <summary>
        ''' If IdValue is a reference type, a Nothing part number is left out of the output. A
        ''' receiver then gets Nothing back, not an empty IdValue.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PackagePartNum")> _
        Protected m_PackagePartNum As IdValue

        <DataMember(EmitDefaultValue:=False, Name:="PackagePartTypeId")> _
        Protected m_PackagePartTypeId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="Cancelled")> _
        Protected m_Cancelled As Boolean

        <DataMember(EmitDefaultValue:=False, Name:="CoverageSuspended")> _
        Protected m_CoverageSuspended As Boolean

        ''' <summary>
        ''' A status code of 0 is not written. The receiver cannot tell it apart from a status code
        ''' that was never set.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DetailStatusCode")> _
        Protected m_DetailStatusCode As Integer

        <DataMember(EmitDefaultValue:=False, Name:="IsIndividuallyRated")> _
        Protected m_IsIndividuallyRated As Boolean

        <DataMember(EmitDefaultValue:=False, Name:="AddFormsVersionId")> _
        Protected m_AddFormsVersionId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="RatingVersionId")> _
        Protected m_RatingVersionId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="UnderwritingVersionId")> _
        Protected m_UnderwritingVersionId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="VersionId")> _
        Protected m_VersionId As Integer

        ''' <summary>
        ''' False is never written, so only renewal snapshots carry this member in the output.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="IsRenewal")> _
        Protected m_IsRenewal As Boolean

        ''' <summary>
        ''' The serialization hooks move both date fields between their empty and nothing states, so
        ''' keep them in step when adding another InsDateTime field.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="GuaranteedRatePeriodEffectiveDate")> _
        Protected m_GuaranteedRatePeriodEffectiveDate As InsDateTime

        ''' <summary>
        ''' When this date is in the nothing state during serialization, whether it is written
        ''' depends on whether that state equals the type's default. The deserialize hook restores
        ''' empty either way.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="EffectiveDate")> _
        Protected m_EffectiveDate As InsDateTime

        <DataMember(EmitDefaultValue:=False, Name:="IsRated")> _
        Protected m_IsRated As Boolean

        ''' <summary>
        ''' This premium and every one after it is omitted from the output when it is 0D. A part
        ''' whose premiums are all zero therefore serializes to the identifiers and flags alone.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="EstimatedPremium")> _
        Protected m_EstimatedPremium As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="FullTermPremiumOffsetForPreviousImage")> _
        Protected m_FullTermPremiumOffsetForPreviousImage As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="FullTermPremiumOffsetForReapplied")> _
        Protected m_FullTermPremiumOffsetForReapplied As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="FullTermPremiumOnsetForCurrent")> _
        Protected m_FullTermPremiumOnsetForCurrent As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="FullTermPremiumOnsetForReapplied")> _
        Protected m_FullTermPremiumOnsetForReapplied As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="FullTermMinimumLiabilityPremium")> _
        Protected m_FullTermMinimumLiabilityPremium As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="OffsetPremiumForPreviousImage")> _
        Protected m_OffsetPremiumForPreviousImage As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="OffsetPremiumForReapplied")> _
        Protected m_OffsetPremiumForReapplied As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="OnsetPremiumForCurrentImage")> _
        Protected m_OnsetPremiumForCurrentImage As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="OnsetPremiumForReapplied")> _
        Protected m_OnsetPremiumForReapplied As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="AnnualPremium")> _
        Protected m_AnnualPremium As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="ChangeInFullTermPremium")> _
        Protected m_ChangeInFullTermPremium As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="ChangeInWrittenPremium")> _
        Protected m_ChangeInWrittenPremium As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="DifferenceChangeInFullTermPremium")> _
        Protected m_DifferenceChangeInFullTermPremium As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="DifferenceChangeInWrittenPremium")> _
        Protected m_DifferenceChangeInWrittenPremium As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="FullTermPremium")> _
        Protected m_FullTermPremium As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="GuaranteedRatePeriodPremium")> _
        Protected m_GuaranteedRatePeriodPremium As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="PreviousChangeInFullTermPremium")> _
        Protected m_PreviousChangeInFullTermPremium As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="PreviousChangeInWrittenPremium")> _
        Protected m_PreviousChangeInWrittenPremium As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="PreviousWrittenPremium")> _
        Protected m_PreviousWrittenPremium As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="WrittenPremium")> _
        Protected m_WrittenPremium As Decimal

        <DataMember(EmitDefaultValue:=False, Name:="PreviousAuditWrittenPremium")> _
        Protected m_PreviousAuditWrittenPremium As Decimal

        ''' <summary>
        ''' A new serialized field added after this one needs its own DataMember attribute and a
        ''' line in the copy constructor, or snapshots will carry only its default.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PreviousWrittenShortRatePremium")> _
        Protected m_PreviousWrittenShortRatePremium As Decimal
#End Region

#Region "	Serialization Methods	"

        ''' <summary>
        ''' Runs before writing. An empty date is switched to the nothing state for the duration of
        ''' serialization. OnSerializedMethod must undo this, or the live object keeps the changed
        ''' state after being written.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsEmpty is called without a null check, so this field must be set before
            ' serialization.
            If m_GuaranteedRatePeriodEffectiveDate.IsEmpty Then m_GuaranteedRatePeriodEffectiveDate.SetToNothing()
            ' The two checks are independent. With EffectiveDate empty and
            ' GuaranteedRatePeriodEffectiveDate set, only EffectiveDate is switched, and only for
            ' this write.
            If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing and turns any nothing date back into empty. A date that was already
        ''' nothing before serializing also ends up empty.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' This check does not know which dates OnSerializingMethod switched. A date that was
            ' already nothing before the write is also turned into empty here, so serializing an
            ' object can change what its getters return.
            If m_GuaranteedRatePeriodEffectiveDate.IsNothing Then m_GuaranteedRatePeriodEffectiveDate.SetToEmpty()
            ' Runs in the same order as the checks in OnSerializingMethod. Each date is restored
            ' only if it is still nothing once writing has finished.
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Incoming dates in the nothing state are normalised to empty. Callers then see the same
        ''' representation whether the object was built locally or received.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' The serializer finds these hooks by their attributes whatever their access, so
            ' Friend keeps them off the public surface without stopping them from running. After
            ' both checks, neither date on a received object is left in the nothing state.
            If m_GuaranteedRatePeriodEffectiveDate.IsNothing Then m_GuaranteedRatePeriodEffectiveDate.SetToEmpty()
            ' EffectiveDate is normalised separately from GuaranteedRatePeriodEffectiveDate. A
            ' received object where only one date was nothing still ends with both in the empty or
            ' set state.
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
        End Sub
#End Region

    End Class

End Namespace
