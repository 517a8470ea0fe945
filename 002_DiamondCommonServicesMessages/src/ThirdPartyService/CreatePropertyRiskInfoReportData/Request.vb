' Wraps this namespace's RequestData in a WCF message contract for the report-creation call.
Imports System.ServiceModel

Namespace ThirdPartyService.CreatePropertyRiskInfoReportData
    <MessageContract(WrapperName:="CreatePropertyRiskInfoReportData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
