' Wraps the deployment-changes request data in a WCF request message contract.
Imports System.ServiceModel

Namespace DiamondComposerService.LoadDeploymentChanges
    <MessageContract(WrapperName:="LoadDeploymentChanges.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
End Namespace
