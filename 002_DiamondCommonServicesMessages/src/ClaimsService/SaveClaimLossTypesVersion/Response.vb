' Binds SaveClaimLossTypesVersion response data into a WCF message wrapped as
' SaveClaimLossTypesVersion.Response, the reply element name.
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimLossTypesVersion

    <MessageContract(WrapperName:="SaveClaimLossTypesVersion.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
