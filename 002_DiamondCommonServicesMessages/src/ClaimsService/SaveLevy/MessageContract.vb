' Wraps the SaveLevy request and response data in message contracts; WrapperName sets each wrapper
' element name.
Imports System.ServiceModel

Namespace ClaimsService.SaveLevy
    <System.ServiceModel.MessageContract(WrapperName:="SaveLevy.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveLevy.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()
        End Sub
    End Class
End Namespace
