' Response message for this operation, wrapping its ResponseData through the generic ResponseBase.
Imports System.ServiceModel

Namespace TransactionService.GetFirstNonProRataEffDate

    <MessageContract(WrapperName:="GetFirstNonProRataEffDate.Response")> _
Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
