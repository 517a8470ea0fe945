' Returns one DiamondModuleVersion for the LoadCurrentModuleVersion call.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.LoadCurrentModuleVersion

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Nothing is omitted from the payload, so the receiver also gets Nothing when no version
		''' is set.
		''' </summary>
		<DataMember(Name:="DiamondModuleVersion", EmitDefaultValue:=False)> _
	   Public Property DiamondModuleVersion() As DiamondModuleVersion

	End Class

	<MessageContract(WrapperName:="LoadCurrentModuleVersion.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
