' Binds LoadPolicySystemCombo request data into a WCF message wrapped as
' LoadPolicySystemCombo.Request.
Namespace ClaimsService.LoadPolicySystemCombo

    <ServiceModel.MessageContract(WrapperName:="LoadPolicySystemCombo.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)

    End Class

End Namespace
