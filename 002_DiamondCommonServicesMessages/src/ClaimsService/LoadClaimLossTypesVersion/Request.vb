' Binds LoadClaimLossTypesVersion request data into a WCF message wrapped as
' LoadClaimLossTypesVersion.Request.
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimLossTypesVersion

    <MessageContract(WrapperName:="LoadClaimLossTypesVersion.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
