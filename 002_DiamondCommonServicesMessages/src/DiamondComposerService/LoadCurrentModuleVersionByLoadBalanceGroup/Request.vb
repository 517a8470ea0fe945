' Carries CustomerId, ModuleId and LoadBalanceGroupId for a current-version lookup.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace DiamondComposerService.LoadCurrentModuleVersionByLoadBalanceGroup

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' CustomerId is Integer here, not Short as in the other requests, and 0 is omitted rather
		''' than -1 being sent.
		''' </summary>
		<DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
		Public Property CustomerId() As Integer

		<DataMember(Name:="ModuleId", EmitDefaultValue:=False)> _
		Public Property ModuleId() As Integer

		''' <summary>
		''' A 0 group id is not written.
		''' </summary>
		<DataMember(Name:="LoadBalanceGroupId", EmitDefaultValue:=False)> _
		Public Property LoadBalanceGroupId() As Integer

	End Class

	<MessageContract(WrapperName:="LoadCurrentModuleVersionByLoadBalanceGroup.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
