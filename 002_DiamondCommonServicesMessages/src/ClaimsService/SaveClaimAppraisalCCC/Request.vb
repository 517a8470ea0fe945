' Binds SaveClaimAppraisalCCC request data into a WCF message wrapped as
' SaveClaimAppraisalCCC.Request.
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimAppraisalCCC

    <MessageContract(WrapperName:="SaveClaimAppraisalCCC.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
