' Holds one medical treatment type record, a description and an integer id, declared against the
' MedicalTreatmentType table by its class attributes, with each field tied to a column by
' DataField and exposed to data-contract serialization by DataMember.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Configuration.Medical

	<Serializable()> _
	<CLSCompliant(True)> _
	<DataContract([Namespace]:="http://www.claimsobjects.example/common/objects/1.0/Claims/Configuration/Medical/")> _
	<DataTable("Connection_Diamond", "MedicalTreatmentType", "", New String() {""})> _
	<DataFieldMissing("added_date")> _
	Public Class TreatmentType

		Inherits InsTableObject

#Region " Data Elements "

		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String

		<DataField("medicaltreatmenttype_id")> _
		<DataMember(Name:="TreatmentTypeId", EmitDefaultValue:=False)> _
		Protected m_TreatmentTypeId As Int32

#End Region

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(value As String)
				' Writes are passed to SetFieldValue2 along with the property name instead of
				' being stored directly, the same pattern both setters in this class use.
				SetFieldValue2(Of String)(m_Description, value, "Description", True)
			End Set
		End Property

		Public Property TreatmentTypeId() As Integer
			Get
				Return m_TreatmentTypeId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_TreatmentTypeId, value, "TreatmentTypeId", True)
			End Set
		End Property

	End Class

End Namespace
