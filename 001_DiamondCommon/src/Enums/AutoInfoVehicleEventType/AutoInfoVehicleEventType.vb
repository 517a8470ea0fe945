' Vehicle history event kinds, valued 1 to 14, from recall history and certified pre-owned status
' through damage severities, taxi, rental and commercial use, title brands, odometer issues and
' grey market.
Imports System.Runtime.Serialization

Namespace Enums.AutoInfoVehicleEventType

<DataContract(Name:="AutoInfoVehicleEventType")>
<Serializable()>
Public Enum AutoInfoVehicleEventType
    ''' <summary>
    ''' Unassigned is -1 to keep it apart from None, which is 0 and so is what an unset field holds.
    ''' </summary>
    <EnumMember(Value:="-1")>
    Unassigned = -1
    <EnumMember(Value:="0")>
    None = 0
    <EnumMember(Value:="1")>
    RecallHistory = 1
    <EnumMember(Value:="2")>
    CertifiedPreOwned = 2
    <EnumMember(Value:="3")>
    TotalLossSalvage = 3
    <EnumMember(Value:="4")>
    SevereAccident = 4
    <EnumMember(Value:="5")>
    MajorDamageIncident = 5
    <EnumMember(Value:="6")>
    MinorDamageIncident = 6
    <EnumMember(Value:="7")>
    SeverityUnknown = 7
    <EnumMember(Value:="8")>
    TaxiUse = 8
    <EnumMember(Value:="9")>
    RentalUse = 9
    <EnumMember(Value:="10")>
    CommericalUse = 10
    <EnumMember(Value:="11")>
    PolicyGovernmentUse = 11
    <EnumMember(Value:="12")>
    BrandedTitleUse = 12
    <EnumMember(Value:="13")>
    OdometerIssues = 13
    <EnumMember(Value:="14")>
    GreyMarket = 14
End Enum

End Namespace
