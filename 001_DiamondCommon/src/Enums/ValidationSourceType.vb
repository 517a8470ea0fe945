' Base and Customer validation sources, valued 1 and 2, with no member at 0 for an unset field.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="ValidationSourceType")> _
Public Enum ValidationSourceType
    <EnumMember(Value:="1")> Base = 1
    <EnumMember(Value:="2")> Customer = 2
End Enum
End Namespace
