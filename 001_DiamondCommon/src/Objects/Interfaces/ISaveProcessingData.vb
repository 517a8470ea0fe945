' Extends load processing data with read-only transaction type, transaction effective date,
' initial reapply image number, renewal version and client id, which callers can read but not set
' through this contract.
Namespace Objects.Interfaces
    Public Interface ISaveProcessingData
        Inherits ILoadProcessingData
        ReadOnly Property TransactionTypeId() As Integer
        ReadOnly Property TransactionEffectiveDate() As InsDateTime
        ReadOnly Property InitialReapplyImageNum As Integer
        ReadOnly Property RenewalVersion As Integer
        ReadOnly Property ClientId() As Integer
    End Interface
End Namespace
