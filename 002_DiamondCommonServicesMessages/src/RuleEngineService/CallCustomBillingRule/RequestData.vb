' Carries the inputs for running a custom billing rule: a billing transaction, the rule id and the
' version id. The serializer reads and writes the private fields tagged as data members. Each
' public property only stores to or returns its field. Because each Name string is set on the
' field, renaming a property leaves the wire format unchanged, while changing a Name string
' changes it.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy

Namespace RuleEngineService.CallCustomBillingRule

    ''' <summary>
    ''' Listing these policy types lets the data contract serializer accept their instances wherever
    ''' the message graph declares a base type or Object. An instance of a type absent from the list
    ''' makes serialization fail, so a new such type has to be added here.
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
        ''' With EmitDefaultValue False, a Nothing transaction is left out of the message and
        ''' deserializes back to Nothing on the receiving side.
        ''' </summary>
        <DataMember(Name:="TransactionData", EmitDefaultValue:=False)> _
        Private m_TransactionData As Objects.Billing.TransactionData

        ''' <summary>
        ''' Zero is the Integer default, so a RuleId of 0 is not written at all and reads back as 0.
        ''' An unset id and an explicit 0 look the same to the receiver.
        ''' </summary>
        <DataMember(Name:="RuleId", EmitDefaultValue:=False)> _
        Private m_RuleId As Integer

        ''' <summary>
        ''' The same rule applies here: a VersionId of 0 is omitted from the message.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Private m_VersionId As Integer

        Public Property TransactionData As Objects.Billing.TransactionData
            Get
                Return m_TransactionData
            End Get
            Set(value As Objects.Billing.TransactionData)
                m_TransactionData = value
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
