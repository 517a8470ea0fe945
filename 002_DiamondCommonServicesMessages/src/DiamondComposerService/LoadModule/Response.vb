' Returns a single DiamondModule for the LoadModule call.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.LoadModule

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Omitted when Nothing, so an unset module and a missing payload member both read as
		''' Nothing.
		''' </summary>
		<DataMember(Name:="DiamondModule", EmitDefaultValue:=False)> _
	   Public Property DiamondModule() As DiamondModule

	End Class

	<MessageContract(WrapperName:="LoadModule.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
