' Carries one ModuleId for the LoadModule message.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace DiamondComposerService.LoadModule

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Integer id; 0 is left out of the serialized data.
		''' </summary>
		<DataMember(Name:="ModuleId", EmitDefaultValue:=False)> _
		Public Property ModuleId() As Integer

	End Class

	<MessageContract(WrapperName:="LoadModule.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
