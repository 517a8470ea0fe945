' Request status codes; its contract name matches BinTech's, and the default namespace, taken from
' the CLR namespace, keeps them apart.
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.AutoDiscovery
<DataContract(Name:="ThirdPartyStatus")>
<Serializable()>
Public Enum ThirdPartyStatus
    <EnumMember(Value:="95")> Sent = 95
    <EnumMember(Value:="96")> Completed = 96
    <EnumMember(Value:="97")> ErrorReceived = 97
    <EnumMember(Value:="98")> Deleted = 98
End Enum
End Namespace
