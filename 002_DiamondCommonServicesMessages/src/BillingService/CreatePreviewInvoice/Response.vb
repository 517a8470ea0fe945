' Message contracts for the CreatePreviewInvoice operation; Request and Response only close the
' generic bases over this operation's data classes and set their wrapper names.
Imports System.ServiceModel

Namespace BillingService.CreatePreviewInvoice
    <MessageContract(WrapperName:="CreatePreviewInvoice.Request")> _
    Public Class Request
        Inherits RequestBase(Of Diamond.Common.Services.Messages.BillingService.CreatePreviewInvoice.RequestData)
    End Class

    <MessageContract(WrapperName:="CreatePreviewInvoice.Response")> _
    Public Class Response
        Inherits ResponseBase(Of Diamond.Common.Services.Messages.BillingService.CreatePreviewInvoice.ResponseData)
    End Class
End Namespace
