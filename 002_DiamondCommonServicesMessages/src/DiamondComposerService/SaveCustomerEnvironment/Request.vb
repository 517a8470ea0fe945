' Sends one CustomerEnvironment object to the SaveCustomerEnvironment call.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.SaveCustomerEnvironment

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Not written when Nothing; the receiver then sees Nothing.
		''' </summary>
		<DataMember(Name:="Environment", EmitDefaultValue:=False)> _
		Public Property Environment() As CustomerEnvironment

	End Class

	<MessageContract(WrapperName:="SaveCustomerEnvironment.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
