' Wraps the rule-base load request in a WCF request message contract.
Imports System.ServiceModel

Namespace DiamondComposerService.RuleEngineLoadRuleBase
    <MessageContract(WrapperName:="RuleEngineLoadRuleBase.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
End Namespace
