Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports Diamond.Common.Services.Messages.CoreService
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService.DigitalPaymentGetPaymentMethod

	''' <summary>
	''' Represents the data transfer objects associated with a request.
	''' </summary>
	''' <remarks></remarks>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Holds the transactionData object that will be used to fetch the payment method of the given Transaction
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks>The TransactionData object in the GetPaymentStatus request indicates whether the status it’s a Payment or Check</remarks>
		<DataMember(Name:="TransactionData", EmitDefaultValue:=False)>
		Public Property TransactionData As TransactionData

		''' <summary>
		''' The three request hooks do nothing. Only one method per callback attribute is allowed in
		''' this class, so any request normalization goes in these.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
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
		''' A False Success is never written, so a missing element and an explicit failure both read
		''' as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		<DataMember(Name:="PaymentMethod", EmitDefaultValue:=False)>
		Private m_PaymentMethod As String

		''' <summary>
		''' Status which is returns True on Success and False the transaction is not found.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

		''' <summary>
		''' Status which is one of the PaymentMethod values from SDM on success else nothing or Null
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property PaymentMethod As String
			Get
				Return m_PaymentMethod
			End Get
			Set(value As String)
				m_PaymentMethod = value
			End Set
		End Property

		''' <summary>
		''' OnSerializing Property for the Object ResponseData
		''' </summary>
		''' <param name="context">StreamingContext Object</param>
		''' <remarks></remarks>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' A blank or whitespace PaymentMethod becomes Nothing, so EmitDefaultValue False drops
			' it from the message. For example, "  " is sent as no PaymentMethod element at all.
			If String.IsNullOrWhiteSpace(m_PaymentMethod) Then
				m_PaymentMethod = Nothing
			End If
		End Sub

		''' <summary>
		''' OnSerialized Property for the Object ResponseData
		''' </summary>
		''' <param name="context">StreamingContext Object</param>
		''' <remarks></remarks>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Puts back a non-Nothing value after writing, so the sender's object reads
			' String.Empty, not Nothing. An original "  " is not restored and stays "".
			If (m_PaymentMethod Is Nothing) Then
				m_PaymentMethod = String.Empty
			End If
		End Sub

		''' <summary>
		''' OnDeserialized Property for the Object ResponseData
		''' </summary>
		''' <param name="context">StreamingContext Object</param>
		''' <remarks></remarks>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' An omitted element leaves the field Nothing because no constructor runs; after this
			' the receiver's PaymentMethod is String.Empty, never Nothing.
			If (m_PaymentMethod Is Nothing) Then
				m_PaymentMethod = String.Empty
			End If
		End Sub

	End Class

	''' <summary>
	''' Represents the SOAP message contract for the request.
	''' </summary>
	''' <remarks></remarks>
	<MessageContract(WrapperName:="DigitalPaymentGetPaymentMethod.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' Represents the SOAP message contract for the response.
	''' </summary>
	''' <remarks></remarks>
	<MessageContract(WrapperName:="DigitalPaymentGetPaymentMethod.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
