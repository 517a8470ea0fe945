' Request message for the policy purge, wrapping its RequestData.
Imports System.ServiceModel


Namespace TransactionService.ProcessPolicyPurge

    <MessageContract(WrapperName:="ProcessPolicyPurge.Request")> _
Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
