' Carries CustomerId, ModuleId, TargetProductTypeVersionId, DispositionId, RevisionNum and
' UsePublishedDevelopment for the ReadyForDeploymentModuleVersion message.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace DiamondComposerService.ReadyForDeploymentModuleVersion

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
		 Public Property CustomerId() As Short

		<DataMember(Name:="ModuleId", EmitDefaultValue:=False)> _
		 Public Property ModuleId() As Short

		''' <summary>
		''' Always sent; -1 holds only for instances made with New.
		''' </summary>
		<DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=True)> _
		Public Property TargetProductTypeVersionId() As Integer = -1

		<DataMember(Name:="DispositionId", EmitDefaultValue:=True)> _
		  Public Property DispositionId() As Short = -1

		''' <summary>
		''' Unlike the other requests, RevisionNum has no -1 default and is omitted when 0.
		''' </summary>
		<DataMember(Name:="RevisionNum", EmitDefaultValue:=False)> _
		 Public Property RevisionNum() As Integer

		''' <summary>
		''' The False initializer equals the Boolean default, so it changes nothing and False is
		''' never written.
		''' </summary>
		<DataMember(Name:="UsePublishedDevelopment", EmitDefaultValue:=False)> _
		 Public Property UsePublishedDevelopment() As Boolean = False
	End Class

	<MessageContract(WrapperName:="ReadyForDeploymentModuleVersion.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
