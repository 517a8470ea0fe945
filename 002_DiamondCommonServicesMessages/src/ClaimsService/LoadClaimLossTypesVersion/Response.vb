' Binds LoadClaimLossTypesVersion response data into a WCF message wrapped as
' LoadClaimLossTypesVersion.Response, the reply element name.
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimLossTypesVersion

    <MessageContract(WrapperName:="LoadClaimLossTypesVersion.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
