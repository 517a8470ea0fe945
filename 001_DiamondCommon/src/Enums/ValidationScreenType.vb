' A single member, None at 0, which is also the default of any field of this type.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="ValidationScreenType")> _
Public Enum ValidationScreenType
    <EnumMember(Value:="0")> None = 0
End Enum
End Namespace
