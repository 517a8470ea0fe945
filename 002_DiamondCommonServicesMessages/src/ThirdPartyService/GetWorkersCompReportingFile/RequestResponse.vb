' Binds the shared RequestBase and ResponseBase to this operation's RequestData and ResponseData
' payloads, each under its own WCF wrapper element name.
Imports System.ServiceModel

Namespace ThirdPartyService.GetWorkersCompReportingFile
    <MessageContract(WrapperName:="GetWorkersCompReportingFile.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetWorkersCompReportingFile.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
