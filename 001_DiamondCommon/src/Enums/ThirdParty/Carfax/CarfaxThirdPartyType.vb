' Single request kind, numbered 86, serialized as the text "86".
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.Carfax
<DataContract(Name:="CarfaxThirdPartyType")>
<Serializable()>
Public Enum CarfaxThirdPartyType
    <EnumMember(Value:="86")> CarfaxTBC = 86
End Enum
End Namespace
