' Returns a claimant's medical treatments together with an optional summary.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadMedicalTreatmentList
	<DataContract(), KnownType(GetType(Diamond.Common.Objects.Claims.Claimant.MedicalTreatment))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Starts as an empty collection on construction. Deserialization skips the initializer, so
		''' an omitted element leaves Nothing.
		''' </summary>
		<DataMember(Name:="MedicalTreatmentList", EmitDefaultValue:=False)>
		Private m_MedicalTreatmentList As New InsCollection(Of Objects.Claims.Claimant.MedicalTreatment)()

		Public Property MedicalTreatmentList() As InsCollection(Of Objects.Claims.Claimant.MedicalTreatment)
			Get
				Return m_MedicalTreatmentList
			End Get
			Set(ByVal value As InsCollection(Of Objects.Claims.Claimant.MedicalTreatment))
				m_MedicalTreatmentList = value
			End Set
		End Property

		''' <summary>
		''' Auto-property serialized under the name Summary. When it is Nothing, it is left out of
		''' the message.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property Summary As Claimant.MedicalTreatmentSummary
	End Class
End Namespace
