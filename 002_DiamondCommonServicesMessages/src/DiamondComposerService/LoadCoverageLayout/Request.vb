' Wraps the coverage-layout options in a WCF request message contract.
Imports System.ServiceModel

Namespace DiamondComposerService.LoadCoverageLayout
    <MessageContract(WrapperName:="LoadCoverageLayout.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
End Namespace
