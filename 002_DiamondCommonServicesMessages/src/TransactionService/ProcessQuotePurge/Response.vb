' Response message for the quote purge, wrapping its ResponseData.
Imports System.ServiceModel


Namespace TransactionService.ProcessQuotePurge

    <MessageContract(WrapperName:="ProcessQuotePurge.Response")> _
Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
