' Carries a XamlRule to save, keyed by CustomerId, ModuleId, RevisionNum,
' TargetProductTypeVersionId, DispositionId, CompanyId, StateId and LobId; Request wraps it as the
' message body.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine.Common.Objects

Namespace DiamondComposerService.RuleEngineSaveXamlRule

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
		Public Property CustomerId() As Short

		<DataMember(Name:="ModuleId", EmitDefaultValue:=False)> _
		Public Property ModuleId() As Integer

		''' <summary>
		''' These three -1 defaults are always emitted, but a deserialized instance holds 0, since
		''' the serializer does not run initializers.
		''' </summary>
		<DataMember(Name:="RevisionNum", EmitDefaultValue:=True)> _
	 Public Property RevisionNum() As Integer = -1

		<DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=True)> _
	   Public Property TargetProductTypeVersionId() As Integer = -1

		<DataMember(Name:="DispositionId", EmitDefaultValue:=True)> _
	Public Property DispositionId() As Short = -1

		''' <summary>
		''' Omitted when Nothing.
		''' </summary>
		<DataMember(Name:="XamlRule", EmitDefaultValue:=False)> _
	   Public Property XamlRule() As RuleData.XamlRule

		''' <summary>
		''' CompanyId, StateId and LobId are each dropped when 0.
		''' </summary>
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
 Public Property CompanyId() As Integer

		<DataMember(Name:="StateId", EmitDefaultValue:=False)> _
Public Property StateId() As Integer

		<DataMember(Name:="LobId", EmitDefaultValue:=False)> _
   Public Property LobId() As Integer

	End Class

	<MessageContract(WrapperName:="RuleEngineSaveXamlRule.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
