' Names the kinds of claim change that can be raised as update events, from edits to claim parts
' to status changes, attachments, personnel moves, exports and transaction decisions. Each member
' carries two labels: a data-contract value that is its number as text, and a
' System.ComponentModel Description whose text equals the member's name. Code that shows or
' matches the description gets the same string as the member name.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.Claims
    <Serializable(), DataContract(Name:="ClaimUpdateEventType")>
    Public Enum ClaimUpdateEventType
        ''' <summary>
        ''' The values run from 1 to 29 with none at 0, so the type's default value has no member
        ''' and no description.
        ''' </summary>
        <EnumMember(Value:="1"), Description("Claim")>
        Claim = 1
        <EnumMember(Value:="2"), Description("Claimant")>
        Claimant = 2
        <EnumMember(Value:="3"), Description("Feature")>
        Feature = 3
        <EnumMember(Value:="4"), Description("Transaction")>
        Transaction = 4
        <EnumMember(Value:="5"), Description("Vehicle")>
        Vehicle = 5
        ''' <summary>
        ''' The brackets let the keyword Property serve as a member name.
        ''' </summary>
        <EnumMember(Value:="6"), Description("Property")>
        [Property] = 6
        <EnumMember(Value:="7"), Description("EOB")>
        EOB = 7
        ''' <summary>
        ''' The three status-change events, 8 to 10, are separate from the plain Claim, Claimant and
        ''' Feature events, 1 to 3, so handlers keyed on one set don't see the other.
        ''' </summary>
        <EnumMember(Value:="8"), Description("ClaimStatusChange")>
        ClaimStatusChange = 8
        <EnumMember(Value:="9"), Description("ClaimantStatusChange")>
        ClaimantStatusChange = 9
        <EnumMember(Value:="10"), Description("FeatureStatusChange")>
        FeatureStatusChange = 10
        <EnumMember(Value:="11"), Description("Print")>
        Print = 11
        ''' <summary>
        ''' AttachmentAdded, AttachmentDeleted and the general Attachment (14) are three separate
        ''' values, so a listener for Attachment gets neither add nor delete events.
        ''' </summary>
        <EnumMember(Value:="12"), Description("AttachmentAdded")>
        AttachmentAdded = 12
        <EnumMember(Value:="13"), Description("AttachmentDeleted")>
        AttachmentDeleted = 13
        <EnumMember(Value:="14"), Description("Attachment")>
        Attachment = 14
        <EnumMember(Value:="15"), Description("FNOLSubmission")>
        FNOLSubmission = 15
        <EnumMember(Value:="16"), Description("FeaturePersonnelChange")>
        FeaturePersonnelChange = 16
        <EnumMember(Value:="17"), Description("ClaimControlPersonnelChange")>
        ClaimControlPersonnelChange = 17
        <EnumMember(Value:="18"), Description("XactwareStatusExport")>
        XactwareStatusExport = 18
        <EnumMember(Value:="19"), Description("MilestoneCompleted")>
        MilestoneCompleted = 19
        <EnumMember(Value:="20"), Description("ClaimClosed")>
        ClaimClosed = 20
        <EnumMember(Value:="21"), Description("ClaimVerified")>
        ClaimVerified = 21
        ''' <summary>
        ''' Removal events for vehicles and locations are their own values, apart from the Vehicle
        ''' (5) event.
        ''' </summary>
        <EnumMember(Value:="22"), Description("VehicleRemoved")>
        VehicleRemoved = 22
        <EnumMember(Value:="23"), Description("LocationRemoved")>
        LocationRemoved = 23
        <EnumMember(Value:="24"), Description("Aircraft")>
        Aircraft = 24
        <EnumMember(Value:="25"), Description("Airport")>
        Airport = 25
        <EnumMember(Value:="26"), Description("PayeeSaved")>
        PayeeSaved = 26
        <EnumMember(Value:="27"), Description("DOLChanged")>
        DOLChanged = 27
        ''' <summary>
        ''' Approval and rejection of a transaction are raised apart from the general Transaction
        ''' (4) event.
        ''' </summary>
        <EnumMember(Value:="28"), Description("TransactionApproved")>
        TransactionApproved = 28
        <EnumMember(Value:="29"), Description("TransactionRejected")>
        TransactionRejected = 29
    End Enum
End Namespace
