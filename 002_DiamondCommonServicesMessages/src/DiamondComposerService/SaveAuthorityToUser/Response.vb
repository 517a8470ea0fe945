' Defines the SaveAuthorityToUser reply with one Success flag.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.SaveAuthorityToUser

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Omitted when False, so an absent flag deserializes as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Public Property Success() As Boolean

	End Class

	<MessageContract(WrapperName:="SaveAuthorityToUser.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
