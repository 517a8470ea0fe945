' Request message for the first non-pro-rata effective date, wrapping its RequestData.
Imports System.ServiceModel

Namespace TransactionService.GetFirstNonProRataEffDate

    <MessageContract(WrapperName:="GetFirstNonProRataEffDate.Request")> _
Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
