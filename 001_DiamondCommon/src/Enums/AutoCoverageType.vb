' Says whether auto coverage applies: yes, no or non-owned only. NA is 0, which is the default.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Enums

#Region " AutoCoverageType Enumerator "

	<Serializable, DataContract(Name:="AutoCoverageType")>
	Public Enum AutoCoverageType
		<EnumMember(Value:="0")> NA
		<EnumMember(Value:="1")> Yes
		<EnumMember(Value:="2")> No
		<EnumMember(Value:="3")> NonOwnedOnly
	End Enum

#End Region

End Namespace
