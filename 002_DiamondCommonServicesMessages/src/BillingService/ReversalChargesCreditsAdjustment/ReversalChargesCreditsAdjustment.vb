' Message types for reversing charges or credits on a policy. The request carries a PolicyId, a
' BillingReasonId and a Statement object; the response carries a success flag. Statement is
' created on first read, so callers can fill it without building one. Ids of 0 and a False result
' are left out of the message.
Imports Diamond.Common.Objects.Billing
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.ReversalChargesCreditsAdjustment

	''' <remarks>
	''' </remarks>
	<DataContract(), KnownType(GetType(Statement))> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer

		''' <summary>
		''' A plain Integer: 0 is omitted and reads back as 0, and no value range is checked here.
		''' </summary>
		<DataMember(Name:="BillingReasonId", EmitDefaultValue:=False)> _
		Private m_BillingReasonId As Integer

		''' <summary>
		''' Has no initializer; a Nothing value is not sent.
		''' </summary>
		<DataMember(Name:="Statement", EmitDefaultValue:=False)> _
		Private m_Statement As Statement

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

		Public Property BillingReasonId() As Integer
			Get
				Return m_BillingReasonId
			End Get
			Set(ByVal Value As Integer)
				m_BillingReasonId = Value
			End Set
		End Property

		Public Property Statement() As Statement
			Get
				' Returns a new empty Statement when none was set or received, so this getter
				' never yields Nothing.
				If m_Statement Is Nothing Then
					m_Statement = New Statement()
				End If
				Return m_Statement
			End Get
			Set(ByVal Value As Statement)
				' Nothing is accepted and replaced by a fresh Statement on the next read.
				m_Statement = Value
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
				' False is not written, and a missing member reads as False.
				Return m_Success
			End Get
			Set(ByVal Value As Boolean)
				m_Success = Value
			End Set
		End Property

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="ReversalChargesCreditsAdjustment.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="ReversalChargesCreditsAdjustment.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
