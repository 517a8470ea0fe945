' Reuses the SubmitTransaction response payload unchanged for SubmitCancellationCorrection; it
' declares no members and adds no behaviour.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Genius
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Transactions

Namespace TransactionService.SubmitCancellationCorrection

    <DataContract()> _
    Public Class ResponseData
        Inherits SubmitTransaction.ResponseData

    End Class

End Namespace
