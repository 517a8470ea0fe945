' Filing values covering SR22 charge handling, load-order positions for filing history and filing
' info, and export and requirement statuses. The status enums supply display text through
' Description attributes.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.FilingInfo

    <Serializable()>
    <DataContract(Name:="SR22Type")>
    Public Enum SR22Type
        ''' <summary>
        ''' None is 0, and the four charge actions take 1 to 4.
        ''' </summary>
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> Charge = 1
        <EnumMember(Value:="2")> AlreadyCharged = 2
        <EnumMember(Value:="3")> NoCharge = 3
        <EnumMember(Value:="4")> DeleteCharge = 4
    End Enum

    <Serializable()>
    <DataContract(Name:="FilingHistoryLoadOrder")>
    Public Enum FilingHistoryLoadOrder
        ''' <summary>
        ''' Each load-order enum has two positions, the record at 0 and its max number at 1, both
        ''' assigned by declaration order.
        ''' </summary>
        <EnumMember(Value:="0")> FilingHistory
        <EnumMember(Value:="1")> MaxFilingHistoryNum
    End Enum

    <Serializable()>
    <DataContract(Name:="FilingInfoLoadOrder")>
    Public Enum FilingInfoLoadOrder
        <EnumMember(Value:="0")> FilingInfo
        <EnumMember(Value:="1")> MaxFilingInfoNum

    End Enum

    <DataContract(Name:="FilingStatusType")>
    Public Enum FilingStatusType
        ''' <summary>
        ''' Unknown is -1 with empty display text, separate from NA at 0, whose display text is N/A.
        ''' </summary>
        <EnumMember(Value:="-1")> <Description("")> Unknown = -1
        <EnumMember(Value:="0")> <Description("N/A")> NA = 0
        ''' <summary>
        ''' Statuses 1 to 6 run from Not_Exported through Processing and Exported to Accepted,
        ''' Rejected or Errors.
        ''' </summary>
        <EnumMember(Value:="1")> <Description("Not Exported")> Not_Exported = 1
        <EnumMember(Value:="2")> <Description("Processing")> Processing = 2
        <EnumMember(Value:="3")> <Description("Exported")> Exported = 3
        <EnumMember(Value:="4")> <Description("Accepted")> Accepted = 4
        <EnumMember(Value:="5")> <Description("Rejected")> Rejected = 5
        <EnumMember(Value:="6")> <Description("Errors")> Errors = 6
    End Enum

    <DataContract(Name:="FilingRequiredType")>
    Public Enum FilingRequiredType
        ''' <summary>
        ''' SR22 and SR26 each have a Required and an Issued value, at 1 and 2 and at 3 and 4.
        ''' Unknown is -1 and Not_Required is 0.
        ''' </summary>
        <EnumMember(Value:="-1")> <Description("")> Unknown = -1
        <EnumMember(Value:="0")> <Description("Not Required")> Not_Required = 0
        <EnumMember(Value:="1")> <Description("SR22 Required")> SR22_Required = 1
        <EnumMember(Value:="2")> <Description("SR22 Issued")> SR22_Issued = 2
        <EnumMember(Value:="3")> <Description("SR26 Required")> SR26_Required = 3
        <EnumMember(Value:="4")> <Description("SR26 Issued")> SR26_Issued = 4
    End Enum
End Namespace
