' Defines the DeleteModule request message, wrapping a RequestData that holds one module id.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace DiamondComposerService.DeleteModule

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A ModuleId of 0 is not written to the wire.
		''' </summary>
		<DataMember(Name:="ModuleId", EmitDefaultValue:=False)> _
		Public Property ModuleId() As Integer

	End Class

	<MessageContract(WrapperName:="DeleteModule.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
