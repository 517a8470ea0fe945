' WCF message contract that carries CreateAutoInfoReportData ResponseData, wrapped in the element
' CreateAutoInfoReportData.Response.
Imports System.ServiceModel

Namespace ThirdPartyService.CreateAutoInfoReportData

    <MessageContract(WrapperName:="CreateAutoInfoReportData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
