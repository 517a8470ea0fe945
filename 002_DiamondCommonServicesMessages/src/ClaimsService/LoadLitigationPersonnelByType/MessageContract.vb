' Wraps the LoadLitigationPersonnelByType request and response data in message contracts whose
' WrapperName values set the wrapper element names.
Imports System.ServiceModel

Namespace ClaimsService.LoadLitigationPersonnelByType
    <System.ServiceModel.MessageContract(WrapperName:="LoadLitigationPersonnelByType.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadLitigationPersonnelByType.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()
        End Sub
    End Class
End Namespace
