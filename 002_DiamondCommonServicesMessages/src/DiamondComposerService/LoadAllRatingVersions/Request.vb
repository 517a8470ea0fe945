' Wraps the rating-version filter data in a WCF request message contract.
Imports System.ServiceModel

Namespace DiamondComposerService.LoadAllRatingVersions
    <MessageContract(WrapperName:="LoadAllRatingVersions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
