' Lists six firm roles numbered 1 to 6, each serialized as its number string.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimFirmType")>
	<Serializable()>
	Public Enum ClaimFirmType
		<EnumMember(Value:="1")> Defense = 1
		<EnumMember(Value:="2")> Plaintiff = 2
		''' <summary>
		''' The underscore is part of the member name; EnumMember serializes this member as "3", so
		''' the name itself never appears in serialized data.
		''' </summary>
		<EnumMember(Value:="3")> Public_Adjuster = 3
		<EnumMember(Value:="4")> OtherCounsel = 4
		<EnumMember(Value:="5")> CollectionAgency = 5
		<EnumMember(Value:="6")> FirstPartySubrogationAttorney = 6
	End Enum
End Namespace
