Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports Diamond.Common.Services.Messages.CoreService
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService.DigitalPaymentCreatePayment

	''' <summary>
	''' Represents the data transfer objects associated with a request.
	''' </summary>
	''' <remarks></remarks>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Holds the transactionData object that will be used to create a payment against Digital Payment Vendor for the given Transaction
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks>The TransactionData object in the CreatePayment request makes one payment against Digital Payment Vendor</remarks>
		<DataMember(Name:="TransactionData", EmitDefaultValue:=False)>
		Public Property TransactionData As TransactionData

		''' <summary>
		''' Holds the UpdateProfile variable and useful to update the Transactors (Payee Info) information when making payment by User. 
		''' It will be set to True when some updates on payee information made by user on Diamond UI.
		''' </summary>
		''' <value></value>
		''' <returns>Boolean</returns>
		''' <remarks>
		''' To overwrite the exisiting Payee information with details submitted by the User on Diamond UI.
		''' The High Level Workflow is "03" which represents a payment made from Transaction Details Page.
		''' </remarks>
		<DataMember(Name:="UpdateProfile", EmitDefaultValue:=False)>
		Public Property UpdateProfile As Boolean

	End Class

	''' <summary>
	''' Represents the data transfer objects associated with a response.
	''' </summary>
	''' <remarks></remarks>
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' This property when sets to true indicates success
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Public Property Success As Boolean

	End Class

	''' <summary>
	''' Represents the SOAP message contract for the request.
	''' </summary>
	''' <remarks></remarks>
	<MessageContract(WrapperName:="DigitalPaymentCreatePayment.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' Represents the SOAP message contract for the response.
	''' </summary>
	''' <remarks></remarks>
	<MessageContract(WrapperName:="DigitalPaymentCreatePayment.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
