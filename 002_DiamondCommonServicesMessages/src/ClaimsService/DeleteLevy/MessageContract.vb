' Wraps the DeleteLevy request and response data in message contracts; WrapperName fixes each
' wrapper element name.
Imports System.ServiceModel

Namespace ClaimsService.DeleteLevy
    <System.ServiceModel.MessageContract(WrapperName:="DeleteLevy.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteLevy.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()
        End Sub
    End Class
End Namespace
