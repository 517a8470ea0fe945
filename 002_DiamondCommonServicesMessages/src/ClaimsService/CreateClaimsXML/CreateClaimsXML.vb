' Pairs the CreateClaimsXML request and response envelopes. Each wraps its own typed data body
' through the shared generic base classes.
Imports System.ServiceModel

Namespace ClaimsService.CreateClaimsXML
	<MessageContract(WrapperName:="CreateClaimsXML.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	<MessageContract(WrapperName:="CreateClaimsXML.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

End Namespace
