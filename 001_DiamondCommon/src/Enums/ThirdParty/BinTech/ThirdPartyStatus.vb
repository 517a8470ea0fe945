' Pass or fail outcome codes, 54 and 55, written as number text.
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.BinTech
<DataContract(Name:="ThirdPartyStatus")>
<Serializable()>
Public Enum ThirdPartyStatus
    <EnumMember(Value:="54")> Success = 54
    <EnumMember(Value:="55")> Fail = 55
End Enum
End Namespace
