' Request and response message contracts for GetAgencyMailToNameAddress, each an empty subclass of
' a generic base typed with this operation's data class.
Imports System.ServiceModel

Namespace BillingService.GetAgencyMailToNameAddress
    <MessageContract(WrapperName:="GetAgencyMailToNameAddress.Request")> _
    Public Class Request
        Inherits RequestBase(Of Diamond.Common.Services.Messages.BillingService.GetAgencyMailToNameAddress.RequestData)
    End Class

    <MessageContract(WrapperName:="GetAgencyMailToNameAddress.Response")> _
    Public Class Response
        Inherits ResponseBase(Of Diamond.Common.Services.Messages.BillingService.GetAgencyMailToNameAddress.ResponseData)
    End Class
End Namespace
