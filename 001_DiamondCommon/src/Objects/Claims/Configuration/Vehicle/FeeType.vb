' Describes one vehicle fee type, a description plus its id, mapped to the ClaimVehicleFeeType
' table whose DataTable key columns are company_id and claimvehiclefeetype_id; VehicleTotalLossFee
' rows refer to it through their own FeeTypeId.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Configuration.Vehicle

	<Serializable()> _
	<DataContract([Namespace]:="http://www.claimsobjects.example/common/objects/1.0/Claims/Configuration/Vehicle/")> _
	<DataTable("Connection_Diamond", "ClaimVehicleFeeType", "", New String() {"company_id", "claimvehiclefeetype_id"})> _
	<DataFieldMissing("added_date")> _
	Public Class FeeType

		Inherits InsTableObject

#Region " Data Elements "

		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String

		<DataField("claimvehiclefeetype_id")> _
		<DataMember(Name:="FeeTypeId", EmitDefaultValue:=False)> _
		Protected m_FeeTypeId As Int32

#End Region

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(value As String)
				SetFieldValue2(Of String)(m_Description, value, "Description", True)
			End Set
		End Property

		Public Property FeeTypeId() As Integer
			Get
				Return m_FeeTypeId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_FeeTypeId, value, "FeeTypeId", True)
			End Set
		End Property

		Public Overrides Function ToString() As String
			' Produces the description followed by a state tag: "(new)" when IsNew, else
			' "(changed)" when IsChanged, else Nothing, which String.Format renders as empty, so
			' an unchanged "Towing" row gives "Towing " with a trailing space.
			Return String.Format("{0} {1}", Description, If(IsNew, "(new)", If(IsChanged, "(changed)", Nothing)))
		End Function

	End Class

End Namespace
