' Single business event kind, numbered 169, with no DataContract attribute.
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.CCC
Public Enum BusinessEventType
    <EnumMember(Value:="169")> ClaimTotalLoss = 169
End Enum
End Namespace
