' Request message wrapper for Load3rdParty, with RequestData as its body.
Imports System.ServiceModel

Namespace ClaimsService.Load3rdParty
    <MessageContract(WrapperName:="Load3rdParty.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
