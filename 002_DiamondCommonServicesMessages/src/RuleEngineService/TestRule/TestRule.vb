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
	<KnownType(GetType(Policy.PolicyLevel))>
	<KnownType(GetType(Policy.LOB))>
	<KnownType(GetType(Policy.Driver))>
	<KnownType(GetType(Policy.Vehicle))>
	<KnownType(GetType(Policy.Applicant))>
	<KnownType(GetType(Policy.Location))>
	<KnownType(GetType(Policy.PriorCarrier))>
	<KnownType(GetType(Policy.FilingInfo))>
	<KnownType(GetType(Policy.PersonalInjuryProtection))>
	<KnownType(GetType(Policy.GaragedAddress))>
	<KnownType(GetType(Policy.ResidenceInfo))>
	<KnownType(GetType(Policy.AccidentViolation))>
	<KnownType(GetType(Policy.Acreage))>
	<KnownType(GetType(Policy.AdditionalInsured))>
	<KnownType(GetType(Policy.AdditionalInterest))>
	<KnownType(GetType(Policy.BarnBuilding))>
	<KnownType(GetType(Coverage))>
	<KnownType(GetType(ThirdParty.CreditScore))>
	<KnownType(GetType(Policy.Employment))>
	<KnownType(GetType(Policy.Exclusion))>
	<KnownType(GetType(Policy.FilingInfo))>
	<KnownType(GetType(Policy.HomeBasedBusiness))>
	<KnownType(GetType(Policy.HouseholdMember))>
	<KnownType(GetType(Policy.Employment))>
	<KnownType(GetType(Policy.Image))>
	<KnownType(GetType(Policy.InlandMarine))>
	<KnownType(GetType(Policy.LossHistory))>
	<KnownType(GetType(Policy.Modifier))>
	<KnownType(GetType(Policy.Operator))>
	<KnownType(GetType(Policy.PersonalInjuryProtection))>
	<KnownType(GetType(Policy.PolicyLevel))>
	<KnownType(GetType(Policy.RvWatercraft))>
	<KnownType(GetType(Policy.ScheduledItem))>
	<KnownType(GetType(Policy.SectionCoverage))>
	<KnownType(GetType(Policy.PolicyUnderwriting))>
	<KnownType(GetType(Policy.UnderlyingPolicy))>
	<KnownType(GetType(Policy.Trailer))>
	<KnownType(GetType(Policy.ScheduledCoverageAndCoverageCollection))>
    <KnownType(GetType(Policy.ScheduledCoverageCollectionAndCoverageCollection))>
    <KnownType(GetType(Policy.Inspection))>
    <KnownType(GetType(Policy.PolicyHolder))>
	<KnownType(GetType(Policy.LossHistoryDetail))>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A RuleId or UserCategoryId of 0 is left out of the message, and the service sees 0 in
		''' both cases.
		''' </summary>
		<DataMember(Name:="RuleId", EmitDefaultValue:=False)>
		Public Property RuleId As Integer

		<DataMember(Name:="EvalObject", EmitDefaultValue:=False)>
		Public Property EvalObject As Object

		<DataMember(Name:="ImageEvalObject", EmitDefaultValue:=False)>
		Public Property ImageEvalObject As Object

		<DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)>
		Public Property UserCategoryId As Integer

		<DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
		Public Property DiamondValidation As Objects.DiamondValidation

	End Class

	''' <summary>
	''' The returned EvalObject must be one of the types listed here. LossHistoryDetail appears only
	''' on RequestData, so an EvalObject of that runtime type can be sent but not returned.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Policy.PolicyLevel))>
	<KnownType(GetType(Policy.LOB))>
	<KnownType(GetType(Policy.Driver))>
	<KnownType(GetType(Policy.Vehicle))>
	<KnownType(GetType(Policy.Applicant))>
	<KnownType(GetType(Policy.Location))>
	<KnownType(GetType(Policy.PriorCarrier))>
	<KnownType(GetType(Policy.FilingInfo))>
	<KnownType(GetType(Policy.PersonalInjuryProtection))>
	<KnownType(GetType(Policy.GaragedAddress))>
	<KnownType(GetType(Policy.ResidenceInfo))>
	<KnownType(GetType(Policy.AccidentViolation))>
	<KnownType(GetType(Policy.Acreage))>
	<KnownType(GetType(Policy.AdditionalInsured))>
	<KnownType(GetType(Policy.AdditionalInterest))>
	<KnownType(GetType(Policy.BarnBuilding))>
	<KnownType(GetType(Coverage))>
	<KnownType(GetType(ThirdParty.CreditScore))>
	<KnownType(GetType(Policy.Employment))>
	<KnownType(GetType(Policy.Exclusion))>
	<KnownType(GetType(Policy.FilingInfo))>
	<KnownType(GetType(Policy.HomeBasedBusiness))>
	<KnownType(GetType(Policy.HouseholdMember))>
	<KnownType(GetType(Policy.Employment))>
	<KnownType(GetType(Policy.Image))>
	<KnownType(GetType(Policy.InlandMarine))>
	<KnownType(GetType(Policy.LossHistory))>
	<KnownType(GetType(Policy.Modifier))>
	<KnownType(GetType(Policy.Operator))>
	<KnownType(GetType(Policy.PersonalInjuryProtection))>
	<KnownType(GetType(Policy.PolicyLevel))>
	<KnownType(GetType(Policy.RvWatercraft))>
	<KnownType(GetType(Policy.ScheduledItem))>
	<KnownType(GetType(Policy.SectionCoverage))>
	<KnownType(GetType(Policy.PolicyUnderwriting))>
	<KnownType(GetType(Policy.UnderlyingPolicy))>
	<KnownType(GetType(Policy.Trailer))>
	<KnownType(GetType(Policy.ScheduledCoverageAndCoverageCollection))>
    <KnownType(GetType(Policy.ScheduledCoverageCollectionAndCoverageCollection))>
    <KnownType(GetType(Policy.Inspection))>
    <KnownType(GetType(Policy.PolicyHolder))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A False Success is omitted and read back as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Public Property Success As Boolean

		<DataMember(Name:="EvalObject", EmitDefaultValue:=False)>
		Public Property EvalObject As Object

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

	<MessageContract(WrapperName:="TestRule.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
