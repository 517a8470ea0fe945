' Wraps the LoadClaimSubCoverages ResponseData in a WCF message contract whose body wrapper
' element is named LoadClaimSubCoverages.Response.
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimSubCoverages

    <MessageContractAttribute(WrapperName:="LoadClaimSubCoverages.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
