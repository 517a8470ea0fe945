' Wraps this namespace's RequestData in a WCF message contract for ProcessISOAplusAuto.
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessISOAplusAuto
    <MessageContract(WrapperName:="ProcessISOAplusAuto.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
End Namespace
