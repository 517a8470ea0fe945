' Lists input control kinds whose values 0 to 5 match the first six members of
' CoverageCodeDisplayType, so a cast between them keeps the meaning.
Imports System.Runtime.Serialization
Namespace Enums
<Serializable> _
<DataContract(Name:="CoverageCodeDataType")> _
Public Enum CoverageCodeDataType
    <EnumMember(Value:="0")> _
    NA = 0

    <EnumMember(Value:="1")> _
    [Date] = 1

    <EnumMember(Value:="2")> _
    Combo = 2

    <EnumMember(Value:="3")> _
    Edit = 3

    <EnumMember(Value:="4")> _
    CheckBox = 4

    <EnumMember(Value:="5")> _
    Button = 5
End Enum
End Namespace
