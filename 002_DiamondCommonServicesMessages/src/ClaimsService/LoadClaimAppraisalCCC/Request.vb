' Binds LoadClaimAppraisalCCC request data into a WCF message wrapped as
' LoadClaimAppraisalCCC.Request.
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimAppraisalCCC

    <MessageContract(wrapperName:="LoadClaimAppraisalCCC.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
