' Response message for fetching submit transaction info, wrapping its ResponseData.
Imports System.ServiceModel

Namespace TransactionService.GetSubmitTransInfo

    <MessageContract(WrapperName:="GetSubmitTransInfo.Response")> _
Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
