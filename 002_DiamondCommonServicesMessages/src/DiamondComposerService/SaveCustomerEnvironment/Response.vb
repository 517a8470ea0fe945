' Defines the SaveCustomerEnvironment reply, which reports only a Success flag.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace DiamondComposerService.SaveCustomerEnvironment

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' False is never written to the payload.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Public Property Success() As Boolean

	End Class

	<MessageContract(WrapperName:="SaveCustomerEnvironment.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
