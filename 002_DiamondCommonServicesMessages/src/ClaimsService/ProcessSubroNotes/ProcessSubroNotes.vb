' Declares the ProcessSubroNotes request and response envelopes, each carrying its typed body.
Imports System.ServiceModel

Namespace ClaimsService.ProcessSubroNotes
	<MessageContract(WrapperName:="ProcessSubroNotes.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	<MessageContract(WrapperName:="ProcessSubroNotes.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
End Namespace
