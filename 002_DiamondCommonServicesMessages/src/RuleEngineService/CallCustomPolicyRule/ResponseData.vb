' Returns a single success flag for the custom policy rule call, stored in a private data member
' and exposed through a pass-through property. It repeats the request's policy known-type list, so
' those types can also be serialized wherever this response's graph declares a base type or
' Object.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy

Namespace RuleEngineService.CallCustomPolicyRule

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
        ''' With EmitDefaultValue False, False is never written. The member appears on the wire only
        ''' when it is True, and its absence deserializes to False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        ''' <summary>
        ''' Receivers get False both when the rule reported failure and when the member was simply
        ''' absent, so the two cases must be handled alike.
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
