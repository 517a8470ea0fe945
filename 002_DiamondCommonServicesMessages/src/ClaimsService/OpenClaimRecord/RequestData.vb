' Request payload for OpenClaimRecord: a claim control id and an AddReserves flag.
Imports System.Runtime.Serialization

Namespace ClaimsService.OpenClaimRecord
<DataContract>
Public Class RequestData
    Inherits RequestDataBase

	<DataMember(Name:="ClaimControlId", emitDefaultValue:=false)> 
	Private m_ClaimControlId As Integer

	Public Property ClaimControlId() As Integer
		Get
			Return m_ClaimControlId
		End Get
		Set(value As Integer)
			m_ClaimControlId = value
		End Set
	End Property

	''' <summary>
	''' Sent only when True; an omitted flag deserializes as False.
	''' </summary>
	<DataMember(Name:="AddReserves", emitDefaultValue:=false)> 
	Private m_AddReserves As Boolean

	Public Property AddReserves() As Boolean
		Get
			Return m_AddReserves
		End Get
		Set(value As Boolean)
			m_AddReserves = value
		End Set
	End Property

End Class
End Namespace
