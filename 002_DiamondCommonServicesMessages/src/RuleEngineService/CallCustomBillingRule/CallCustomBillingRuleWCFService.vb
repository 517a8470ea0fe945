' Pairs the custom billing rule request and response payloads with message contracts whose wrapper
' names identify this operation.
Imports System.ServiceModel

Namespace RuleEngineService.CallCustomBillingRule

    <MessageContract(WrapperName:="CallCustomBillingRule.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="CallCustomBillingRule.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
