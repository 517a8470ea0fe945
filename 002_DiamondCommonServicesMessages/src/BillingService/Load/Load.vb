' Message types for loading the billing data of one policy. The request names a policy and carries
' four Boolean switches; the response returns a success flag and one billing Data object. Every
' request member uses EmitDefaultValue:=False, so a PolicyId of 0 or a False switch is absent from
' the message and reads back as that same default. Request and Response bind these classes to the
' generic bases under the Load wrapper names.
Imports Diamond.Common.Objects.Billing
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.Load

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
		<DataMember(Name:="LoadAccountDetail", EmitDefaultValue:=False)> _
		Private m_LoadAccountDetail As Boolean

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="LoadCurrentActivityOnly", EmitDefaultValue:=False)> _
		Private m_LoadCurrentActivityOnly As Boolean

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="LoadMinimum", EmitDefaultValue:=False)> _
		Private m_LoadMinimum As Boolean

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="Print", EmitDefaultValue:=False)> _
		Private m_Print As Boolean

		''' <remarks>
		''' </remarks>
		Public Property PolicyId() As Integer
			Get
				' Returned as stored; no check is made here that the id is positive.
				Return m_PolicyId
			End Get
			Set(ByVal Value As Integer)
				m_PolicyId = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property LoadAccountDetail() As Boolean
			Get
				' The Load switches are separate fields, and nothing in this class prevents
				' setting several of them at once.
				Return m_LoadAccountDetail
			End Get
			Set(ByVal Value As Boolean)
				m_LoadAccountDetail = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property LoadCurrentActivityOnly() As Boolean
			Get
				Return m_LoadCurrentActivityOnly
			End Get
			Set(ByVal Value As Boolean)
				m_LoadCurrentActivityOnly = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property LoadMinimum() As Boolean
			Get
				Return m_LoadMinimum
			End Get
			Set(ByVal Value As Boolean)
				m_LoadMinimum = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property Print() As Boolean
			Get
				' Like the other switches, this value travels in the message only when it is True.
				Return m_Print
			End Get
			Set(ByVal Value As Boolean)
				m_Print = Value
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
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="BillingData", EmitDefaultValue:=False)> _
		Private m_BillingData As New Data()

		''' <remarks>
		''' </remarks>
		Public Property Success() As Boolean
			Get
				' A False result is left out of the message, and the receiver's field keeps its
				' default False. A missing member and an explicit failure therefore read the same.
				Return m_Success
			End Get
			Set(ByVal Value As Boolean)
				m_Success = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public ReadOnly Property BillingData() As Objects.Billing.Data
			Get
				' Read-only, so callers fill the returned Data object in place rather than replace
				' it. The instance comes from the field initializer when the response is built in
				' code, and from the message when it is received.
				Return Me.m_BillingData
			End Get
		End Property
	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="Load.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="Load.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
