' Returns the DiamondModuleVersion found for the load-balance-group lookup.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.LoadCurrentModuleVersionByLoadBalanceGroup

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Omitted when Nothing, and an absent member reads back as Nothing.
		''' </summary>
		<DataMember(Name:="DiamondModuleVersion", EmitDefaultValue:=False)> _
	   Public Property DiamondModuleVersion() As DiamondModuleVersion

	End Class

	''' <summary>
	''' The body element is named LoadCurrentModuleVersionByLoadBalanceGroup.Response.
	''' </summary>
	<MessageContract(WrapperName:="LoadCurrentModuleVersionByLoadBalanceGroup.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
