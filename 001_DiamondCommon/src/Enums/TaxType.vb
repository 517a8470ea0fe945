' Tax identifier kinds. BLANK at -1 is distinct from Unassigned at 0, and only Unassigned is what
' an unset field holds.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="TaxType")> _
Public Enum TaxType
    <EnumMember(Value:="-1")> BLANK = -1
    <EnumMember(Value:="0")> Unassigned = 0
    <EnumMember(Value:="1")> SSN = 1
    <EnumMember(Value:="2")> FEIN = 2
End Enum
End Namespace
