' Sends a medical facility to be saved.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.SaveMedicalFacility
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Starts as a new facility on construction. If the element is missing when deserialized,
		''' this is Nothing.
		''' </summary>
		<DataMember(Name:="MedicalFacility", EmitDefaultValue:=False)>
		Private m_MedicalFacility As New Objects.Claims.Claimant.MedicalFacility()

		Public Property MedicalFacility() As Objects.Claims.Claimant.MedicalFacility
			Get
				Return m_MedicalFacility
			End Get
			Set(ByVal value As Objects.Claims.Claimant.MedicalFacility)
				m_MedicalFacility = value
			End Set
		End Property

	End Class
End Namespace
