' Declares the ProcessEOPSubro request and response envelopes, each carrying its typed body.
Imports System.ServiceModel

Namespace ClaimsService.ProcessEOPSubro
	<MessageContract(WrapperName:="ProcessEOPSubro.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	<MessageContract(WrapperName:="ProcessEOPSubro.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
End Namespace
