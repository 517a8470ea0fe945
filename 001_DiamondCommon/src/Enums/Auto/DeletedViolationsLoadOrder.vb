' Load position for deleted violations; Violations and MaxViolationNum both equal 0, so they are
' the same value.
Imports System.Runtime.Serialization

Namespace Enums.Auto
<DataContract(Name:="DeletedViolationsLoadOrder")>
<Serializable()>
Public Enum DeletedViolationsLoadOrder
    <EnumMember(Value:="0")> Violations = 0
    MaxViolationNum = 0
End Enum
End Namespace
