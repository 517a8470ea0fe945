' Wraps the composer-user results in a WCF response message contract.
Imports System.ServiceModel

Namespace DiamondComposerService.LoadComposerUsers
    <MessageContract(WrapperName:="LoadComposerUsers.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
