' Binds SaveClaimLossTypesVersion request data into a WCF message wrapped as
' SaveClaimLossTypesVersion.Request.
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimLossTypesVersion

    <MessageContract(WrapperName:="SaveClaimLossTypesVersion.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
