' WCF message contract that wraps LoadAutoInfoTransmissions RequestData as
' LoadAutoInfoTransmissions.Request.
Imports System.ServiceModel

Namespace ThirdPartyService.LoadAutoInfoTransmissions

    <MessageContract(WrapperName:="LoadAutoInfoTransmissions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
End Namespace
