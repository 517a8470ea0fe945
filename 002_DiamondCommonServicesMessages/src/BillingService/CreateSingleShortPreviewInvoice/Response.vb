' Pairs the request and response message contracts for CreateSingleShortPreviewInvoice, each an
' empty subclass of a generic base typed with this operation's data class and given its own
' wrapper name.
Imports System.ServiceModel

Namespace BillingService.CreateSingleShortPreviewInvoice
    <MessageContract(WrapperName:="CreateSingleShortPreviewInvoice.Request")> _
    Public Class Request
        Inherits RequestBase(Of Diamond.Common.Services.Messages.BillingService.CreateSingleShortPreviewInvoice.RequestData)
    End Class

    <MessageContract(WrapperName:="CreateSingleShortPreviewInvoice.Response")> _
    Public Class Response
        Inherits ResponseBase(Of Diamond.Common.Services.Messages.BillingService.CreateSingleShortPreviewInvoice.ResponseData)
    End Class
End Namespace
