' Binds LoadClaimAppraisalsCCC response data into a WCF message wrapped as
' LoadClaimAppraisalsCCC.Response.
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimAppraisalsCCC

    <MessageContract(WrapperName:="LoadClaimAppraisalsCCC.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
