' Request and response contract for stopping a payment, given its PM_PaymentID and a stop reason.
' The response inherits ResponseBase and reports the payment id, the amount unloaded, the payment
' status, an overall status and error details.
Imports System.Runtime.Serialization
Imports Newtonsoft.Json

Namespace Objects.Claims.DigitalPayment.API.ClaimsPayV3
	Public Class StopPayment

#Region "Sub-Classes"

		<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
		Public Class Request

			<DataMember(Name:="PM_PaymentID", EmitDefaultValue:=False)>
			Public Property PM_PaymentID As String

			<DataMember(Name:="PM_StopReason", EmitDefaultValue:=False)>
			Public Property PM_StopReason As String

		End Class

		<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
		Public Class Response
			Inherits ResponseBase

			<DataMember(Name:="PM_PaymentID", EmitDefaultValue:=False)>
			Public Property PM_PaymentID As String

			''' <summary>
			''' The amount is carried as text like every other member here, so any arithmetic needs
			''' the caller to parse it first.
			''' </summary>
			<DataMember(Name:="PM_AmountUnloaded", EmitDefaultValue:=False)>
			Public Property PM_AmountUnloaded As String

			<DataMember(Name:="PM_Status", EmitDefaultValue:=False)>
			Public Property PM_Status As String

			<DataMember(Name:="Status", EmitDefaultValue:=False)>
			Public Property Status As String

			''' <summary>
			''' As in ResendEmails, both error fields serialize under names that contain a space.
			''' </summary>
			<DataMember(Name:="Error Code", EmitDefaultValue:=False)>
			Public Property ErrorCode As String

			<DataMember(Name:="Error Message", EmitDefaultValue:=False)>
			Public Property ErrorMessage As String

		End Class

#End Region

	End Class
End Namespace
