' Wraps the deployment-changes result data in a WCF response message contract.
Imports System.ServiceModel

Namespace DiamondComposerService.LoadDeploymentChanges
    <MessageContract(WrapperName:="LoadDeploymentChanges.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
