' Declares the message envelopes for the ProcessReport operation, wrapping its request and
' response data payloads under named wrapper elements.
Imports System.ServiceModel

Namespace DMVService.ProcessReport

    <MessageContract(WrapperName:="ProcessReport.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ProcessReport.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
