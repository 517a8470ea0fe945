' Wraps this namespace's RequestData in a WCF message contract for ProcessVeriskIIXMVR.
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessVeriskIIXMVR
    <MessageContract(WrapperName:="ProcessVeriskIIXMVR.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
End Namespace
