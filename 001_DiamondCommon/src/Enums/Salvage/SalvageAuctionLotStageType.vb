Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Salvage

    ''' <summary>
    ''' Represents the status of a Diamond Salvage Auction Lot
    ''' </summary>
    <Serializable, DataContract(Name:="SalvageAuctionLotStageType")>
    Public Enum SalvageAuctionLotStageType
        ''' <summary>
        ''' Represents no options available.
        ''' </summary>
        <Description("NA"), EnumMember(Value:="0")>
        NA = 0

        ''' <summary>
        ''' Represents the FinalSettlementEnded available.
        ''' </summary>
        <Description("FSEN"), EnumMember(Value:="25")>
        IAAFinalSettlementEnded = 25

        ''' <summary>
        ''' Represents the PendingValidatedSale available.
        ''' </summary>
        <Description("SAL5"), EnumMember(Value:="38")>
        IAAPendingValidatedSale = 38

        ''' <summary>
        ''' Represents the SalvageSold available.
        ''' </summary>
        <Description("SAL4"), EnumMember(Value:="31")>
        IAASalvageSold = 31
    End Enum

End Namespace
