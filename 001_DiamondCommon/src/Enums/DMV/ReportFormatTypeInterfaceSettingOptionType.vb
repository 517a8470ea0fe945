' DMV report format options, with X12 fixed at 168.
Imports System
Imports System.Runtime.Serialization

Namespace Enums.DMV
<Serializable()> _
<DataContractAttribute(Name:="ReportFormatTypeInterfaceSettingOptionType", [Namespace]:="DMV")> _
Public Enum ReportFormatTypeInterfaceSettingOptionType As Integer
    ''' <summary>
    ''' X12
    ''' </summary>
    <EnumMemberAttribute(Value:="168")> X12 = 168
    ''' <summary>
    ''' State Specific
    ''' </summary>
    <EnumMemberAttribute(Value:="169"), System.ComponentModel.Description("State Specific")> StateSpecific
End Enum
End Namespace
