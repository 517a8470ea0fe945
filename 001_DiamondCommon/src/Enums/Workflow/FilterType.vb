' Search filter fields, by policy number, claim number or insured name, each with a Description
' label. NA at -1 and None at 0 are distinct values, and None is the default.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Workflow
    <Serializable()> _
    <DataContract(Name:="FilterType")> _
    Public Enum FilterType
        <EnumMember(Value:="-1")> <Description("NA")> NA = -1
        <EnumMember(Value:="0")> <Description("None")> None = 0
        <EnumMember(Value:="1")> <Description("Policy Number")> PolicyNumber = 1
        <EnumMember(Value:="2")> <Description("Claim Number")> ClaimNumber = 2
        <EnumMember(Value:="3")> <Description("Insured Name")> InsuredName = 3
    End Enum
End Namespace
