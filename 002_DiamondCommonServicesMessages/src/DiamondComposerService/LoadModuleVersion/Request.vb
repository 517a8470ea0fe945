' Selects a module version by CustomerId, ModuleId, TargetProductTypeVersionId, DispositionId and
' RevisionNum, with UsersId alongside.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace DiamondComposerService.LoadModuleVersion

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The -1 defaults here are always sent but exist only on objects made with New;
		''' deserialized objects start at 0.
		''' </summary>
		<DataMember(Name:="CustomerId", EmitDefaultValue:=True)> _
		 Public Property CustomerId() As Short = -1

		''' <summary>
		''' ModuleId is Short, so ids above 32767 cannot be expressed; 0 is omitted.
		''' </summary>
		<DataMember(Name:="ModuleId", EmitDefaultValue:=False)> _
		Public Property ModuleId() As Short

		<DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=True)> _
		Public Property TargetProductTypeVersionId() As Integer = -1

		<DataMember(Name:="DispositionId", EmitDefaultValue:=True)> _
		Public Property DispositionId() As Short = -1

		<DataMember(Name:="RevisionNum", EmitDefaultValue:=True)> _
		Public Property RevisionNum() As Integer = -1

		<DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
		Public Property UsersId As Integer


	End Class

	<MessageContract(WrapperName:="LoadModuleVersion.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
