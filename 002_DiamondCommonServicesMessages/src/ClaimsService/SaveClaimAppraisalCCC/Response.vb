' Binds SaveClaimAppraisalCCC response data into a WCF message wrapped as
' SaveClaimAppraisalCCC.Response.
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimAppraisalCCC

    <MessageContract(WrapperName:="SaveClaimAppraisalCCC.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
