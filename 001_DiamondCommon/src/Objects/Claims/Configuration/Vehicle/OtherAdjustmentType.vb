' Holds one vehicle other-adjustment type, a description and its id, mapped to the
' ClaimVehicleOtherAdjustmentType table keyed by company_id and
' claimvehicleotheradjustmenttype_id; VehicleTotalLoss stores such an id in its own
' OtherAdjustmentTypeId column.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Configuration.Vehicle

	<Serializable()> _
	<DataContract([Namespace]:="http://www.claimsobjects.example/common/objects/1.0/Claims/Configuration/Vehicle/")> _
	<DataTable("Connection_Diamond", "ClaimVehicleOtherAdjustmentType", "", New String() {"company_id", "claimvehicleotheradjustmenttype_id"})> _
	<DataFieldMissing("added_date")> _
	Public Class OtherAdjustmentType

		Inherits InsTableObject

#Region " Data Elements "

		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String

		<DataField("claimvehicleotheradjustmenttype_id")> _
		<DataMember(Name:="OtherAdjustmentTypeId", EmitDefaultValue:=False)> _
		Protected m_OtherAdjustmentTypeId As Int32

#End Region

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(value As String)
				SetFieldValue2(Of String)(m_Description, value, "Description", True)
			End Set
		End Property

		Public Property OtherAdjustmentTypeId() As Integer
			Get
				Return m_OtherAdjustmentTypeId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_OtherAdjustmentTypeId, value, "OtherAdjustmentTypeId", True)
			End Set
		End Property

		Public Overrides Function ToString() As String
			' Returns the description and a state tag: IsNew gives "(new)", otherwise IsChanged
			' gives "(changed)", otherwise the Nothing argument formats as empty text, leaving a
			' trailing space after the description.
			Return String.Format("{0} {1}", Description, If(IsNew, "(new)", If(IsChanged, "(changed)", Nothing)))
		End Function

	End Class

End Namespace
