' Request and response message contracts for creating multiple short preview invoices. Each class
' is an empty subclass of a generic base, closed over this operation's data class, and WrapperName
' names the wrapping message element.
Imports System.ServiceModel

Namespace BillingService.CreateMultipleShortPreviewInvoices
    <MessageContract(WrapperName:="CreateMultipleShortPreviewInvoices.Request")>
    Public Class Request
        Inherits RequestBase(Of Diamond.Common.Services.Messages.BillingService.CreateMultipleShortPreviewInvoices.RequestData)
    End Class

    <MessageContract(WrapperName:="CreateMultipleShortPreviewInvoices.Response")>
    Public Class Response
        Inherits ResponseBase(Of Diamond.Common.Services.Messages.BillingService.CreateMultipleShortPreviewInvoices.ResponseData)
    End Class
End Namespace
