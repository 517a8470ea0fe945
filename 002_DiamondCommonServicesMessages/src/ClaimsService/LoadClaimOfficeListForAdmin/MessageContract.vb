' Wraps the LoadClaimOfficeListForAdmin request and response data in message contracts; the
' WrapperName strings set the wrapper element names.
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimOfficeListForAdmin
    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimOfficeListForAdmin.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimOfficeListForAdmin.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()
        End Sub
    End Class
End Namespace
