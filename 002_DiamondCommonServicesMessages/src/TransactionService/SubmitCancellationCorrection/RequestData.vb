' Reuses the SubmitTransaction request payload unchanged for SubmitCancellationCorrection; it adds
' no members of its own.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Transactions

Namespace TransactionService.SubmitCancellationCorrection

    <DataContract()> _
    Public Class RequestData
        Inherits SubmitTransaction.RequestData

    End Class


End Namespace
