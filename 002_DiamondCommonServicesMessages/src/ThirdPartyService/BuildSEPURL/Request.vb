' WCF message contract whose body is the BuildSEPURL RequestData, wrapped as BuildSEPURL.Request.
Imports System.ServiceModel

Namespace ThirdPartyService.BuildSEPURL

    <MessageContract(WrapperName:="BuildSEPURL.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
End Namespace
