' Wraps the rating-version results in a WCF response message contract.
Imports System.ServiceModel

Namespace DiamondComposerService.LoadAllRatingVersions
    <MessageContract(WrapperName:="LoadAllRatingVersions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
