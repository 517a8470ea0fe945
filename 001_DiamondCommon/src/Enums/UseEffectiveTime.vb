' Effective-time settings with Disabled at 0, so an unset field reads as Disabled and serializes
' as "0".
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="UseEffectiveTime")> _
Public Enum UseEffectiveTime
    <EnumMember(Value:="0")> Disabled = 0
    <EnumMember(Value:="1")> ManualOnUI = 1
    <EnumMember(Value:="2")> AutomaticOverRideOnUI = 2
End Enum
End Namespace
