' Change state of a coverage plan, valued 0 to 3: as loaded, newly added, modified or deleted.
Imports System.Runtime.Serialization

Namespace Enums.Agency
<DataContract(Name:="CoveragePlanStatus")>
<Serializable()>
Public Enum CoveragePlanStatus
    <EnumMember(Value:="0")> Loaded
    <EnumMember(Value:="1")> NewStatus
    <EnumMember(Value:="2")> Modified
    <EnumMember(Value:="3")> Deleted
End Enum
End Namespace
