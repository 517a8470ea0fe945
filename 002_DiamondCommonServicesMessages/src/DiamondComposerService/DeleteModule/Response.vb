' Defines the DeleteModule reply, whose data carries one Success flag.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.DeleteModule

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' False is omitted from the payload, and an absent flag reads back as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
	   Public Property Success() As Boolean
	End Class

	<MessageContract(WrapperName:="DeleteModule.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
