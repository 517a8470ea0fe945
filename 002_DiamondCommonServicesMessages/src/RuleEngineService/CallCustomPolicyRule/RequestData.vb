' Carries the inputs for running a custom policy rule: a policy image plus the rule id and version
' id. The serializer works on the private fields tagged as data members. Each public property
' simply passes through to its field, so only the Name strings fix the element names on the wire.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy

Namespace RuleEngineService.CallCustomPolicyRule

    ''' <summary>
    ''' These policy types are registered so the serializer accepts their instances wherever the
    ''' graph declares a base type or Object. Sending an instance of an unlisted type makes
    ''' serialization fail.
    ''' </summary>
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
    Public Class RequestData : Inherits RequestDataBase

#Region "Properties"

        ''' <summary>
        ''' A Nothing image is omitted from the message because of EmitDefaultValue False, and it
        ''' reads back as Nothing.
        ''' </summary>
        <DataMember(Name:="ImageObject", EmitDefaultValue:=False)> _
        Private m_ImageObject As Objects.Policy.Image

        ''' <summary>
        ''' An Integer of 0 is the default value and is not emitted, so a RuleId of 0 and a missing
        ''' RuleId arrive identically.
        ''' </summary>
        <DataMember(Name:="RuleId", EmitDefaultValue:=False)> _
        Private m_RuleId As Integer

        ''' <summary>
        ''' The same holds for VersionId: a value of 0 is dropped from the message and reads back as
        ''' 0.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Private m_VersionId As Integer

        Public Property ImageObject As Objects.Policy.Image
            Get
                Return m_ImageObject
            End Get
            Set(value As Objects.Policy.Image)
                m_ImageObject = value
            End Set
        End Property

        Public Property RuleId As Integer
            Get
                Return m_RuleId
            End Get
            Set(value As Integer)
                m_RuleId = value
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
