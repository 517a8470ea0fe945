' Wraps the composer-user query data in a WCF request message contract.
Imports System.ServiceModel

Namespace DiamondComposerService.LoadComposerUsers
    <MessageContract(WrapperName:="LoadComposerUsers.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
