' Same four change states as CoveragePlanStatus, applied to a single coverage, with identical
' values 0 to 3.
Imports System.Runtime.Serialization

Namespace Enums.Agency
<DataContract(Name:="CoverageStatus")>
<Serializable()>
Public Enum CoverageStatus
    <EnumMember(Value:="0")> Loaded
    <EnumMember(Value:="1")> NewStatus
    <EnumMember(Value:="2")> Modified
    <EnumMember(Value:="3")> Deleted
End Enum
End Namespace
