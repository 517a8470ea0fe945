' Records the result of a report as clear, not clear, not found or rejected, with NotAssigned 0
' hidden from designer lists.
Imports System.ComponentModel

Namespace Enums.ThirdParty.IIX
	<Serializable, System.Runtime.Serialization.DataContract(Name:="MotorVehicleReportStatus")>
	Public Enum MotorVehicleReportStatus
		<System.Runtime.Serialization.EnumMember(Value:="0"), System.ComponentModel.Browsable(False)> NotAssigned
		<System.Runtime.Serialization.EnumMember(Value:="1")> Clear
		''' <summary>
		''' Only NotClear and NotFound carry a Description with spaced text; the other members have
		''' no such attribute.
		''' </summary>
		<System.Runtime.Serialization.EnumMember(Value:="2"), Description("Not Clear")> NotClear
		<System.Runtime.Serialization.EnumMember(Value:="3"), Description("Not Found")> NotFound
		<System.Runtime.Serialization.EnumMember(Value:="4")> Rejected
	End Enum
End Namespace
