' Binds LoadPolicySystemCombo response data into a WCF message wrapped as
' LoadPolicySystemCombo.Response.
Namespace ClaimsService.LoadPolicySystemCombo

    <ServiceModel.MessageContract(WrapperName:="LoadPolicySystemCombo.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)

    End Class

End Namespace
