' Request message for the ChangeLossDate operation, with RequestData as its body.
Imports System.ServiceModel

Namespace ClaimsService.ChangeLossDate
    <MessageContract(WrapperName:="ChangeLossDate.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
