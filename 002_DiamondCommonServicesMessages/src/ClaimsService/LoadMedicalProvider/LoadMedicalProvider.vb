' Declares the envelopes for loading a single medical provider. The request carries the provider
' id and the response carries the provider, both through the generic base classes.
Imports System.ServiceModel

Namespace ClaimsService.LoadMedicalProvider
	'*******************************************************************************
	' ServiceContract: ClaimsService
	' Version:		1.0
	' Method:		LoadMedicalProvider
	'*******************************************************************************
	<MessageContract(WrapperName:="LoadMedicalProvider.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	''' <summary>
	''' The response envelope pairs with the request above under a matching wrapper name.
	''' </summary>
	<MessageContract(WrapperName:="LoadMedicalProvider.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

End Namespace
