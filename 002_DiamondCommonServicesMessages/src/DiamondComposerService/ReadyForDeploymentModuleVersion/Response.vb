' Returns a DiamondModuleVersion together with a Success flag.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.ReadyForDeploymentModuleVersion

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Both members are omitted at their defaults, so a reply with neither reads as Nothing and
		''' False.
		''' </summary>
		<DataMember(Name:="DiamondModuleVersion", EmitDefaultValue:=False)> _
		 Public Property DiamondModuleVersion() As DiamondModuleVersion

		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Public Property Success() As Boolean
	End Class

	''' <summary>
	''' The body element is named ReadyForDeploymentModuleVersion.Response.
	''' </summary>
	<MessageContract(WrapperName:="ReadyForDeploymentModuleVersion.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
