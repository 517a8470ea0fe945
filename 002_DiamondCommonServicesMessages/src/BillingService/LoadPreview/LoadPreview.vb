' Message types for previewing billing for a policy. The request identifies the policy by id and
' image number and can also carry a whole policy Image, a pay plan change flag, a
' BillingPayPlanId, a transaction type id and a down payment switch. The response returns only a
' billing Data object, with no Success member. Every request member omits its default value from
' the message, so zeros, False and Nothing are simply absent.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.LoadPreview
	''' <remarks>
	''' </remarks>
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
		Private m_PolicyImageNum As Integer

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="Image", EmitDefaultValue:=False)> _
		Private m_PolicyImage As Objects.Policy.Image

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="PayPlanChangeTransaction", EmitDefaultValue:=False)> _
		Private m_PayPlanChangeTransaction As Boolean

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)> _
		Private m_BillingPayPlanId As Integer

		'''<remarks>
		''''</remarks>
		<DataMember(Name:="BillingTransactionTypeId", EmitDefaultValue:=False)> _
		Private m_BillingTransactionTypeId As Integer

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="LoadDownPayment", EmitDefaultValue:=False)> _
		Private m_LoadDownPayment As Boolean

		''' <remarks>
		''' </remarks>
		Public Property PolicyId() As Integer
			Get
				' A PolicyId of 0 is not sent and reads back as 0.
				Return m_PolicyId
			End Get
			Set(ByVal Value As Integer)
				m_PolicyId = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property PolicyImageNum() As Integer
			Get
				' Image number within the policy; 0 is omitted from the message.
				Return m_PolicyImageNum
			End Get
			Set(ByVal Value As Integer)
				m_PolicyImageNum = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property Image() As Objects.Policy.Image
			Get
				' Backed by m_PolicyImage but serialized under the member name Image. A Nothing
				' image is left out of the message.
				Return m_PolicyImage
			End Get
			Set(ByVal Value As Objects.Policy.Image)
				m_PolicyImage = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property PayPlanChangeTransaction() As Boolean
			Get
				' Only a flag. The plan id travels separately in BillingPayPlanId, and no code
				' here ties the two together.
				Return m_PayPlanChangeTransaction
			End Get
			Set(ByVal Value As Boolean)
				m_PayPlanChangeTransaction = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property BillingPayPlanId() As Integer
			Get
				' A value of 0 is omitted from the message and reads back as 0.
				Return m_BillingPayPlanId
			End Get
			Set(ByVal Value As Integer)
				m_BillingPayPlanId = Value
			End Set
		End Property

		'''<remarks>
		''''</remarks>
		Public Property BillingTransactionTypeId() As Integer
			Get
				' A plain Integer here, whereas LoadPoliciesByClient types the member of the same
				' name as the BillingTransactionType enum. Both are written only when not zero.
				Return m_BillingTransactionTypeId
			End Get
			Set(ByVal value As Integer)
				m_BillingTransactionTypeId = value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property LoadDownPayment() As Boolean
			Get
				' Written to the message only when True.
				Return m_LoadDownPayment
			End Get
			Set(ByVal Value As Boolean)
				m_LoadDownPayment = Value
			End Set
		End Property

	End Class

	''' <remarks>
	''' </remarks>
	<DataContract(), KnownType(GetType(Data))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="BillingData", EmitDefaultValue:=False)> _
		Private m_BillingData As New Data()

		''' <remarks>
		''' </remarks>
		Public ReadOnly Property BillingData() As Objects.Billing.Data
			Get
				' Read-only; the Data instance from the field initializer or the message is filled
				' in place rather than replaced.
				Return Me.m_BillingData
			End Get
		End Property
	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="LoadPreview.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="LoadPreview.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
