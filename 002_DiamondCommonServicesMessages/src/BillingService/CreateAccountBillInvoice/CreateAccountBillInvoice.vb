' Request and response bodies for creating an invoice on a billing account for a policy image. The
' request identifies the policy, image, account, charge or credit entry and invoice, and carries
' transaction and activity types from the billing enums plus a flag for resetting account
' rebalancing. The response reports only success. Both bodies are serialized through their private
' fields, and the message contract classes bind them to named wrapper elements.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Billing

Namespace BillingService.CreateAccountBillInvoice

	<DataContract>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer
		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set
				m_PolicyId = Value
			End Set
		End Property

		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Integer
		Public Property PolicyImageNum As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set
				m_PolicyImageNum = Value
			End Set
		End Property

		<DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
		Private m_BillingAccountId As Integer
		Public Property BillingAccountId As Integer
			Get
				Return m_BillingAccountId
			End Get
			Set
				m_BillingAccountId = Value
			End Set
		End Property

		''' <summary>
		''' The member is named as an id but typed as an enum. Its zero value is left out of the
		''' message and comes back as that same zero value.
		''' </summary>
		<DataMember(Name:="BillingTransactionTypeId", EmitDefaultValue:=False)>
		Private m_BillingTransactionTypeId As BillingTransactionType
		Public Property BillingTransactionTypeId As BillingTransactionType
			Get
				Return m_BillingTransactionTypeId
			End Get
			Set
				m_BillingTransactionTypeId = Value
			End Set
		End Property

		<DataMember(Name:="BillingChargeCreditNum", EmitDefaultValue:=False)>
		Private m_BillingChargeCreditNum As Integer
		Public Property BillingChargeCreditNum As Integer
			Get
				Return m_BillingChargeCreditNum
			End Get
			Set
				m_BillingChargeCreditNum = Value
			End Set
		End Property

		''' <summary>
		''' An invoice id or number of zero is not written, so a receiver sees zero whether it was
		''' sent or not.
		''' </summary>
		<DataMember(Name:="BillingAccountInvoiceId", EmitDefaultValue:=False)>
		Private m_BillingAccountInvoiceId As Integer
		Public Property BillingAccountInvoiceId As Integer
			Get
				Return m_BillingAccountInvoiceId
			End Get
			Set
				m_BillingAccountInvoiceId = Value
			End Set
		End Property

		<DataMember(Name:="BillingAccountInvoiceNum", EmitDefaultValue:=False)>
		Private m_BillingAccountInvoiceNum As Integer
		Public Property BillingAccountInvoiceNum As Integer
			Get
				Return m_BillingAccountInvoiceNum
			End Get
			Set
				m_BillingAccountInvoiceNum = Value
			End Set
		End Property

		<DataMember(Name:="BillingActivityTypeId", EmitDefaultValue:=False)>
		Private m_BillingActivityTypeId As BillingActivityType
		Public Property BillingActivityTypeId As BillingActivityType
			Get
				Return m_BillingActivityTypeId
			End Get
			Set(value As BillingActivityType)
				m_BillingActivityTypeId = value
			End Set
		End Property

		''' <summary>
		''' False is omitted and read back as False, so leaving this unset on the sender has the
		''' same effect as sending False.
		''' </summary>
		<DataMember(Name:="ResetAccountRebalanceFlag", EmitDefaultValue:=False)>
		Private m_ResetAccountRebalanceFlag As Boolean
		Public Property ResetAccountRebalanceFlag As Boolean
			Get
				Return m_ResetAccountRebalanceFlag
			End Get
			Set(value As Boolean)
				m_ResetAccountRebalanceFlag = value
			End Set
		End Property

		''' <summary>
		''' The serializer does not call this constructor when reading, so any setup placed here
		''' runs only for objects built with New.
		''' </summary>
		Public Sub New()
		End Sub
	End Class

	<DataContract>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean
		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set
				m_Success = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' The wrapper name sets the element that encloses the message body, so it has to match what
	''' the other endpoint expects.
	''' </summary>
	<MessageContract(WrapperName:="CreateAccountBillInvoice.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="CreateAccountBillInvoice.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
