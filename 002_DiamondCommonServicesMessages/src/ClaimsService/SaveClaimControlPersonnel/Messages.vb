' Pairs the SaveClaimControlPersonnel request and response payloads with message contracts whose
' wrapper names label them on the wire.
Namespace ClaimsService.SaveClaimControlPersonnel
    <ServiceModel.MessageContractAttribute(WrapperName:="SaveClaimControlPersonnel.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContractAttribute(WrapperName:="SaveClaimControlPersonnel.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
