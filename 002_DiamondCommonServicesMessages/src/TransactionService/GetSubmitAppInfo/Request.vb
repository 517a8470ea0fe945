' Request message for fetching submit application info, wrapping its RequestData.
Imports System.ServiceModel


Namespace TransactionService.GetSubmitAppInfo

    <MessageContract(WrapperName:="GetSubmitAppInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
