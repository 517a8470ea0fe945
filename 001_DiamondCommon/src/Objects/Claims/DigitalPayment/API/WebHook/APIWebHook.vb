' Defines the payload shapes for two incoming digital-payment webhooks and the reply to one of
' them. PaymentNotification and PaymentFeedback both derive from WebHookBase, which adds four
' claim identifiers as plain properties, and each wraps its wire payload in a nested Request data
' contract. A notification nests Request, EventData, Payments and the shared Amount, each created
' by its property initializer so a newly built object can be filled without null checks. Feedback
' is a flat set of PM_ string fields plus a Response that reports a status.
Imports System.Runtime.Serialization

Namespace Objects.Claims.DigitalPayment.API.WebHook
    ''' <summary>
    ''' The claim numbers carry no DataMember attributes, so they are not part of the contracts
    ''' declared here and sit alongside the Request rather than inside it.
    ''' </summary>
    Public Class WebHookBase
        Public Property ClaimControlId As Integer
        Public Property ClaimantNum As Integer
        Public Property ClaimFeatureNum As Integer
        Public Property ClaimTransactionNum As Integer
    End Class
End Namespace

Namespace Objects.Claims.DigitalPayment.API.WebHook
    Public Class PaymentNotification
        Inherits WebHookBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initialized with New, so a newly constructed notification starts with an empty Request
        ''' rather than Nothing.
        ''' </summary>
        Public Property NotificationRequest As New Request
        <Serializable>
        <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
        Public Class Request

            <DataMember(Name:="merchantId", EmitDefaultValue:=False)>
            Public Property MerchantId As String

            <DataMember(Name:="transactionId", EmitDefaultValue:=False)>
            Public Property TransactionId As String

            ''' <summary>
            ''' Created is numeric rather than a date, so any conversion to a date is up to the
            ''' caller; a value of 0 is not emitted when serialized.
            ''' </summary>
            <DataMember(Name:="created", EmitDefaultValue:=False)>
            Public Property Created As Long

            <DataMember(Name:="source", EmitDefaultValue:=False)>
            Public Property Source As String

            <DataMember(Name:="eventData", EmitDefaultValue:=False)>
            Public Property EventData As EventData = New EventData

            <DataMember(Name:="transactionStatus", EmitDefaultValue:=False)>
            Public Property TransactionStatus As String
        End Class
    End Class
    ''' <summary>
    ''' EventData and Payments sit at namespace level rather than inside PaymentNotification, so
    ''' code refers to them as WebHook.EventData and WebHook.Payments.
    ''' </summary>
    <Serializable>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class EventData
        <DataMember(Name:="merchantCustomerId", EmitDefaultValue:=False)>
        Public Property MerchantCustomerId As String

        <DataMember(Name:="recipientId", EmitDefaultValue:=False)>
        Public Property RecipientId As String

        ''' <summary>
        ''' The payments member maps to a single Payments object, not a list.
        ''' </summary>
        <DataMember(Name:="payments", EmitDefaultValue:=False)>
        Public Property Payments As Payments = New Payments

        <DataMember(Name:="merchantTransactionId", EmitDefaultValue:=False)>
        Public Property MerchantTransactionId As String
    End Class
    <Serializable>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Payments
        ''' <summary>
        ''' Reuses the Amount contract from Base, so currency and total share one shape across
        ''' payloads; a zero total is left out when serialized.
        ''' </summary>
        <DataMember(Name:="amount", EmitDefaultValue:=False)>
        Public Property Amount As API.Base.Amount = New API.Base.Amount

        <DataMember(Name:="paymentType", EmitDefaultValue:=False)>
        Public Property PaymentType As String

        <DataMember(Name:="paymentId", EmitDefaultValue:=False)>
        Public Property PaymentId As String

        <DataMember(Name:="paymentStatus", EmitDefaultValue:=False)>
        Public Property PaymentStatus As String

    End Class
End Namespace


Namespace Objects.Claims.DigitalPayment.API.WebHook
    Public Class PaymentFeedback
        Inherits WebHookBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Same pattern as the notification: a fresh Request is ready to fill on construction.
        ''' </summary>
        Public Property NotificationRequest As New Request
        <Serializable>
        <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
        Public Class Request

            <DataMember(Name:="PM_CR_PaymentID", EmitDefaultValue:=False)>
            Public Property PM_CR_PaymentID As String

            <DataMember(Name:="PM_IP_PaymentID", EmitDefaultValue:=False)>
            Public Property PM_IP_PaymentID As String

            ''' <summary>
            ''' PM_Amount is the only numeric member of this request; every other value, dates and
            ''' flags included, is held as text exactly as received.
            ''' </summary>
            <DataMember(Name:="PM_Amount", EmitDefaultValue:=False)>
            Public Property PM_Amount As Decimal

            <DataMember(Name:="PM_Funded", EmitDefaultValue:=False)>
            Public Property PM_Funded As String

            <DataMember(Name:="PM_Status", EmitDefaultValue:=False)>
            Public Property PM_Status As String

            <DataMember(Name:="PM_PaidDate", EmitDefaultValue:=False)>
            Public Property PM_PaidDate As String

            <DataMember(Name:="PM_ClearedDate", EmitDefaultValue:=False)>
            Public Property PM_ClearedDate As String

            <DataMember(Name:="PM_EscheatDate", EmitDefaultValue:=False)>
            Public Property PM_EscheatDate As String

            <DataMember(Name:="PM_CheckNumber", EmitDefaultValue:=False)>
            Public Property PM_CheckNumber As String

            <DataMember(Name:="PM_MailTrackingNumber", EmitDefaultValue:=False)>
            Public Property PM_MailTrackingNumber As String

            <DataMember(Name:="PM_MethodID", EmitDefaultValue:=False)>
            Public Property PM_MethodID As String

            <DataMember(Name:="PM_New_Method", EmitDefaultValue:=False)>
            Public Property PM_New_Method As String

            <DataMember(Name:="PM_Orig_Method", EmitDefaultValue:=False)>
            Public Property PM_Orig_Method As String

            <DataMember(Name:="PM_Selection", EmitDefaultValue:=False)>
            Public Property PM_Selection As String

            <DataMember(Name:="PM_Method_Last4Digit", EmitDefaultValue:=False)>
            Public Property PM_Method_Last4Digit As String

            <DataMember(Name:="PM_ReIssue", EmitDefaultValue:=False)>
            Public Property PM_ReIssue As String

            <DataMember(Name:="PM_ErrorCode", EmitDefaultValue:=False)>
            Public Property PM_ErrorCode As String

            <DataMember(Name:="PM_ErrorMessage", EmitDefaultValue:=False)>
            Public Property PM_ErrorMessage As String

            <DataMember(Name:="PM_Monitored", EmitDefaultValue:=False)>
            Public Property PM_Monitored As String

            <DataMember(Name:="PM_RejectPayeeID", EmitDefaultValue:=False)>
            Public Property PM_RejectPayeeID As String

            <DataMember(Name:="PM_RejectReason", EmitDefaultValue:=False)>
            Public Property PM_RejectReason As String

            <DataMember(Name:="PM_CarrierId", EmitDefaultValue:=False)>
            Public Property PM_CarrierId As String

            <DataMember(Name:="PM_ENV", EmitDefaultValue:=False)>
            Public Property PM_ENV As String
        End Class

        ''' <summary>
        ''' The reply echoes PM_IP_PaymentID back alongside a status string.
        ''' </summary>
        <Serializable>
        <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
        Public Class Response
            <DataMember(Name:="PM_IP_PaymentID", EmitDefaultValue:=False)>
            Public Property PM_IP_PaymentID As String

            ''' <summary>
            ''' Defaults to Success, so a Response built with New reports success unless code
            ''' overrides Status; because the value is not Nothing it is emitted.
            ''' </summary>
            <DataMember(Name:="Status", EmitDefaultValue:=False)>
            Public Property Status As String = "Success"

        End Class
    End Class
End Namespace
