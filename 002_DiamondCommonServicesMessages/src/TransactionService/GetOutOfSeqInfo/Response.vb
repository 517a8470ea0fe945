' Response message for the out-of-sequence check, wrapping its ResponseData.
Imports System.ServiceModel


Namespace TransactionService.GetOutOfSeqInfo

    <MessageContract(WrapperName:="GetOutOfSeqInfo.Response")> _
Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
