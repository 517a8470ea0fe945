' Defines the request for LoadAdvancedPayMethodTypes, which sends nothing beyond what
' RequestDataBase carries.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadAdvancedPayMethodTypes

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase


	End Class

	<MessageContract(WrapperName:="LoadAdvancedPayMethodTypes.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class


End Namespace
