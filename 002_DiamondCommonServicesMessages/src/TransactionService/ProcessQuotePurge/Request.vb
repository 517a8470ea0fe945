' Request message for the quote purge, wrapping its RequestData.
Imports System.ServiceModel


Namespace TransactionService.ProcessQuotePurge

    <MessageContract(WrapperName:="ProcessQuotePurge.Request")> _
Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
