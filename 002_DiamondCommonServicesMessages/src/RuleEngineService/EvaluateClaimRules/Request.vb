' Defines the WCF message and data contracts for evaluating a set of claim rules against one or
' more objects. A caller fills RequestData with criteria, a trigger code, the rule ids to run,
' version and date context, and the objects to evaluate, optionally with a prior and an image
' object. The request is wrapped in Request, and the reply is a Response whose ResponseData holds
' a Success flag and an evaluated object. Several members are typed Object, so the concrete type
' assigned at runtime must be among the class's KnownType entries for the serializer to write or
' read it. Serialized state lives in the DataMember fields and one auto-property, while the other
' properties only pass values through.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.PolicyExpansion
Namespace RuleEngineService.EvaluateClaimRules

  ''' <summary>
  ''' This list matters because PriorEvalObject, EvalObject, ImageEvalObject and the items of
  ''' EvalObjects are declared as Object. The serializer records the runtime type in the message and
  ''' accepts only types listed here or otherwise known to it. For example, assigning a Vehicle to
  ''' EvalObject works because Vehicle is listed, while an unlisted type fails when the message is
  ''' serialized. This list matches the CallCustomClaimRule one plus LossHistoryDetail.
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
  <KnownType(GetType(Diamond.Common.Objects.Policy.LossHistoryDetail))>
  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Element names are fixed by Name, so they survive field renames. EmitDefaultValue False drops
    ''' members at their default, so a Nothing Criteria, a False IsPackagePolicy and a 0 Trigger are
    ''' not sent and are read back as those defaults.
    ''' </summary>
    <DataMember(Name:="Criteria", EmitDefaultValue:=False)> _
    Private m_Criteria As Criteria
    <DataMember(Name:="IsPackagePolicy", EmitDefaultValue:=False)> _
    Private m_IsPackagePolicy As Boolean
    ''' <summary>
    ''' A Trigger of 0 is never sent and arrives as 0, so 0 cannot be distinguished from a trigger
    ''' that was never set.
    ''' </summary>
    <DataMember(Name:="Trigger", EmitDefaultValue:=False)> _
    Private m_Trigger As Integer
    ''' <summary>
    ''' PriorEvalObject and EvalObject are typed Object. Whatever is assigned must be a KnownType of
    ''' this class, or a type the serializer already knows, for the message to serialize.
    ''' </summary>
    <DataMember(Name:="PriorEvalObject", EmitDefaultValue:=False)> _
    Private m_PriorEvalObject As Object
    <DataMember(Name:="EvalObject", EmitDefaultValue:=False)> _
    Private m_EvalObject As Object
    Public Property Criteria() As Criteria
      Get
        Return m_Criteria
      End Get
      Set(ByVal value As Criteria)
        m_Criteria = value
      End Set
    End Property
    Public Property IsPackagePolicy() As Boolean
      Get
        Return m_IsPackagePolicy
      End Get
      Set(ByVal value As Boolean)
        m_IsPackagePolicy = value
      End Set
    End Property
    Public Property Trigger() As Integer
      Get
        Return m_Trigger
      End Get
      Set(ByVal value As Integer)
        m_Trigger = value
      End Set
    End Property
    Public Property PriorEvalObject() As Object
      Get
        Return m_PriorEvalObject
      End Get
      Set(ByVal value As Object)
        m_PriorEvalObject = value
      End Set
    End Property
    Public Property EvalObject() As Object
      Get
        Return m_EvalObject
      End Get
      Set(ByVal value As Object)
        m_EvalObject = value
      End Set
    End Property
    ''' <summary>
    ''' Unlike the other members, this is an auto-property marked directly. The serializer goes
    ''' through its getter and setter, and the element name is the property name, EvalObjects. Each
    ''' item is Object-typed and follows the same known-type rule as EvalObject.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)> _
    Public Property EvalObjects As IEnumerable(Of Object)
    ''' <summary>
    ''' This is a third Object-typed slot alongside EvalObject and PriorEvalObject, with the same
    ''' known-type requirement; it is omitted when Nothing.
    ''' </summary>
    <DataMember(Name:="ImageEvalObject", EmitDefaultValue:=False)>
    Private m_ImageEvalObject As Object
    Public Property ImageEvalObject() As Object
      Get
        Return m_ImageEvalObject
      End Get
      Set(ByVal value As Object)
        m_ImageEvalObject = value
      End Set
    End Property
    ''' <summary>
    ''' A Nothing list is omitted, but an empty list is not the default and is sent as an empty
    ''' element. The receiver can therefore tell an empty selection of rule ids from no selection at
    ''' all.
    ''' </summary>
    <DataMember(Name:="RuleIds", EmitDefaultValue:=False)> _
    Private m_RuleIds As List(Of Integer)
    Public Property RuleIds() As List(Of Integer)
      Get
        Return m_RuleIds
      End Get
      Set(ByVal value As List(Of Integer))
        m_RuleIds = value
      End Set
    End Property

    ''' <summary>
    ''' Version, PolicyStartDate and LossDate use types from other libraries. With EmitDefaultValue
    ''' False, each is left out only when it holds its type's default value.
    ''' </summary>
    <DataMember(Name:="Version", EmitDefaultValue:=False)> _
    Private m_Version As Diamond.Common.StaticDataManager.Objects.SystemData.TransactionVersion
    Public Property Version() As Diamond.Common.StaticDataManager.Objects.SystemData.TransactionVersion
      Get
        Return m_Version
      End Get
      Set(ByVal value As Diamond.Common.StaticDataManager.Objects.SystemData.TransactionVersion)
        m_Version = value
      End Set
    End Property

    <DataMember(Name:="PolicyStartDate", EmitDefaultValue:=False)> _
    Private m_PolicyStartDate As InsDateTime
    Public Property PolicyStartDate() As InsDateTime
      Get
        Return m_PolicyStartDate
      End Get
      Set(ByVal value As InsDateTime)
        m_PolicyStartDate = value
      End Set
    End Property

    <DataMember(Name:="LossDate", EmitDefaultValue:=False)> _
    Private m_LossDate As InsDateTime
    Public Property LossDate() As InsDateTime
      Get
        Return m_LossDate
      End Get
      Set(ByVal value As InsDateTime)
        m_LossDate = value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' ResponseData carries the same list as RequestData, so the Object-typed EvalObject it returns
  ''' accepts the same concrete types the request could send.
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
  <KnownType(GetType(Diamond.Common.Objects.Policy.LossHistoryDetail))>
  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region "Declarations"
    ''' <summary>
    ''' A Success of False is not written and reads back as False, so only a True result appears in
    ''' the message.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean
    ''' <summary>
    ''' The service's evaluated object travels back here as Object. It must be of a type in this
    ''' class's KnownType list to be serialized back to the caller, and a Nothing value is simply
    ''' omitted.
    ''' </summary>
    <DataMember(Name:="EvalObject", EmitDefaultValue:=False)>
    Private m_EvalObject As Object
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

    Public Property EvalObject() As Object
      Get
        Return m_EvalObject
      End Get
      Set(ByVal value As Object)
        m_EvalObject = value
      End Set
    End Property
#End Region

  End Class

  ''' <summary>
  ''' WrapperName names the wrapper element of the message body. The generic argument ties this
  ''' message to this namespace's RequestData, which is distinct from the same-named class in
  ''' CallCustomClaimRule.
  ''' </summary>
  <MessageContract(WrapperName:="EvaluateClaimRules.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  ''' <summary>
  ''' The response wrapper binds to this namespace's ResponseData, which adds the returned
  ''' EvalObject to the Success flag.
  ''' </summary>
  <MessageContract(WrapperName:="EvaluateClaimRules.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
