' Request and response contract for asking the payment service to resend emails for one payment
' identified by PM_PaymentID. The response inherits ResponseBase and echoes the id with a status
' and error details.
Imports System.Runtime.Serialization
Imports Newtonsoft.Json

Namespace Objects.Claims.DigitalPayment.API.ClaimsPayV3
	Public Class ResendEmails

#Region "Sub-Classes"

		<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
		Public Class Request

			<DataMember(Name:="PM_PaymentID", EmitDefaultValue:=False)>
			Public Property PM_PaymentID As String

		End Class

		<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
		Public Class Response
			Inherits ResponseBase

			<DataMember(Name:="PM_PaymentID", EmitDefaultValue:=False)>
			Public Property PM_PaymentID As String

			<DataMember(Name:="Status", EmitDefaultValue:=False)>
			Public Property Status As String

			''' <summary>
			''' The wire name contains a space, unlike the property name, and ErrorMessage below
			''' follows the same pattern.
			''' </summary>
			<DataMember(Name:="Error Code", EmitDefaultValue:=False)>
			Public Property ErrorCode As String

			<DataMember(Name:="Error Message", EmitDefaultValue:=False)>
			Public Property ErrorMessage As String

		End Class

#End Region

	End Class
End Namespace
