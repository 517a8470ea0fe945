' Response message wrapper for Load3rdParty, whose body is ResponseData.
Imports System.ServiceModel

Namespace ClaimsService.Load3rdParty
    <MessageContract(WrapperName:="Load3rdParty.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)



    End Class
End Namespace
