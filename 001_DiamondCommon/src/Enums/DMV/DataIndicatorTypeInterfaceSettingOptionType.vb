' DMV data-indicator options with the same names as DataIndicatorType, but Integer-backed and
' starting at 82.
Imports System
Imports System.Runtime.Serialization

Namespace Enums.DMV
<Serializable()> _
<DataContractAttribute(Name:="DataIndicatorTypeInterfaceSettingOptionType", [Namespace]:="DMV")> _
Public Enum DataIndicatorTypeInterfaceSettingOptionType As Integer
    ''' <summary>
    ''' Not Applicable
    ''' </summary>
    <EnumMemberAttribute(Value:="82")> NA = 82
    ''' <summary>
    ''' Production
    ''' </summary>
    <EnumMemberAttribute(Value:="83")> Production
    ''' <summary>
    ''' Test
    ''' </summary>
    <EnumMemberAttribute(Value:="84")> Test
End Enum
End Namespace
