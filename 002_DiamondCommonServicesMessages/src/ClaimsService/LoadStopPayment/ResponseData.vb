' Response payload for LoadStopPayment holding a stop payment and its claim stop-payment info,
' each created empty on first read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Transaction
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadStopPayment
<DataContract>
Public Class ResponseData
	Inherits ResponseDataBase

	<DataMember(Name:="StopPayment", emitDefaultValue:=false)> 
	Private m_StopPayment As StopPayment

	Public Property StopPayment() As StopPayment
		Get
			' Lazy creation means callers never get Nothing, even when the member was absent from
			' the message.
			If m_StopPayment Is Nothing Then m_StopPayment = New StopPayment
			Return m_StopPayment
		End Get
		Set(value As StopPayment)
			m_StopPayment = value
		End Set
	End Property

	<DataMember(Name:="ClaimStopPaymentInfo", emitDefaultValue:=false)> 
	Private m_ClaimStopPaymentInfo As ClaimStopPaymentInfo

	Public Property ClaimStopPaymentInfo() As ClaimStopPaymentInfo
		Get
			' Same lazy creation; reading this before serialization makes it non-Nothing, so an
			' empty object is then sent instead of being omitted.
			If m_ClaimStopPaymentInfo Is Nothing Then m_ClaimStopPaymentInfo = New ClaimStopPaymentInfo
			Return m_ClaimStopPaymentInfo
		End Get
		Set(value As ClaimStopPaymentInfo)
			m_ClaimStopPaymentInfo = value
		End Set
	End Property

End Class
End Namespace
