' Response message wrapper for LoadListedPersonData, with ResponseData as its body.
Imports System.ServiceModel

Namespace ClaimsService.LoadListedPersonData
    <MessageContract(WrapperName:="LoadListedPersonData.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
