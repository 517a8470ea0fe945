' Marks a reporting run as normal or initial. It is stored as a Byte, with NotAssigned at 0.
Imports System.Runtime.Serialization
Namespace Enums.WCReporting
<DataContract(Name:="DataModeType")>
<Serializable()>
Public Enum DataModeType As Byte
	<EnumMember(Value:="0")> NotAssigned = 0
	<EnumMember(Value:="1")> Normal
	<EnumMember(Value:="2")> Initial
End Enum
End Namespace
