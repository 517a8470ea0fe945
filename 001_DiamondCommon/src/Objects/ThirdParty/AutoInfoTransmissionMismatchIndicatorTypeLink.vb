' Represents one row linking an AutoInfoTransmission id and unit number to a mismatch indicator
' type id, holding only those three integers with table-mapping and data contract attributes.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
	''' <summary>
	''' The DataTable attribute leaves its id-column argument empty and lists all three mapped
	''' columns in its array, matching the three fields this class carries.
	''' </summary>
	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("Connection_Company", "AutoInfoTransmissionMismatchIndicatorTypeLink", "", New String() {"autoinfotransmission_id", "unit_num", "choicepointmismatchindicatortype_id"})> _
	<DataFieldMissing("added_date")> _
	Public Class AutoInfoTransmissionMismatchIndicatorTypeLink
		Inherits InsTableObject
		''' <summary>
		''' Constructor
		''' </summary>
		Public Sub New()

		End Sub

		''' <summary>autoinfotransmission_id</summary>
		<DataMember(Name:="AutoInfoTransmissionId", EmitDefaultValue:=False)> _
		<DataField("autoinfotransmission_id")> _
		Protected m_AutoInfoTransmissionId As Integer
		''' <summary>Property for autoinfotransmission_id</summary>
		Public Property AutoInfoTransmissionId() As Integer
			Get
				Return m_AutoInfoTransmissionId
			End Get
			Set(ByVal Value As Integer)
				' As in the license class, this id alone is set through SetFieldValue2 with True,
				' while the other two use SetFieldValue.
				SetFieldValue2(m_AutoInfoTransmissionId, Value, "AutoInfoTransmissionId", True)
			End Set
		End Property

		''' <summary>unit_num</summary>
		<DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
		<DataField("unit_num")> _
		Protected m_UnitNum As Integer
		''' <summary>Property for unit_num</summary>
		Public Property UnitNum() As Integer
			Get
				Return m_UnitNum
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_UnitNum, Value, "UnitNum")
			End Set
		End Property

		''' <summary>choicepointmismatchindicatortype_id</summary>
		<DataMember(Name:="ChoicepointMismatchIndicatortypeID", EmitDefaultValue:=False)> _
		<DataField("choicepointmismatchindicatortype_id")> _
		Protected m_ChoicepointMismatchIndicatortypeID As Integer
		''' <summary>Property for choicepointmismatchindicatortype_id</summary>
		Public Property ChoicepointMismatchIndicatortypeID() As Integer
			Get
				' With EmitDefaultValue False and no serialization callbacks, a zero in any of the
				' three fields is omitted when written and reads back as zero.
				Return m_ChoicepointMismatchIndicatortypeID
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_ChoicepointMismatchIndicatortypeID, Value, "ChoicepointMismatchIndicatortypeID")
			End Set
		End Property

	End Class
End Namespace
