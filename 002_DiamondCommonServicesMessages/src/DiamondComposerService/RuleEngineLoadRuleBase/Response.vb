' Wraps the loaded rule base in a WCF response message contract.
Imports System.ServiceModel

Namespace DiamondComposerService.RuleEngineLoadRuleBase
    <MessageContract(WrapperName:="RuleEngineLoadRuleBase.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
