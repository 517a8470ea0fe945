' Declares the envelopes for loading salvage auctions. Both sides carry a claim control vehicle in
' their data bodies through the generic base classes.
Imports System.ServiceModel

Namespace ClaimsService.LoadSalvageAuctions
	'*******************************************************************************
	' ServiceContract: ClaimsService
	' Version:		1.0
	' Method:		LoadSalvageAuctions
	'*******************************************************************************
	<MessageContract(WrapperName:="LoadSalvageAuctions.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	''' <summary>
	''' The response envelope wraps the vehicle that is returned.
	''' </summary>
	<MessageContract(WrapperName:="LoadSalvageAuctions.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
End Namespace
