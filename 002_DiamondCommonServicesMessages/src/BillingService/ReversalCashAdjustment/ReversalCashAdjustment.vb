' Message types for reversing a cash entry on a policy. The request carries a PolicyId, a
' BillingCashType value and a Cash object; the response carries a success flag. Cash is created on
' first read, so its getter never returns Nothing. Zero, False and Nothing values are left out of
' the message.
Imports Diamond.Common.Objects.Billing
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.ReversalCashAdjustment
	''' <remarks>
	''' </remarks>
	<DataContract(), KnownType(GetType(Cash))> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="BillingCashTypeId", EmitDefaultValue:=False)> _
		Private m_BillingCashTypeId As Enums.Billing.BillingCashType

		''' <summary>
		''' Has no initializer and is written only when not Nothing; the getter below creates an
		''' object when the field is empty.
		''' </summary>
		<DataMember(Name:="Cash", EmitDefaultValue:=False)> _
		Private m_Cash As Cash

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
		Public Property BillingCashTypeId() As Enums.Billing.BillingCashType
			Get
				' Enum value; the member with underlying value 0 is not sent and reads back as
				' that same member.
				Return m_BillingCashTypeId
			End Get
			Set(ByVal Value As Enums.Billing.BillingCashType)
				m_BillingCashTypeId = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property Cash() As Cash
			Get
				' Creating the object here means that a request built in code, or read from a
				' message without Cash, still exposes a Cash object to fill.
				If m_Cash Is Nothing Then
					m_Cash = New Cash()
				End If
				Return m_Cash
			End Get
			Set(ByVal value As Cash)
				' Nothing is accepted; the next read then creates a fresh Cash.
				m_Cash = value
			End Set
		End Property
	End Class

	''' <remarks>
	''' </remarks>
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		''' <remarks>
		''' </remarks>
		Public Property Success() As Boolean
			Get
				' A False result is omitted from the message.
				Return m_Success
			End Get
			Set(ByVal Value As Boolean)
				m_Success = Value
			End Set
		End Property

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="ReversalCashAdjustment.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="ReversalCashAdjustment.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
