' Returns a DiamondModuleVersion and a Success flag for ReleaseModuleVersion.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.ReleaseModuleVersion

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Left out when Nothing.
		''' </summary>
		<DataMember(Name:="DiamondModuleVersion", EmitDefaultValue:=False)> _
	   Public Property DiamondModuleVersion() As DiamondModuleVersion

		''' <summary>
		''' False is not written, so an omitted flag deserializes as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
	   Public Property Success() As Boolean
	End Class

	<MessageContract(WrapperName:="ReleaseModuleVersion.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
