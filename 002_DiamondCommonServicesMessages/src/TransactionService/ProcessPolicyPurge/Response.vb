' Response message for the policy purge, wrapping its ResponseData.
Imports System.ServiceModel


Namespace TransactionService.ProcessPolicyPurge

    <MessageContract(WrapperName:="ProcessPolicyPurge.Response")> _
Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
