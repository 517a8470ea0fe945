' Wraps the LoadInitializationData request data under the LoadInitializationData.Request message
' contract.
Imports System.ServiceModel

Namespace EOPProcessService.LoadInitializationData

    <MessageContract(WrapperName:="LoadInitializationData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
