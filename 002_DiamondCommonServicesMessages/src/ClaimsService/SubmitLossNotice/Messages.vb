' Binds the SubmitLossNotice request and response payloads to message contracts named after the
' operation.
Namespace ClaimsService.SubmitLossNotice
    <ServiceModel.MessageContractAttribute(WrapperName:="SubmitLossNotice.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContractAttribute(WrapperName:="SubmitLossNotice.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
