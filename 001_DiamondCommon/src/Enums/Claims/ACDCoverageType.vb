' Names four coverage kinds, numbered 0 to 3, that serialize as their number strings.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ACDCoverageType")>
	<Serializable()>
	Public Enum ACDCoverageType
        ''' <summary>
        ''' The Description texts are lower-case, such as "umpd" for UMPD, so they differ in case
        ''' from the member names.
        ''' </summary>
        <ComponentModel.Description("comp")>
        <EnumMember(Value:="0")> Comp = 0
        <ComponentModel.Description("coll")>
        <EnumMember(Value:="1")> Coll = 1
        <ComponentModel.Description("pd")>
        <EnumMember(Value:="2")> PD = 2
        <ComponentModel.Description("umpd")>
        <EnumMember(Value:="3")> UMPD = 3
    End Enum
End Namespace
