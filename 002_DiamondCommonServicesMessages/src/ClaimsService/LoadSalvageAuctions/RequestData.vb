' Sends the claim control vehicle whose salvage auctions are wanted.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadSalvageAuctions
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimControlVehicle", EmitDefaultValue:=False)> _
		Private m_ClaimControlVehicle As Objects.Claims.ClaimControl.ClaimControlVehicle
		Public Property ClaimControlVehicle() As Objects.Claims.ClaimControl.ClaimControlVehicle
			Get
				' Creates an empty vehicle on first read, so callers can set its fields without a
				' null check.
				If m_ClaimControlVehicle Is Nothing Then m_ClaimControlVehicle = New Objects.Claims.ClaimControl.ClaimControlVehicle
				Return m_ClaimControlVehicle
			End Get
			Set(ByVal value As Objects.Claims.ClaimControl.ClaimControlVehicle)
				m_ClaimControlVehicle = value
			End Set
		End Property
		
	End Class
End Namespace
