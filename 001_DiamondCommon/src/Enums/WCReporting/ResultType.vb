' Result of a reporting step: completed, skipped or failed, with NA at 0. It is stored as a Byte.
Imports System.Runtime.Serialization
Namespace Enums.WCReporting
<DataContract(Name:="ResultType")>
<Serializable()>
Public Enum ResultType As Byte
	<EnumMember(Value:="0")> NA = 0
	<EnumMember(Value:="1")> Completed
	<EnumMember(Value:="2")> Skipped
	<EnumMember(Value:="3")> Failed
End Enum
End Namespace
