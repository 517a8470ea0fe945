' Defines the AcceptToken message pair: the request data carries a client token, a nonce and a
' payload, and the response data adds nothing to its base.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CreditCardService.AcceptToken
	<DataContract> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' No EmitDefaultValue is set here, so a Nonce of zero and Nothing strings are still
		''' written.
		''' </summary>
		<DataMember()>
		Public Property ClientToken As String

		<DataMember()>
		Public Property Nonce As Integer

		<DataMember()>
		Public Property Payload As String
	End Class

	<DataContract> _
	Public Class ResponseData
		Inherits ResponseDataBase

	End Class

	<MessageContract(WrapperName := "AcceptToken.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName := "AcceptToken.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
