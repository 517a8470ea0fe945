Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace RuleEngineService.TestRule

	''' <summary>
	''' EvalObject and ImageEvalObject are declared As Object, so these KnownType entries decide
	''' which policy objects can travel in them. An object of an unlisted type fails serialization.
	''' New evaluation types must be listed here and, if they are returned, on ResponseData too.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicyLevel))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.LOB))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Driver))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Vehicle))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Applicant))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Location))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PriorCarrier))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.FilingInfo))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PersonalInjuryProtection))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.GaragedAddress))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.ResidenceInfo))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.AccidentViolation))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.InsAcreage))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.AdditionalInsured))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.AdditionalInterest))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.BarnBuilding))>
	<KnownType(GetType(Coverage))>
	<KnownType(GetType(ThirdParty.CreditScore))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Employment))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Exclusion))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.FilingInfo))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.HomeBasedBusiness))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.HouseholdMember))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Employment))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Image))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.InlandMarine))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.LossHistory))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Modifier))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Operator))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PersonalInjuryProtection))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicyLevel))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.RvWatercraft))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.ScheduledItem))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.SectionCoverage))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicyUnderwriting))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.UnderlyingPolicy))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Trailer))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.ScheduledCoverageAndCoverageCollection))>
    <KnownType(GetType(Global.Diamond.Common.Objects.Policy.ScheduledCoverageCollectionAndCoverageCollection))>
    <KnownType(GetType(Global.Diamond.Common.Objects.Policy.Inspection))>
    <KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicyHolder))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.LossHistoryDetail))>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A RuleId or UserCategoryId of 0 is left out of the message, and the service sees 0 in
		''' both cases.
		''' </summary>
		<DataMember(Name:="RuleId", EmitDefaultValue:=False)>
		Public Property RuleId As Integer

		''' <summary>
		''' Because the declared type is Object, the serializer writes the runtime type name
		''' alongside the data. The receiver rebuilds that type only if it is in the KnownType list
		''' above. A derived class of a listed type is not covered unless it is listed itself, so
		''' assigning one fails at serialization time rather than arriving as its base type. A
		''' Nothing value is omitted and read back as Nothing.
		''' </summary>
		<DataMember(Name:="EvalObject", EmitDefaultValue:=False)>
		Public Property EvalObject As Object

		''' <summary>
		''' This member resolves against the same KnownType list as EvalObject. ResponseData has no
		''' matching member, so whatever is placed here travels only from caller to service and
		''' never comes back. A caller needing changes made to this object will not see them. When
		''' Nothing, it is left out of the message.
		''' </summary>
		<DataMember(Name:="ImageEvalObject", EmitDefaultValue:=False)>
		Public Property ImageEvalObject As Object

		''' <summary>
		''' No Order is set on any member, so the serializer writes the base class members first and
		''' then these by Name in ordinal order: DiamondValidation, EvalObject, ImageEvalObject,
		''' RuleId, UserCategoryId. Renaming a member through Name changes both its element name and
		''' its position, and existing clients expecting the old order or name stop matching.
		''' </summary>
		<DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)>
		Public Property UserCategoryId As Integer

		''' <summary>
		''' Unlike the two Object members, this property has a concrete declared type. It needs no
		''' KnownType entry unless an instance of a derived class is assigned, and then that class
		''' would have to be listed too. When Nothing, it is omitted and the service receives
		''' Nothing, not an empty instance.
		''' </summary>
		<DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
		Public Property DiamondValidation As Objects.DiamondValidation

	End Class

	''' <summary>
	''' The returned EvalObject must be one of the types listed here. LossHistoryDetail appears only
	''' on RequestData, so an EvalObject of that runtime type can be sent but not returned.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicyLevel))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.LOB))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Driver))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Vehicle))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Applicant))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Location))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PriorCarrier))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.FilingInfo))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PersonalInjuryProtection))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.GaragedAddress))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.ResidenceInfo))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.AccidentViolation))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.InsAcreage))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.AdditionalInsured))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.AdditionalInterest))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.BarnBuilding))>
	<KnownType(GetType(Coverage))>
	<KnownType(GetType(ThirdParty.CreditScore))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Employment))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Exclusion))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.FilingInfo))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.HomeBasedBusiness))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.HouseholdMember))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Employment))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Image))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.InlandMarine))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.LossHistory))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Modifier))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Operator))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PersonalInjuryProtection))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicyLevel))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.RvWatercraft))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.ScheduledItem))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.SectionCoverage))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicyUnderwriting))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.UnderlyingPolicy))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Trailer))>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.ScheduledCoverageAndCoverageCollection))>
    <KnownType(GetType(Global.Diamond.Common.Objects.Policy.ScheduledCoverageCollectionAndCoverageCollection))>
    <KnownType(GetType(Global.Diamond.Common.Objects.Policy.Inspection))>
    <KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicyHolder))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A False Success is omitted and read back as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Public Property Success As Boolean

		''' <summary>
		''' This member shares its element name with RequestData.EvalObject but is checked against
		''' this class's own KnownType list. If the service returns an object whose runtime type is
		''' missing from that list, the response fails to serialize and no reply is sent. A Nothing
		''' result is omitted, so the caller cannot tell a returned Nothing from an absent member.
		''' </summary>
		<DataMember(Name:="EvalObject", EmitDefaultValue:=False)>
		Public Property EvalObject As Object

		''' <summary>
		''' This is carried back separately from Success. Since a False Success is omitted, a caller
		''' reading a response should check this object and Success together. Neither one alone can
		''' show whether a missing value was sent as a default or not sent at all. When Nothing, it
		''' is omitted and read back as Nothing.
		''' </summary>
		<DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
		Public Property DiamondValidation As Objects.DiamondValidation

	End Class

	''' <summary>
	''' WrapperName fixes the body element name, so changing it breaks existing clients of TestRule.
	''' </summary>
	<MessageContract(WrapperName:="TestRule.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	''' <summary>
	''' The response wrapper name follows the same pattern as the request, "TestRule." plus the
	''' direction. Both names must stay in step with what deployed clients expect, because changing
	''' either one breaks that side of the exchange. The typed body comes through ResponseBase(Of
	''' ResponseData), so members added to ResponseData reach the wire without changes here.
	''' </summary>
	<MessageContract(WrapperName:="TestRule.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
