Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports Diamond.Common.Services.Messages.CoreService
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService.DigitalPaymentGetPaymentStatus

	''' <summary>
	''' Represents the data transfer objects associated with a request.
	''' </summary>
	''' <remarks></remarks>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Holds the transactionData object that will be used to fetch the status of a given Transaction either Paid or Void status
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks>The TransactionData object in the GetPaymentStatus request indicates whether a payment is cleared or Void</remarks>
		<DataMember(Name:="TransactionData", EmitDefaultValue:=False)>
		Public Property TransactionData As TransactionData

		''' <summary>
		''' The request hooks do nothing. This class may hold only one method per callback
		''' attribute, so new request normalization belongs here.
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
		''' False is not written, so a receiver cannot tell an omitted Success from a failed one;
		''' both read False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		<DataMember(Name:="PaymentMethod", EmitDefaultValue:=False)>
		Private m_PaymentMethod As String

		<DataMember(Name:="Description", EmitDefaultValue:=False)>
		Private m_Description As String

		<DataMember(Name:="PaymentStatus", EmitDefaultValue:=False)>
		Private m_PaymentStatus As String

		''' <summary>
		''' CheckNumber and CheckDate are not touched by the callbacks below. They are sent as given
		''' and arrive as Nothing when absent or unset.
		''' </summary>
		<DataMember(Name:="CheckNumber", EmitDefaultValue:=False)>
		Private m_CheckNumber As String

		<DataMember(Name:="CheckDate", EmitDefaultValue:=False)>
		Private m_CheckDate As String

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
		''' Gets or sets the Description for the status of a Check or Payment such as PaymentClearing, Mailed(micr failure) etc.,
		''' </summary>
		''' <value>String</value>
		''' <returns>The Payment Description</returns>
		''' <remarks>
		''' The Description of PaymentTransaction is updated based on the payment method returned from SDM.
		''' </remarks>
		Public Property Description As String
			Get
				Return m_Description
			End Get
			Set(value As String)
				m_Description = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Status of the Payment. It could be Clearing, Void, Cleared etc..
		''' </summary>
		''' <value>String</value>
		''' <returns>The Payment Status</returns>
		''' <remarks>
		''' The PaymentStatus of PaymentTransaction is updated based on the Event Status sent from the Payment Vendor.
		''' </remarks>
		Public Property PaymentStatus As String
			Get
				Return m_PaymentStatus
			End Get
			Set(value As String)
				m_PaymentStatus = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the CheckNumber of the Transaction.
		''' </summary>
		''' <value>String</value>
		''' <returns>The CheckNumber</returns>
		''' <remarks>
		''' The CheckNumber field is updated in Transaction table if the payment method returned from SDM is Mailed or MicrFailure.
		''' </remarks>
		Public Property CheckNumber As String
			Get
				Return m_CheckNumber
			End Get
			Set(value As String)
				m_CheckNumber = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the CheckDate (Performed date) of the Transaction.
		''' </summary>
		''' <value>String</value>
		''' <returns>The CheckDate</returns>
		''' <remarks>
		''' The PerformedDate field is updated in Transaction table if the payment method returned from SDM is Mailed or MicrFailure.
		''' </remarks>
		Public Property CheckDate As String
			Get
				Return m_CheckDate
			End Get
			Set(value As String)
				m_CheckDate = value
			End Set
		End Property

		''' <summary>
		''' OnSerializing Property for the Object ResponseData
		''' </summary>
		''' <param name="context">StreamingContext Object</param>
		''' <remarks></remarks>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Whitespace-only values become Nothing, so these three members are dropped from the
			' message. Example: a PaymentStatus of "Cleared" is sent, while " " is not sent at
			' all.
			If String.IsNullOrWhiteSpace(m_PaymentMethod) Then
				m_PaymentMethod = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_Description) Then
				m_Description = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_PaymentStatus) Then
				m_PaymentStatus = Nothing
			End If
		End Sub

		''' <summary>
		''' OnSerialized Property for the Object ResponseData
		''' </summary>
		''' <param name="context">StreamingContext Object</param>
		''' <remarks></remarks>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Restores String.Empty on the sender after writing, so these three properties never
			' read Nothing after a send. Whitespace that was blanked out is not restored.
			If (m_PaymentMethod Is Nothing) Then
				m_PaymentMethod = String.Empty
			End If

			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If

			If (m_PaymentStatus Is Nothing) Then
				m_PaymentStatus = String.Empty
			End If

		End Sub

		''' <summary>
		''' OnDeserialized Property for the Object ResponseData
		''' </summary>
		''' <param name="context">StreamingContext Object</param>
		''' <remarks></remarks>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' Members missing from the message stay Nothing because deserialization runs no
			' constructor. This makes PaymentMethod, Description and PaymentStatus String.Empty
			' instead. Another string member added here needs the same three steps to behave
			' alike.
			If (m_PaymentMethod Is Nothing) Then
				m_PaymentMethod = String.Empty
			End If

			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If

			If (m_PaymentStatus Is Nothing) Then
				m_PaymentStatus = String.Empty
			End If

		End Sub

	End Class

	''' <summary>
	''' Represents the SOAP message contract for the request.
	''' </summary>
	''' <remarks></remarks>
	<MessageContract(WrapperName:="DigitalPaymentGetPaymentStatus.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' Represents the SOAP message contract for the response.
	''' </summary>
	''' <remarks></remarks>
	<MessageContract(WrapperName:="DigitalPaymentGetPaymentStatus.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
