' Message types for loading the policy links of a client for billing. The request carries
' ClientId, BillingAccountId and a BillingTransactionType value. The response returns a success
' flag and two link collections. BillingAccountPolicyLinks is created with the object and is
' read-only, while BillingAccountLobOrderPolicyLinks is created on first read and can be replaced
' through a setter that calls the inherited SetFieldValue helper. Every member in both data
' classes omits its default value from the message.
Imports Diamond.Common.Enums.Billing
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.LoadPoliciesByClient

	''' <remarks>
	''' </remarks>
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
		Private m_ClientId As Integer

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
		Private m_BillingAccountId As Integer

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="BillingTransactionTypeId", EmitDefaultValue:=False)> _
		Private m_BillingTransactionTypeId As BillingTransactionType

		''' <remarks>
		''' </remarks>
		Public Property ClientId() As Integer
			Get
				' A ClientId of 0 is dropped from the message and reads back as 0.
				Return m_ClientId
			End Get
			Set(ByVal Value As Integer)
				m_ClientId = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property BillingAccountId() As Integer
			Get
				' Sent alongside ClientId. Either id is dropped when 0, and this class applies no
				' rule about which one must be set.
				Return m_BillingAccountId
			End Get
			Set(ByVal Value As Integer)
				m_BillingAccountId = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property BillingTransactionTypeId() As BillingTransactionType
			Get
				' Stored as the BillingTransactionType enum. The member whose underlying value is
				' 0 counts as the default and is not sent.
				Return m_BillingTransactionTypeId
			End Get
			Set(ByVal Value As BillingTransactionType)
				m_BillingTransactionTypeId = Value
			End Set
		End Property

	End Class

	''' <remarks>
	''' </remarks>
	<DataContract(), KnownType(GetType(BillingAccountPolicyLink))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="BillingAccountPolicyLinks", EmitDefaultValue:=False)> _
		Private m_BillingAccountPolicyLinks As New InsCollection(Of Objects.Billing.BillingAccountPolicyLink)

		''' <summary>
		''' Protected so that derived response types can reach the field directly. It has no
		''' initializer, so it stays Nothing until the getter, the setter or the serializer assigns
		''' it.
		''' </summary>
		<DataMember(Name:="BillingAccountLobOrderPolicyLinks", EmitDefaultValue:=False)> _
		Protected m_BillingAccountLobOrderPolicyLinks As InsCollection(Of BillingAccountLobOrderPolicyLink)

		''' <remarks>
		''' </remarks>
		Public Property Success() As Boolean
			Get
				' A False result is omitted from the message and reads back as False.
				Return m_Success
			End Get
			Set(ByVal Value As Boolean)
				m_Success = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public ReadOnly Property BillingAccountPolicyLinks() As InsCollection(Of Objects.Billing.BillingAccountPolicyLink)
			Get
				' Read-only: the collection created by the field initializer is filled in place.
				Return Me.m_BillingAccountPolicyLinks
			End Get
		End Property

		''' <remarks>
		''' </remarks>
		Public Property BillingAccountLobOrderPolicyLinks() As InsCollection(Of BillingAccountLobOrderPolicyLink)
			Get
				' Lazy creation means this getter never returns Nothing, even after a message that
				' omitted the member.
				If m_BillingAccountLobOrderPolicyLinks Is Nothing Then
					m_BillingAccountLobOrderPolicyLinks = New InsCollection(Of BillingAccountLobOrderPolicyLink)()
				End If

				Return m_BillingAccountLobOrderPolicyLinks
			End Get
			Set(ByVal Value As InsCollection(Of BillingAccountLobOrderPolicyLink))
				' Unlike the plain assignments elsewhere in these messages, the new value goes
				' through the inherited SetFieldValue, together with the field, the property name
				' and False.
				SetFieldValue(Of InsCollection(Of BillingAccountLobOrderPolicyLink))(m_BillingAccountLobOrderPolicyLinks, Value, "BillingAccountLobOrderPolicyLinks", False)
			End Set
		End Property

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="LoadPoliciesByClient.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="LoadPoliciesByClient.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
