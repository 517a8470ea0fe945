' Transaction states with implicit values 0 to 12 that match their EnumMember strings, with
' Unassigned at 0 as the default. Description attributes give spaced labels, some with commas, for
' the compound names. The data contract sets a name but no namespace, unlike the other two payment
' processor enums, which set a namespace.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.PaymentProcessor
    <Serializable(), _
    DataContract(Name:="TransactionStatusType")> _
    Public Enum TransactionStatusType
        <EnumMember(Value:="0")> Unassigned
        <EnumMember(Value:="1"), Description("Authorized Pending Capture")> AuthorizedPendingCapture
        <EnumMember(Value:="2")> Captured
        <EnumMember(Value:="3"), Description("Voided Due To Failure")> VoidedDueToFailure
        <EnumMember(Value:="4")> Declined
        <EnumMember(Value:="5")> [Exception]
        <EnumMember(Value:="6")> Voided
        <EnumMember(Value:="7")> Refunded
        <EnumMember(Value:="8"), Description("Authorized Pending Batch Capture")> AuthorizedPendingBatchCapture
        <EnumMember(Value:="9"), Description("Captured Pending Batch Refund")> CapturedPendingBatchRefund
        ''' <summary>
        ''' Values 10 to 12 each pair an earlier state with a later void or refund, and their labels
        ''' mark this with a comma.
        ''' </summary>
        <EnumMember(Value:="10"), Description("Authorized, Later Voided")> AuthorizedLaterVoided
        <EnumMember(Value:="11"), Description("Captured, Later Voided")> CapturedLaterVoided
        <EnumMember(Value:="12"), Description("Captured, Later Refunded")> CapturedLaterRefunded
    End Enum
End Namespace
