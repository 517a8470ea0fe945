' Defines the messages that change the billing refund option for a client. RequestData carries a
' policy Id, a client Id and the chosen BillingRefundOptionId, and ResponseData returns a success
' flag. Request and Response wrap them as WCF message contracts under the names given in
' WrapperName.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.UpdateBillingRefundOptionPerClient
	<DataContract()> <KnownType(GetType(TransactionData))> _
	Public Class RequestData

		Inherits RequestDataBase

		''' <summary>
		''' All three Ids are Integers with no checks here. An Id of 0 is left out of the message
		''' and arrives as 0, so it cannot be told apart from an unset one.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer

		<DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
		Private m_ClientId As Integer

		<DataMember(Name:="BillingRefundOptionId", EmitDefaultValue:=False)> _
		Private m_BillingRefundOptionId As Integer

		Public Sub New()
		End Sub

		Public Property PolicyId() As Integer
			Get
				Return Me.m_PolicyId
			End Get
			Set(ByVal value As Integer)
				Me.m_PolicyId = value
			End Set
		End Property

		Public Property ClientId() As Integer
			Get
				Return m_ClientId
			End Get
			Set(ByVal value As Integer)
				m_ClientId = value
			End Set
		End Property

		Public Property BillingRefundOptionId() As Integer
			Get
				Return m_BillingRefundOptionId
			End Get
			Set(ByVal value As Integer)
				m_BillingRefundOptionId = value
			End Set
		End Property

	End Class

	<DataContract()> _
   Public Class ResponseData

		Inherits ResponseDataBase

		''' <summary>
		''' Success is read back as False when the service does not set it.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		Public Sub New()
		End Sub

		Public Property Success() As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(ByVal value As Boolean)
				Me.m_Success = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="UpdateBillingRefundOptionPerClient.Request")> _
   Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="UpdateBillingRefundOptionPerClient.Response")> _
   Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
