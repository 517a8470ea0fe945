' Reports whether the custom billing rule call succeeded, as a single flag kept in a private data
' member behind a pass-through property. It declares the same policy known types as the request,
' so instances of those types are also accepted wherever this response's graph declares a base
' type or Object.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy

Namespace RuleEngineService.CallCustomBillingRule

    <KnownType(GetType(PolicyLevel))>
    <KnownType(GetType(LOB))>
    <KnownType(GetType(Driver))>
    <KnownType(GetType(Vehicle))>
    <KnownType(GetType(Applicant))>
    <KnownType(GetType(Location))>
    <KnownType(GetType(PriorCarrier))>
    <KnownType(GetType(FilingInfo))>
    <KnownType(GetType(PersonalInjuryProtection))>
    <KnownType(GetType(GaragedAddress))>
    <KnownType(GetType(ResidenceInfo))>
    <KnownType(GetType(AccidentViolation))>
    <KnownType(GetType(InsAcreage))>
    <KnownType(GetType(AdditionalInsured))>
    <KnownType(GetType(AdditionalInterest))>
    <KnownType(GetType(BarnBuilding))>
    <KnownType(GetType(Objects.Coverage))>
    <KnownType(GetType(Objects.ThirdParty.CreditScore))>
    <KnownType(GetType(Employment))>
    <KnownType(GetType(Exclusion))>
    <KnownType(GetType(FilingInfo))>
    <KnownType(GetType(HomeBasedBusiness))>
    <KnownType(GetType(HouseholdMember))>
    <KnownType(GetType(Employment))>
    <KnownType(GetType(Image))>
    <KnownType(GetType(InlandMarine))>
    <KnownType(GetType(LossHistory))>
    <KnownType(GetType(Modifier))>
    <KnownType(GetType([Operator]))>
    <KnownType(GetType(PersonalInjuryProtection))>
    <KnownType(GetType(PolicyLevel))>
    <KnownType(GetType(RvWatercraft))>
    <KnownType(GetType(ScheduledItem))>
    <KnownType(GetType(SectionCoverage))>
    <KnownType(GetType(PolicyUnderwriting))>
    <KnownType(GetType(UnderlyingPolicy))>
    <KnownType(GetType(Trailer))>
    <KnownType(GetType(ScheduledCoverageAndCoverageCollection))>
    <KnownType(GetType(ScheduledCoverageCollectionAndCoverageCollection))>
    <KnownType(GetType(Inspection))>
    <DataContract()> _
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' Because EmitDefaultValue is False, a False result is left out of the message entirely.
        ''' The receiver still reads False because that is the Boolean default, so only True is ever
        ''' actually written.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        ''' <summary>
        ''' An absent flag and an explicit False both deserialize to False, so callers cannot tell
        ''' them apart and should treat them the same.
        ''' </summary>
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

End Namespace
