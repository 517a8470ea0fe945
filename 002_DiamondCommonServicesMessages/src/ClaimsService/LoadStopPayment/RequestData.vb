' Request payload for LoadStopPayment carrying a single stop-payment id.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadStopPayment
<DataContract>
Public Class RequestData
    Inherits RequestDataBase

	''' <summary>
	''' With emitDefaultValue false, an id of 0 is left out of the message and reads back as 0.
	''' </summary>
	<DataMember(Name:="ClaimStopPaymentId", emitDefaultValue:=false)> 
	Private m_ClaimStopPaymentId As Integer

	Public Property ClaimStopPaymentId() As Integer
		Get
			Return m_ClaimStopPaymentId
		End Get
		Set(value As Integer)
			m_ClaimStopPaymentId = value
		End Set
	End Property

End Class
End Namespace
