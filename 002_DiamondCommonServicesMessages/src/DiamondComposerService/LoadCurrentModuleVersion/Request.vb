' Carries CustomerId and ModuleId for the LoadCurrentModuleVersion message.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace DiamondComposerService.LoadCurrentModuleVersion

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Always sent; -1 applies only to objects made with New, as the serializer does not run
		''' initializers.
		''' </summary>
		<DataMember(Name:="CustomerId", EmitDefaultValue:=True)> _
		 Public Property CustomerId() As Short = -1

		<DataMember(Name:="ModuleId", EmitDefaultValue:=False)> _
		Public Property ModuleId() As Integer

	End Class

	<MessageContract(WrapperName:="LoadCurrentModuleVersion.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
