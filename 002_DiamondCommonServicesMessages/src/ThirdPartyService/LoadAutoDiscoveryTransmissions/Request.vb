' WCF message contract that wraps LoadAutoDiscoveryTransmissions RequestData as
' LoadAutoDiscoveryTransmissions.Request.
Imports System.ServiceModel

Namespace ThirdPartyService.LoadAutoDiscoveryTransmissions

    <MessageContract(WrapperName:="LoadAutoDiscoveryTransmissions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
End Namespace
