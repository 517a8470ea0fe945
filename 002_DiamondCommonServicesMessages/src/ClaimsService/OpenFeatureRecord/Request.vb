' Request message wrapper for OpenFeatureRecord, with RequestData as its body.
Imports System.ServiceModel

Namespace ClaimsService.OpenFeatureRecord
    <MessageContract(WrapperName:="OpenFeatureRecord.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
End Namespace
