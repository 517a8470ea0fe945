' Binds LoadClaimAppraisalsCCC request data into a WCF message wrapped as
' LoadClaimAppraisalsCCC.Request.
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimAppraisalsCCC

    <MessageContract(WrapperName:="LoadClaimAppraisalsCCC.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
