' Request message for fetching submit transaction info, wrapping its RequestData.
Imports System.ServiceModel

Namespace TransactionService.GetSubmitTransInfo

    <MessageContract(WrapperName:="GetSubmitTransInfo.Request")> _
Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
