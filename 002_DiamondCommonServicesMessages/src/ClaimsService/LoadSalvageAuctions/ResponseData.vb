' Returns a claim control vehicle, created on first read. Its serialization hooks are declared
' with empty bodies.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadSalvageAuctions
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="ClaimControlVehicle", EmitDefaultValue:=False)> _
		Private m_ClaimControlVehicle As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle
		Public Property ClaimControlVehicle() As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle
			Get
				' A Nothing value from deserialization or from the setter is replaced by a new
				' empty vehicle on the next read.
				If m_ClaimControlVehicle Is Nothing Then m_ClaimControlVehicle = New Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle
				Return m_ClaimControlVehicle
			End Get
			Set(ByVal value As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle)
				m_ClaimControlVehicle = value
			End Set
		End Property

		''' <summary>
		''' All three callbacks have empty bodies, so the vehicle serializes as it stands.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub
	End Class
End Namespace
