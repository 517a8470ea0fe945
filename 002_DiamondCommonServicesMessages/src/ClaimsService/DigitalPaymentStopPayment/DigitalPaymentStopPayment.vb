Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports Diamond.Common.Services.Messages.CoreService
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService.DigitalPaymentStopPayment

	''' <summary>
	''' Represents the data transfer objects associated with a request.
	''' </summary>
	''' <remarks></remarks>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The serializer reads and writes this field directly; the property setter is not called
		''' during deserialization.
		''' </summary>
		<DataMember(Name:="TransactionData", EmitDefaultValue:=False)>
		Private m_TransactionData As TransactionData

		''' <summary>
		''' The wire name is fixed as StopReason, so the field can be renamed without affecting
		''' callers, but changing Name breaks them.
		''' </summary>
		<DataMember(Name:="StopReason", EmitDefaultValue:=False)>
		Private m_StopReasond As String

		''' <summary>
		''' Holds the transactionData object that will be used to stop a payment for the given Transaction
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks>The TransactionData object in the StopPayment request stops a Paymeny for the given Transaction</remarks>
		Public Property TransactionData As TransactionData
			Get
				Return m_TransactionData
			End Get
			Set(value As TransactionData)
				m_TransactionData = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Reson for the Stopping the Payment
		''' </summary>
		''' <value>Nothing or Null if it's a VOID log text else it’s a user input string.</value>
		''' <returns>Nothing or Null</returns>
		''' <remarks>
		''' Either Nothing (if it is a Void log item) or the user-provided input from the Stop Payment popover entered by the end user.
		''' </remarks>
		Public Property StopReason As String
			Get
				Return m_StopReasond
			End Get
			Set(value As String)
				m_StopReasond = value
			End Set
		End Property

		''' <summary>
		''' OnSerializing Property for the Object RequestData
		''' </summary>
		''' <param name="context">StreamingContext Object</param>
		''' <remarks></remarks>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' A blank or whitespace reason becomes Nothing, so it is left out of the message, the
			' same as a void log item with no reason.
			If (String.IsNullOrWhiteSpace(m_StopReasond)) Then
				m_StopReasond = Nothing
			End If
		End Sub

		''' <summary>
		''' OnSerialized Property for the Object RequestData
		''' </summary>
		''' <param name="context">StreamingContext Object</param>
		''' <remarks></remarks>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

			' After sending, the sender's StopReason reads String.Empty rather than Nothing; a
			' reason of "  " ends as "".
			If (m_StopReasond Is Nothing) Then
				m_StopReasond = String.Empty
			End If

		End Sub

		''' <summary>
		''' OnDeserialized Property for the Object RequestData
		''' </summary>
		''' <param name="context">StreamingContext Object</param>
		''' <remarks></remarks>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

			' A missing StopReason arrives as String.Empty, not Nothing, so on the receiving side
			' an empty reason covers both the void case and a blank entry.
			If (m_StopReasond Is Nothing) Then
				m_StopReasond = String.Empty
			End If

		End Sub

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
	<MessageContract(WrapperName:="DigitalPaymentStopPayment.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' Represents the SOAP message contract for the response.
	''' </summary>
	''' <remarks></remarks>
	<MessageContract(WrapperName:="DigitalPaymentStopPayment.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
