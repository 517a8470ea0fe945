Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.AutoInfo
''' <summary>
''' Data contract serialization writes each member as its EnumMember string, which repeats the
''' member's number (e.g. "131" for 131), so renaming a member leaves serialized data unchanged but
''' editing a Value string does not.
''' </summary>
<DataContract(Name:="AutoInfoThirdPartyType")>
<Serializable()>
Public Enum AutoInfoThirdPartyType
    ''' <summary>
    ''' Values are not contiguous. 132, 133, 136 and 137 are unused here, and 139 is taken by
    ''' AutoDiscoveryThirdPartyType.
    ''' </summary>
    <EnumMember(Value:="131")> ISOVeriskRAPAEnvironmentalFactors = 131
    ''' <summary>
    ''' Members 131, 134 and 135 carry no Description attribute; from 138 on, every member has one
    ''' giving its display text.
    ''' </summary>
    <EnumMember(Value:="134")> VeriskMVRSubmitRequest = 134
    <EnumMember(Value:="135")> VeriskMVRRetrieveReport = 135
    <EnumMember(Value:="138")> <Description("Coverage Verifier (CV) POPI")> ISOVeriskCoverageVerifierPOPI = 138
    <EnumMember(Value:="140")> <Description("RAPA API Make Lookup")> RapaApiMakeLookup = 140
    <EnumMember(Value:="141")> <Description("RAPA API Model Lookup")> RapaApiModelLookup = 141
    <EnumMember(Value:="142")> <Description("RAPA API VIN Search")> RapaApiVinSearch = 142
    <EnumMember(Value:="143")> <Description("RAPA API Year/Make/Model Search")> RapaApiYearMakeModelSearch = 143
    ''' <summary>
    ''' The jump from 143 to 154 leaves 144 through 153 unused in this enum.
    ''' </summary>
    <EnumMember(Value:="154")> <Description("LexisNexis Vehicle History")> LexisNexisVehicleHistory = 154
    <EnumMember(Value:="155")> <Description("LexisNexis Vehicle Build")> LexisNexisVehicleBuild = 155
    ''' <summary>
    ''' Each regular product and its renewal variant take adjacent values: 187/188 and 189/190.
    ''' </summary>
    <EnumMember(Value:="187")> <Description("LexisNexis MVR")> LexisNexisMVR = 187
    ''' <summary>
    ''' Each renewal variant's Description is its base product's text plus a "(Renewals)" suffix, as
    ''' 188 does with 187.
    ''' </summary>
    <EnumMember(Value:="188")> <Description("LexisNexis MVR (Renewals)")> LexisNexisMVRRenewals = 188
    <EnumMember(Value:="189")> <Description("LexisNexis CLUE Auto")> LexisNexisCLUEAuto = 189
    <EnumMember(Value:="190")> <Description("LexisNexis CLUE Auto (Renewals)")> LexisNexisCLUEAutoRenewals = 190
End Enum
End Namespace
