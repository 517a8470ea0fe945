' Filters module versions by CustomerId, ModuleId, TargetProductTypeVersionId, DispositionId and
' RevisionNum, with a ProductionAndForward switch.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace DiamondComposerService.LoadModuleVersionsWithoutChildren

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Each -1 default is always emitted, yet a deserialized instance starts these at 0 because
		''' the serializer skips initializers.
		''' </summary>
		<DataMember(Name:="CustomerId", EmitDefaultValue:=True)> _
		Public Property CustomerId() As Short = -1

		''' <summary>
		''' Short, so ModuleId tops out at 32767.
		''' </summary>
		<DataMember(Name:="ModuleId", EmitDefaultValue:=False)> _
		Public Property ModuleId() As Short

		<DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=True)> _
		Public Property TargetProductTypeVersionId() As Integer = -1

		<DataMember(Name:="DispositionId", EmitDefaultValue:=True)> _
		Public Property DispositionId() As Short = -1

		<DataMember(Name:="RevisionNum", EmitDefaultValue:=True)> _
		Public Property RevisionNum() As Integer = -1

		''' <summary>
		''' Only True is written; False and absent read the same.
		''' </summary>
		<DataMember(Name:="ProductionAndForward", EmitDefaultValue:=False)> _
	 Public Property ProductionAndForward() As Boolean

	End Class

	<MessageContract(WrapperName:="LoadModuleVersionsWithoutChildren.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
