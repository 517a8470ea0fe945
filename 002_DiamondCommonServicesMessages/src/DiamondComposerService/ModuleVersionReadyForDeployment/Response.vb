' Wraps the ready-for-deployment result in a WCF response message contract.
Imports System.ServiceModel

Namespace DiamondComposerService.ModuleVersionReadyForDeployment
    <MessageContract(WrapperName:="ModuleVersionReadyForDeployment.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
