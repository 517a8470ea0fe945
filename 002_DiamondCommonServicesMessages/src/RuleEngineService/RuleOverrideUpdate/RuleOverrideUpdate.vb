' Declares WCF messages that submit one RuleOverride entry with an OverrideActionType and context
' fields (type name, unit number, package part number). The response returns a Boolean Result.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.RuleEngine

Namespace RuleEngineService.RuleOverrideUpdate

	''' <summary>
	''' KnownType lets the DataContractSerializer read a PolicyRuleOverride instance where it
	''' appears in the request graph, such as in Entry, whose declared type is RuleOverride.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(PolicyRuleOverride))>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Members without a Name serialize under their property names. With EmitDefaultValue
		''' False, a zero enum or PackagePartNum is omitted and reads back as 0.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property ActionTypeId As Enums.RuleEngine.OverrideActionType

		<DataMember(EmitDefaultValue:=False)>
		Public Property Entry As Common.Objects.RuleEngine.RuleOverride

		<DataMember(EmitDefaultValue:=False)>
		Public Property TypeName As String

		<DataMember(EmitDefaultValue:=False)>
		Public Property UnitNumber As String

		<DataMember(EmitDefaultValue:=False)>
		Public Property PackagePartNum As Integer

	End Class

	<DataContract()>
	<KnownType(GetType(PolicyRuleOverride))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(EmitDefaultValue:=False)>
		Public Property Result As Boolean

	End Class


	<MessageContract(WrapperName:="RuleOverrideUpdate.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="RuleOverrideUpdate.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
