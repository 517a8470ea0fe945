' Request message for the out-of-sequence check, wrapping its RequestData.
Imports System.ServiceModel


Namespace TransactionService.GetOutOfSeqInfo

    <MessageContract(WrapperName:="GetOutOfSeqInfo.Request")> _
Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
