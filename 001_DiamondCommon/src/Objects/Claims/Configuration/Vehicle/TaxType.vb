' Holds one vehicle tax type, a description and its id, mapped to the ClaimVehicleTaxType table
' keyed by company_id and claimvehicletaxtype_id; VehicleTotalLossTax rows refer to it through
' their TaxTypeId column.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Configuration.Vehicle

	<Serializable()> _
	<DataContract([Namespace]:="http://www.claimsobjects.example/common/objects/1.0/Claims/Configuration/Vehicle/")> _
	<DataTable("Connection_Diamond", "ClaimVehicleTaxType", "", New String() {"company_id", "claimvehicletaxtype_id"})> _
	<DataFieldMissing("added_date")> _
	Public Class TaxType

		Inherits InsTableObject

#Region " Data Elements "

		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String

		<DataField("claimvehicletaxtype_id")> _
		<DataMember(Name:="TaxTypeId", EmitDefaultValue:=False)> _
		Protected m_TaxTypeId As Int32

#End Region

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(value As String)
				SetFieldValue2(Of String)(m_Description, value, "Description", True)
			End Set
		End Property

		Public Property TaxTypeId() As Integer
			Get
				Return m_TaxTypeId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_TaxTypeId, value, "TaxTypeId", True)
			End Set
		End Property

		Public Overrides Function ToString() As String
			' Formats as description plus state tag, so a changed "Sales" row prints "Sales
			' (changed)" and an unchanged one prints "Sales " with a trailing space.
			Return String.Format("{0} {1}", Description, If(IsNew, "(new)", If(IsChanged, "(changed)", Nothing)))
		End Function

	End Class

End Namespace
