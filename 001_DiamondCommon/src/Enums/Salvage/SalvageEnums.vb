' Declares salvage auction enumerations: how a vehicle reaches or leaves auction, the kind of
' pickup site, auction status, auction kind, and the disposition when a vehicle assignment is
' cancelled. Each enum has NA at zero, so unset fields read as NA. Each EnumMember Value repeats
' its member's integer.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.Salvage

    <Serializable()> _
     <DataContract(Name:="AuctionDeliveryType")> _
    Public Enum AuctionDeliveryType
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> AuctionPickup = 1
        <EnumMember(Value:="2")> BuyerPickup = 2
        <EnumMember(Value:="3")> VehicleDeliveredToAuction = 3
        <EnumMember(Value:="4")> Pickup = 4
        <EnumMember(Value:="5")> Delivery = 5
        <EnumMember(Value:="6")> IAAPickup = 6
        <EnumMember(Value:="7")> IAADelivery = 7
    End Enum

    <Serializable()> _
     <DataContract(Name:="AuctionPickupLocationType")> _
    Public Enum AuctionPickupLocationType
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> Commercial = 1
        <EnumMember(Value:="2")> Residential = 2
    End Enum

    <Serializable()> _
     <DataContract(Name:="AuctionStatusType")> _
    Public Enum AuctionStatusType
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> Assigned = 1
        <EnumMember(Value:="2")> Cancelled = 2
        <EnumMember(Value:="3")> Sold = 3
        <EnumMember(Value:="4")> Rejected = 4
    End Enum

    <Serializable()> _
     <DataContract(Name:="AuctionType")> _
    Public Enum AuctionType
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> CopartAPS2 = 1
        ''' <summary>
        ''' No member is numbered 2, so an integer 2 cast to AuctionType has no name and no
        ''' EnumMember value.
        ''' </summary>
        <EnumMember(Value:="3")> IAASalvage = 3
    End Enum

    <Serializable()> _
     <DataContract(Name:="IAACancelVehicleDispositionType")> _
    Public Enum IAACancelVehicleDispositionType
        ''' <summary>
        ''' The Description attributes supply display text with spaces, such as "Return Tow", read
        ''' through System.ComponentModel reflection. The member names themselves cannot contain
        ''' spaces.
        ''' </summary>
        <Description("NA")> <EnumMember(Value:="0")> NA = 0
        <Description("Return Tow")> <EnumMember(Value:="1")> ReturnTow = 1
        <Description("Provider Pickup")> <EnumMember(Value:="2")> ProviderPickup = 2
    End Enum

End Namespace
