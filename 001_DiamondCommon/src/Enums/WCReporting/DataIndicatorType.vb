' Marks reporting data as production or test. It is stored as a Byte, with NotAssigned at 0.
Imports System.Runtime.Serialization
Namespace Enums.WCReporting
<DataContract(Name:="DataIndicatorType")>
<Serializable()>
Public Enum DataIndicatorType As Byte
	<EnumMember(Value:="0")> NotAssigned = 0
	<EnumMember(Value:="1")> Production
	<EnumMember(Value:="2")> Test
End Enum
End Namespace
