' Lists the actions taken after an inspection, serialized by number; NA is the default 0, and
' NoAction at 1 is a distinct, chosen outcome.
Namespace Enums.Inspection
<Serializable()>
<Runtime.Serialization.DataContract(Name:="InspectionActionType")>
Public Enum InspectionActionType

    <Runtime.Serialization.EnumMember(Value:="0")>
    NA = 0

    <Runtime.Serialization.EnumMember(Value:="1")>
    NoAction = 1

    <Runtime.Serialization.EnumMember(Value:="2")>
    NonRenew = 2

    <Runtime.Serialization.EnumMember(Value:="3")>
    CancelMidterm = 3

    <Runtime.Serialization.EnumMember(Value:="4")>
    IncreaseDeductible = 4

    <Runtime.Serialization.EnumMember(Value:="5")>
    ExcludeCoverage = 5

    <Runtime.Serialization.EnumMember(Value:="6")>
    AmendIRPM = 6

    <Runtime.Serialization.EnumMember(Value:="7")>
    Other = 7

    ''' <summary>
    ''' IncreaseCoverage follows Other at 8, so Other isn't the last value; a new member needs the
    ''' next free number, not Other's position.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="8")>
    IncreaseCoverage = 8

End Enum
End Namespace
