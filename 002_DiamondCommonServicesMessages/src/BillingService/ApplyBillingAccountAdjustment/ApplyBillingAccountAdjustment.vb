' Defines the messages for applying an adjustment to a billing account. The request carries one
' ApplyCash object, and the response reports a Success flag and an image number. The serializer
' works on the private fields, and the property getters shield callers from fields that
' deserialization left empty.
Option Strict On
Option Explicit On

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace BillingService.ApplyBillingAccountAdjustment

	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Billing.ApplyCash))>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ApplyCash", EmitDefaultValue:=False)>
		Private m_ApplyCash As Diamond.Common.Objects.Billing.ApplyCash

		Public Property ApplyCash As Diamond.Common.Objects.Billing.ApplyCash
			Get
				' Never returns Nothing. A missing ApplyCash in an incoming request becomes an
				' empty object on first access.
				If m_ApplyCash Is Nothing Then m_ApplyCash = New Diamond.Common.Objects.Billing.ApplyCash
				Return m_ApplyCash
			End Get
			Set
				m_ApplyCash = Value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		''' <summary>
		''' Zero is the Integer default, so a value of 0 is not emitted and reads back as 0 on the
		''' other side.
		''' </summary>
		<DataMember(Name:="printImageNum", EmitDefaultValue:=False)>
		Private m_printImageNum As Integer

		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set
				Me.m_Success = Value
			End Set
		End Property

		Public Property printImageNum As Integer
			Get
				Return Me.m_printImageNum
			End Get
			Set
				Me.m_printImageNum = Value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="ApplyBillingAccountAdjustment.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="ApplyBillingAccountAdjustment.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
