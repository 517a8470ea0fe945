' Implicit values 0 to 3 match their EnumMember strings; NA, at 0, is the default and has the
' Description label N/A.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.Policy.Configuration
    <DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Policy/Configuration")> _
    <Serializable()> _
    Public Enum ActionType
        <EnumMember(Value:="0")> <Description("N/A")> NA
        <EnumMember(Value:="1")> Add
        <EnumMember(Value:="2")> Edit
        <EnumMember(Value:="3")> Delete
    End Enum
End Namespace
