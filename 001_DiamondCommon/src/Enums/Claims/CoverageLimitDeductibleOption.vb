' Says where a coverage limit or deductible value comes from: the coverage, a standard deductible,
' custom logic or a static value.
Imports System.Runtime.Serialization

Namespace Enums.Claims
    <Serializable(), DataContract(Name:="CoverageLimitDeductibleOption")>
    Public Enum CoverageLimitDeductibleOption
        ''' <summary>
        ''' NA (0) is the default, meaning no source was picked.
        ''' </summary>
        <EnumMember(Value:="0")>
        NA = 0
        <EnumMember(Value:="1")>
        FromCoverage = 1
        <EnumMember(Value:="2")>
        StandardDeductible = 2
        <EnumMember(Value:="3")>
        CustomLogic = 3
        <EnumMember(Value:="4")>
        StaticValue = 4
    End Enum
End Namespace
