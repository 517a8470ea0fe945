' Kinds of outside discovery request, each serialized as its number in text.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.AutoDiscovery
<DataContract(Name:="AutoDiscoveryThirdPartyType")>
<Serializable()>
Public Enum AutoDiscoveryThirdPartyType
    <EnumMember(Value:="111")> ITCUndisclosedDriverDiscovery = 111
    <EnumMember(Value:="139")> UDIHouseholdDriverSolution = 139
    ''' <summary>
    ''' Only the last two members carry a Description label, which separates the renewal variant by
    ''' its suffix.
    ''' </summary>
    <EnumMember(Value:="199")> <Description("LexisNexis Auto Data Prefill")> LexisNexisAutoDataPrefill = 199
    <EnumMember(Value:="200")> <Description("LexisNexis Auto Data Prefill (Renewals)")> LexisNexisAutoDataPrefillRenewals = 200

End Enum
End Namespace
