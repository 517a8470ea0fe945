' Response message for fetching submit application info, wrapping its ResponseData.
Imports System.ServiceModel

Namespace TransactionService.GetSubmitAppInfo

    <MessageContract(WrapperName:="GetSubmitAppInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
