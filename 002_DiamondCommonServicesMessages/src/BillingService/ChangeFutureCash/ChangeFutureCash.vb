' Defines the request and response bodies for changing one future cash entry on a policy. The
' request names the policy and the entry, and carries a new amount, check date and check number.
' The response reports only success. Each body is bound to its generic request or response base by
' a message contract class.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace BillingService.ChangeFutureCash

	<DataContract>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The serializer reads and writes this private field rather than the property, so the Name
		''' given here is the wire name. With EmitDefaultValue False a zero is left out of the
		''' message, and the receiver reads it back as zero.
		''' </summary>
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

		<DataMember(Name:="BillingFutureCashNum", EmitDefaultValue:=False)>
		Private m_BillingFutureCashNum As Integer
		Public Property BillingFutureCashNum As Integer
			Get
				Return m_BillingFutureCashNum
			End Get
			Set
				m_BillingFutureCashNum = Value
			End Set
		End Property

		''' <summary>
		''' A zero amount is omitted and read back as zero, so a receiver cannot tell an explicit
		''' zero from an amount that was never set.
		''' </summary>
		<DataMember(Name:="NewAmount", EmitDefaultValue:=False)>
		Private m_NewAmount As Decimal
		Public Property NewAmount As Decimal
			Get
				Return m_NewAmount
			End Get
			Set(ByVal value As Decimal)
				m_NewAmount = value
			End Set
		End Property

		<DataMember(Name:="NewCheckDate", EmitDefaultValue:=False)>
		Private m_NewCheckDate As InsDateTime
		Public Property NewCheckDate As InsDateTime
			Get
				Return m_NewCheckDate
			End Get
			Set(ByVal value As InsDateTime)
				m_NewCheckDate = value
			End Set
		End Property

		<DataMember(Name:="NewCheckNum", EmitDefaultValue:=False)>
		Private m_NewCheckNum As String
		Public Property NewCheckNum As String
			Get
				Return m_NewCheckNum
			End Get
			Set
				m_NewCheckNum = Value
			End Set
		End Property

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

	<MessageContract(WrapperName:="ChangeFutureCash.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="ChangeFutureCash.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
