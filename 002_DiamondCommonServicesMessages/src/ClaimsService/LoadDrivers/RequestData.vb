' Request payload for a driver-loading call, carrying one claim control id that is left out of the
' message when it is zero.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadDrivers
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
		Private m_ClaimControlId As Integer

		Public Sub New()

		End Sub

		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				m_ClaimControlId = value
			End Set
		End Property

	End Class

End Namespace
