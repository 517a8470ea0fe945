' Pairs the SaveClaimPayeeChangeReason request and response payloads with message contracts whose
' wrapper names label them on the wire.
Namespace ClaimsService.SaveClaimPayeeChangeReason
    <ServiceModel.MessageContractAttribute(WrapperName:="SaveClaimPayeeChangeReason.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContractAttribute(WrapperName:="SaveClaimPayeeChangeReason.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
