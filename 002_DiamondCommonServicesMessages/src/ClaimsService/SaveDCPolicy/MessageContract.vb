' Wraps the SaveDCPolicy request and response data in message contracts; the WrapperName values
' name the wrapper elements.
Imports System.ServiceModel

Namespace ClaimsService.SaveDCPolicy
    <System.ServiceModel.MessageContract(WrapperName:="SaveDCPolicy.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveDCPolicy.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()
        End Sub
    End Class
End Namespace
