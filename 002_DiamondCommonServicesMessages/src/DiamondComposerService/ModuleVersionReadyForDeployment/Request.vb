' Wraps the module-version deployment data in a WCF request message contract.
Imports System.ServiceModel

Namespace DiamondComposerService.ModuleVersionReadyForDeployment
    <MessageContract(WrapperName:="ModuleVersionReadyForDeployment.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
