' Gives the same five control kinds and numbers as CoverageCodeDataType, declared out of numeric
' order and with no member for 0.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums
    <Serializable> _
    <DataContract(Name:="CoverageDataType")> _
    Public Enum CoverageDataType
        <EnumMember(Value:="5")> Button = 5
        <EnumMember(Value:="4")> Checkbox = 4
        <EnumMember(Value:="2")> Combo = 2
        <EnumMember(Value:="1")> CoverageDate = 1
        <EnumMember(Value:="3")> Edit = 3
    End Enum
End Namespace
