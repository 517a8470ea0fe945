' Status codes for an outside request; DataContractSerializer writes each as its number in text,
' so Sent goes out as "47".
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.ACD
<DataContract(Name:="ACDThirdPartyStatus")>
<Serializable()>
Public Enum ACDThirdPartyStatus
    <EnumMember(Value:="47")> Sent = 47
    <EnumMember(Value:="48")> Completed = 48
    <EnumMember(Value:="49")> ErrorReceived = 49
    <EnumMember(Value:="50")> CopiedForward = 50
    <EnumMember(Value:="51")> Deleted = 51
End Enum
End Namespace
