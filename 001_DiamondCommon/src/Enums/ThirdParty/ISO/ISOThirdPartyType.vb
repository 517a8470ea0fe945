' Identifies the kind of ISO third-party exchange, each with a fixed number written as matching
' EnumMember text.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.ISO

    <Serializable()>
    <DataContract(Name:="ISOThirdPartyType")>
    Public Enum ISOThirdPartyType

        ''' <summary>
        ''' No member has the value 0, so an unassigned field of this type holds a number that
        ''' matches no name.
        ''' </summary>
        <EnumMember(Value:="28")> ISOPassportPPC = 28
        <EnumMember(Value:="42")> APlus = 42
        <EnumMember(Value:="51")> RCPOS = 51
        <EnumMember(Value:="52")> APlusAuto = 52
        <EnumMember(Value:="56")> CoverageVerifierAuto = 56
        <EnumMember(Value:="97")> UndisclosedDriverReport = 97
        ''' <summary>
        ''' The claim search kinds occupy 100 to 106, with StopCMSQuery at 130 and the security
        ''' token at 132 outside that run.
        ''' </summary>
        <EnumMember(Value:="100")> ISOClaimSearchUpdate = 100
        <EnumMember(Value:="101")> ISOClaimSearchInitial = 101
        <EnumMember(Value:="102")> ISOClaimSearchReplacement = 102
        <EnumMember(Value:="103")> ISOClaimSearchAutomaticUpdate = 103
        <EnumMember(Value:="104")> ISOClaimSearchVehicleRecoveryReport = 104
        <EnumMember(Value:="105")> ISOClaimSearchImpoundUpdate = 105
        <EnumMember(Value:="106")> ISOClaimSearchAsynchronousResponse = 106
        <EnumMember(Value:="130")> ISOClaimSearchStopCMSQuery = 130
        <EnumMember(Value:="132")> ISOSecurityToken = 132

    End Enum

End Namespace
