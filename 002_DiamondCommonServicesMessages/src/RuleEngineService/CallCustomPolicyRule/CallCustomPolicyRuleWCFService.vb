' Binds the custom policy rule request and response payloads to message contracts wrapped under
' this operation's names.
Imports System.ServiceModel

Namespace RuleEngineService.CallCustomPolicyRule

    <MessageContract(WrapperName:="CallCustomPolicyRule.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="CallCustomPolicyRule.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
