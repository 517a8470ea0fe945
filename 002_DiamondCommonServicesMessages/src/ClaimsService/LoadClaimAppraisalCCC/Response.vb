' Binds LoadClaimAppraisalCCC response data into a WCF message wrapped as
' LoadClaimAppraisalCCC.Response.
Namespace ClaimsService.LoadClaimAppraisalCCC

    <ServiceModel.MessageContract(WrapperName:="LoadClaimAppraisalCCC.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
