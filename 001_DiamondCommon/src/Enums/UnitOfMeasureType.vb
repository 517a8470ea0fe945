' Distance units with NA at 0 as the unset value; Miles is 1 and Kilometers 2.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="UnitOfMeasureType")> _
Public Enum UnitOfMeasureType
    <EnumMember(Value:="0")> NA = 0
    <EnumMember(Value:="1")> Miles = 1
    <EnumMember(Value:="2")> Kilometers = 2
End Enum
End Namespace
