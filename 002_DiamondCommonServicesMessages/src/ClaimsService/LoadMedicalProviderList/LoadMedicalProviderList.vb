' Declares the envelopes for loading a list of medical providers. Each envelope carries its typed
' body through the generic base classes.
Imports System.ServiceModel

Namespace ClaimsService.LoadMedicalProviderList
	'*******************************************************************************
	' ServiceContract: ClaimsService
	' Version:		1.0
	' Method:		LoadMedicalProviderList
	'*******************************************************************************
	<MessageContract(WrapperName:="LoadMedicalProviderList.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	''' <summary>
	''' The response envelope returns the provider list under its own wrapper name.
	''' </summary>
	<MessageContract(WrapperName:="LoadMedicalProviderList.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

End Namespace
