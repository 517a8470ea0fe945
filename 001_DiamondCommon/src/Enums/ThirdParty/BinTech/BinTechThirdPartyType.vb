' Single request kind, serialized under contract name BinTechProductType, not the type name.
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.BinTech
<DataContract(Name:="BinTechProductType")>
<Serializable()>
Public Enum BinTechThirdPartyType
    <EnumMember(Value:="57")> FloodQuote = 57
End Enum
End Namespace
