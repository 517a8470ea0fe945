' Returns the medical treatments loaded for maintenance.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadMedicalTreatmentMaintenance
	<DataContract(), KnownType(GetType(Diamond.Common.Objects.Claims.Claimant.MedicalTreatment))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Empty on normal construction. A deserialized message missing this element leaves
		''' Nothing, because the initializer does not run then.
		''' </summary>
		<DataMember(Name:="MedicalTreatments", EmitDefaultValue:=False)>
		Private m_MedicalTreatments As New InsCollection(Of Objects.Claims.Claimant.MedicalTreatment)()

		Public Property MedicalTreatments() As InsCollection(Of Objects.Claims.Claimant.MedicalTreatment)
			Get
				Return m_MedicalTreatments
			End Get
			Set(ByVal value As InsCollection(Of Objects.Claims.Claimant.MedicalTreatment))
				m_MedicalTreatments = value
			End Set
		End Property
	End Class
End Namespace
