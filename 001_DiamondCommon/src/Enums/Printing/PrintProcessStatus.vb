' States of a print process, with billing-form states added after the general ones.
Namespace Enums.Printing
    <Serializable()> <Runtime.Serialization.DataContract(Name:="PrintProcessStatus")>
    Public Enum PrintProcessStatus

        ''' <summary>
        ''' Values 0 to 4 match BatchStatus numerically, Processing included, so an integer in that
        ''' range maps to the same-named state in both enums.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="0")>
        Unassigned = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        Unprocessed = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        [Processing] = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        ErrorOccurred = 3

        <Runtime.Serialization.EnumMember(Value:="4")>
        Processed = 4

        ''' <summary>
        ''' From 5 on, the two enums diverge: 5 is BillingFormUnprocessed here but ExportReceived in
        ''' BatchStatus, so convert by member name.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="5")>
        BillingFormUnprocessed = 5

        <Runtime.Serialization.EnumMember(Value:="6")>
        BillingFormProcessing = 6

        <Runtime.Serialization.EnumMember(Value:="7")>
        BillingFormRecordCreated = 7

        <Runtime.Serialization.EnumMember(Value:="8")>
        BillingFormProcessedNotSent = 8

        <Runtime.Serialization.EnumMember(Value:="9")>
        BillingFormProcessedSent = 9

        ''' <summary>
        ''' BillingFormRecordCreatedRemainedUnprocessed is 10, not BillingFormRecordCreated 7, so
        ''' code that checks for 7 does not match this member.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="10")>
        BillingFormRecordCreatedRemainedUnprocessed = 10

        ''' <summary>
        ''' NoOutput is the highest value, 11, and is the only state here that is neither general
        ''' processing nor billing-form specific.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="11")>
        NoOutput = 11
    End Enum
End Namespace
