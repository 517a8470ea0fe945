' Wraps this namespace's RequestData in a WCF message contract for ProcessISOCoverageVerifierAuto.
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessISOCoverageVerifierAuto
    <MessageContract(WrapperName:="ProcessISOCoverageVerifierAuto.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
End Namespace
