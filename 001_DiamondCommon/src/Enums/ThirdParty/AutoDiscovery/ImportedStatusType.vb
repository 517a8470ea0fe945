' Import outcome of a reported record; NA is zero, so a new or unset field of this type reads as
' NA.
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.AutoDiscovery
<DataContract(Name:="ImportedStatusType")>
<Serializable()>
Public Enum ImportedStatusType
    <EnumMember(Value:="0")> NA = 0
    <EnumMember(Value:="1")> Reported = 1
    <EnumMember(Value:="2")> Imported = 2
    <EnumMember(Value:="3")> ManuallyImported = 3
    <EnumMember(Value:="4")> Rejected = 4
    <EnumMember(Value:="5")> SystemDuplicate = 5
End Enum
End Namespace
