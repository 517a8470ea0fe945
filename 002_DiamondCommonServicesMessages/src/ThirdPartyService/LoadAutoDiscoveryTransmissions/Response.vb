' WCF message contract that carries LoadAutoDiscoveryTransmissions ResponseData as
' LoadAutoDiscoveryTransmissions.Response.
Imports System.ServiceModel

Namespace ThirdPartyService.LoadAutoDiscoveryTransmissions

    <MessageContract(WrapperName:="LoadAutoDiscoveryTransmissions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
