' WCF message contract that carries LoadAutoInfoTransmissions ResponseData as
' LoadAutoInfoTransmissions.Response.
Imports System.ServiceModel

Namespace ThirdPartyService.LoadAutoInfoTransmissions

    <MessageContract(WrapperName:="LoadAutoInfoTransmissions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
