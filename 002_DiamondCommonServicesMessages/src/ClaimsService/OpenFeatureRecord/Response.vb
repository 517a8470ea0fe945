' Response message wrapper for OpenFeatureRecord, with ResponseData as its body.
Imports System.ServiceModel

Namespace ClaimsService.OpenFeatureRecord
    <MessageContract(WrapperName:="OpenFeatureRecord.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class
End Namespace
