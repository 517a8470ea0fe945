' Wraps this namespace's RequestData in a WCF message contract for
' ProcessTransUnionRVPDriverSearch.
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessTransUnionRVPDriverSearch
    <MessageContract(WrapperName:="ProcessTransUnionRVPDriverSearch.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
End Namespace
