' Request and response message contracts for GetAgencyCheckPayeeInfo, closing the generic bases
' over this operation's data classes.
Imports System.ServiceModel

Namespace BillingService.GetAgencyCheckPayeeInfo
    <MessageContract(WrapperName:="GetAgencyCheckPayeeInfo.Request")> _
    Public Class Request
        Inherits RequestBase(Of Diamond.Common.Services.Messages.BillingService.GetAgencyCheckPayeeInfo.RequestData)
    End Class

    <MessageContract(WrapperName:="GetAgencyCheckPayeeInfo.Response")> _
    Public Class Response
        Inherits ResponseBase(Of Diamond.Common.Services.Messages.BillingService.GetAgencyCheckPayeeInfo.ResponseData)
    End Class
End Namespace
