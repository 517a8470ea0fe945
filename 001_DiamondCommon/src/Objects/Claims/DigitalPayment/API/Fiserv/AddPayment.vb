' Contracts for adding a payment. The request carries an Amount, recipients, a merchant
' transaction id, a batch number and custom fields; the Response extends BaseResponse with
' transaction details and per-recipient results. Wire keys come from the lower-camel DataMember
' names, not the property names.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Base

Namespace Objects.Claims.DigitalPayment.API.Fiserv

	Public Class AddPayment
		<Serializable>
		<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
		Public Class Request

			<DataMember(Name:="amount", EmitDefaultValue:=False)>
			Public Property Amount As New Amount

			<DataMember(Name:="recipient", EmitDefaultValue:=False)>
			Public Property Recipient As New List(Of RecipientInfo)

			<DataMember(Name:="merchantTransactionId", EmitDefaultValue:=False)>
			Public Property MerchantTransactionId As String

			<DataMember(Name:="batchNumber", EmitDefaultValue:=False)>
			Public Property BatchNumber As String

			<DataMember(Name:="customFields", EmitDefaultValue:=False)>
			Public Property CustomFields As New List(Of KeyValuePair)
		End Class

		<Serializable>
		<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
		Public Class Response
			Inherits BaseResponse
			<DataMember(Name:="transactionId", EmitDefaultValue:=False)>
			Public Property TransactionId As String

			<DataMember(Name:="created", EmitDefaultValue:=False)>
			Public Property Created As Int64

			<DataMember(Name:="merchantTransactionId", EmitDefaultValue:=False)>
			Public Property MerchantTransactionId As String

			<DataMember(Name:="transactionStatus", EmitDefaultValue:=False)>
			Public Property TransactionStatus As String

			<DataMember(Name:="recipient", EmitDefaultValue:=False)>
			Public Property Recipient As New List(Of PaymentResponse)

		End Class


	End Class

End Namespace
