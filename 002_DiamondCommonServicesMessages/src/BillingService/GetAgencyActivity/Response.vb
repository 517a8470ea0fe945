' Request and response message contracts for GetAgencyActivity, each an empty subclass of a
' generic base closed over this operation's data class.
Imports System.ServiceModel

Namespace BillingService.GetAgencyActivity
    <MessageContract(WrapperName:="GetAgencyActivity.Request")> _
    Public Class Request
        Inherits RequestBase(Of Diamond.Common.Services.Messages.BillingService.GetAgencyActivity.RequestData)
    End Class

    <MessageContract(WrapperName:="GetAgencyActivity.Response")> _
    Public Class Response
        Inherits ResponseBase(Of Diamond.Common.Services.Messages.BillingService.GetAgencyActivity.ResponseData)
    End Class
End Namespace
