' Implicit values 0 to 2 match their EnumMember strings; NA, at 0, is the default of an unset
' field and carries the label N/A.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.Policy.Configuration.CoverageDefaultPlans
    <DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Policy/Configuration/CoverageDefaultPlans")> _
    <Serializable()> _
    Public Enum AssignmentType
        <EnumMember(Value:="0")> <Description("N/A")> NA
        <EnumMember(Value:="1")> Include
        <EnumMember(Value:="2")> Exclude
    End Enum
End Namespace
