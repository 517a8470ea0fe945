' Wraps this namespace's RequestData in a WCF message contract for loading transmissions.
Imports System.ServiceModel

Namespace ThirdPartyService.LoadPropertyRiskInfoTransmissions
    <MessageContract(WrapperName:="LoadPropertyRiskInfoTransmissions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
