' Defines the WCF message and data contracts for a call that runs a single claim rule. The caller
' fills RequestData with a claim control object, a loss date, and the rule and version numbers,
' then wraps it in Request. The reply is a Response whose ResponseData carries one Success flag.
' Both data classes list the same policy object types as known types, so the serializer recognises
' any of them wherever a base-typed member holds one. All serialized state lives in the private
' fields marked DataMember, and the public properties only read and write those fields.
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Namespace RuleEngineService.CallCustomClaimRule
  ''' <summary>
  ''' Each KnownType entry adds a concrete type that the DataContractSerializer will accept where a
  ''' member's declared type is a base class or Object. A runtime type that is neither listed here
  ''' nor otherwise known to the serializer makes serialization fail. ResponseData below carries the
  ''' same list, so both directions of this call accept the same types.
  ''' </summary>
  <KnownType(GetType(Diamond.Common.Objects.Policy.PolicyLevel))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.LOB))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Driver))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Vehicle))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Applicant))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Location))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.PriorCarrier))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.FilingInfo))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.PersonalInjuryProtection))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.GaragedAddress))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.ResidenceInfo))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.AccidentViolation))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.InsAcreage))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.AdditionalInsured))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.AdditionalInterest))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.BarnBuilding))>
  <KnownType(GetType(Diamond.Common.Objects.Coverage))>
  <KnownType(GetType(Diamond.Common.Objects.ThirdParty.CreditScore))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Employment))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Exclusion))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.FilingInfo))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.HomeBasedBusiness))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.HouseholdMember))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Employment))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Image))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.InlandMarine))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.LossHistory))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Modifier))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.[Operator]))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.PersonalInjuryProtection))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.PolicyLevel))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.RvWatercraft))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.ScheduledItem))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.SectionCoverage))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.PolicyUnderwriting))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.UnderlyingPolicy))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Trailer))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.ScheduledCoverageAndCoverageCollection))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.ScheduledCoverageCollectionAndCoverageCollection))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Inspection))>
  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

#Region "Declarations"
    ''' <summary>
    ''' The serializer reads and writes these private fields directly, not the properties. The Name
    ''' values fix the element names on the wire, so renaming a field leaves the contract unchanged,
    ''' while changing a Name changes what callers must send. With EmitDefaultValue False, a member
    ''' at its default (Nothing, 0, Date.MinValue) is left out of the message and comes back as that
    ''' same default on the other side.
    ''' </summary>
    <DataMember(Name:="ClaimControl", EmitDefaultValue:=False)> _
    Private m_ClaimControl As ClaimControl
    ''' <summary>
    ''' A LossDate that was never set is Date.MinValue, which is the default. It is therefore
    ''' omitted from the message, and the receiver sees Date.MinValue again.
    ''' </summary>
    <DataMember(Name:="LossDate", EmitDefaultValue:=False)> _
    Private m_LossDate As Date
    ''' <summary>
    ''' A RuleId or VersionId of 0 is not sent, so on the receiving side 0 cannot be told apart from
    ''' a value that was never assigned.
    ''' </summary>
    <DataMember(Name:="RuleId", EmitDefaultValue:=False)> _
    Private m_RuleId As Integer
    <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
    Private m_VersionId As Integer
#End Region

#Region "Properties"
    ''' <summary>
    ''' These are pass-through accessors with no validation. A Nothing ClaimControl or zero ids are
    ''' accepted here, omitted from the message, and read back as defaults.
    ''' </summary>
    Public Property ClaimControl() As ClaimControl
      Get
        Return m_ClaimControl
      End Get
      Set(ByVal value As ClaimControl)
        m_ClaimControl = value
      End Set
    End Property

    Public Property LossDate() As Date
      Get
        Return m_LossDate
      End Get
      Set(ByVal value As Date)
        m_LossDate = value
      End Set
    End Property

    Public Property RuleId() As Integer
      Get
        Return m_RuleId
      End Get
      Set(ByVal value As Integer)
        m_RuleId = value
      End Set
    End Property

    Public Property VersionId() As Integer
      Get
        Return m_VersionId
      End Get
      Set(ByVal value As Integer)
        m_VersionId = value
      End Set
    End Property
#End Region

  End Class

  <KnownType(GetType(Diamond.Common.Objects.Policy.PolicyLevel))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.LOB))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Driver))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Vehicle))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Applicant))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Location))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.PriorCarrier))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.FilingInfo))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.PersonalInjuryProtection))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.GaragedAddress))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.ResidenceInfo))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.AccidentViolation))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.InsAcreage))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.AdditionalInsured))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.AdditionalInterest))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.BarnBuilding))>
  <KnownType(GetType(Diamond.Common.Objects.Coverage))>
  <KnownType(GetType(Diamond.Common.Objects.ThirdParty.CreditScore))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Employment))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Exclusion))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.FilingInfo))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.HomeBasedBusiness))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.HouseholdMember))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Employment))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Image))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.InlandMarine))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.LossHistory))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Modifier))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.[Operator]))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.PersonalInjuryProtection))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.PolicyLevel))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.RvWatercraft))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.ScheduledItem))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.SectionCoverage))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.PolicyUnderwriting))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.UnderlyingPolicy))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Trailer))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.ScheduledCoverageAndCoverageCollection))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.ScheduledCoverageCollectionAndCoverageCollection))>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Inspection))>
  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region "Declarations"
    ''' <summary>
    ''' False is the default for a Boolean, so a failed result is omitted from the message and the
    ''' receiver reads the missing element as False. Only True is actually written to the wire.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean
#End Region

#Region "Public Properties"
    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(ByVal value As Boolean)
        m_Success = value
      End Set
    End Property

#End Region

  End Class

  ''' <summary>
  ''' WrapperName sets the name of the element that wraps the message body. The generic argument
  ''' ties this message to the RequestData class above, not to the same-named class of any other
  ''' operation.
  ''' </summary>
  <MessageContract(WrapperName:="CallCustomClaimRule.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  ''' <summary>
  ''' The response wrapper is named separately from the request, and its generic argument binds it
  ''' to this namespace's ResponseData with its single Success member.
  ''' </summary>
  <MessageContract(WrapperName:="CallCustomClaimRule.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
