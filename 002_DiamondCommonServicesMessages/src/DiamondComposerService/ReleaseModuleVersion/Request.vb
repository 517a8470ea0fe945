' Sends a whole DiamondModuleVersion, not ids, to the ReleaseModuleVersion call.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.ReleaseModuleVersion

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' If left Nothing, the member is not written and the receiver sees Nothing.
		''' </summary>
		<DataMember(Name:="DiamondModuleVersion", EmitDefaultValue:=False)> _
	   Public Property DiamondModuleVersion() As DiamondModuleVersion

	End Class

	<MessageContract(WrapperName:="ReleaseModuleVersion.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
