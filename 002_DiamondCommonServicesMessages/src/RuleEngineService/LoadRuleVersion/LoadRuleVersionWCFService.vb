' Wraps the load-rule-version request and response payloads in message contracts named after this
' operation.
Imports System.ServiceModel

Namespace RuleEngineService.LoadRuleVersion

    <MessageContract(WrapperName:="LoadRuleVersion.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadRuleVersion.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
