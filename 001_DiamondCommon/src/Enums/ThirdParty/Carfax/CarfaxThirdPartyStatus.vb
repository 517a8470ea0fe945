' Request status codes 74 to 77, the same four states as the discovery statuses but in a separate
' number range.
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.Carfax
<DataContract(Name:="CarfaxThirdPartyStatus")>
<Serializable()>
Public Enum CarfaxThirdPartyStatus
    <EnumMember(Value:="74")> Sent = 74
    <EnumMember(Value:="75")> Completed = 75
    <EnumMember(Value:="76")> ErrorReceived = 76
    <EnumMember(Value:="77")> Deleted = 77
End Enum
End Namespace
