' Sorts claim financial amounts into seven categories numbered 1 to 7, from Indemnity to ExpRec.
' There is no zero member, so a default 0 matches none of them.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims

	<DataContract(Name:="ClaimFinancialCategory")>
	<Serializable()>
	Public Enum ClaimFinancialCategory
        <EnumMember(Value:="1")> Indemnity = 1
        <EnumMember(Value:="2")> ALAE = 2
        <EnumMember(Value:="3")> NonALAE = 3
        <EnumMember(Value:="4")> Salvage = 4
        <EnumMember(Value:="5")> Subro = 5
        <EnumMember(Value:="6")> OtherExp = 6
        <EnumMember(Value:="7")> ExpRec = 7
    End Enum
End Namespace
