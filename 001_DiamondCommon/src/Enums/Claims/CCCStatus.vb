' Tracks five statuses numbered 1 to 5. There is no zero member, so a default-initialized value of
' 0 matches none of them.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="CCCStatus")>
	<Serializable()>
	Public Enum CCCStatus
		<EnumMember(Value:="1")> Open = 1
		<EnumMember(Value:="2")> Cancelled = 2
		<EnumMember(Value:="3")> Completed = 3
		<EnumMember(Value:="4")> Supplemental = 4
		<EnumMember(Value:="5")> Failed = 5
	End Enum
End Namespace
