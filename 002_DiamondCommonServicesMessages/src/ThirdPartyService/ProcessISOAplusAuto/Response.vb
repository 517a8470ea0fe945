' Wraps this namespace's ResponseData in a WCF message contract for ProcessISOAplusAuto.
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessISOAplusAuto
    <MessageContract(WrapperName:="ProcessISOAplusAuto.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
