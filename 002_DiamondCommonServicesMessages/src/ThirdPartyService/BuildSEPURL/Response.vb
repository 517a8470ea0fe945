' WCF message contract that carries the BuildSEPURL ResponseData under the wrapper element
' BuildSEPURL.Response.
Imports System.ServiceModel

Namespace ThirdPartyService.BuildSEPURL

    <MessageContract(WrapperName:="BuildSEPURL.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
