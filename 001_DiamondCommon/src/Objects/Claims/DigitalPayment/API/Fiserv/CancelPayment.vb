' Contracts for cancelling a payment: the request sends only a description, and the Response adds
' transactionId and transactionStatus to BaseResponse.
Imports System.Runtime.Serialization

Namespace Objects.Claims.DigitalPayment.API.Fiserv
	Public Class CancelPayment

		<Serializable>
		<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
		Public Class Request
			<DataMember(Name:="description", EmitDefaultValue:=False)>
			Public Property Description As String

		End Class


		<Serializable>
		<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
		Public Class Response
			Inherits BaseResponse
			''' <summary>
			''' Both strings are dropped from the output while Nothing.
			''' </summary>
			<DataMember(Name:="transactionId", EmitDefaultValue:=False)>
			Public Property TransactionId As String

			<DataMember(Name:="transactionStatus", EmitDefaultValue:=False)>
			Public Property TransactionStatus As String
		End Class

	End Class
End Namespace
