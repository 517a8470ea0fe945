' Request data that adds no members to RequestDataBase.
Imports System.Runtime.Serialization

Namespace TransactionService.GetSubmitAppInfo

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


    End Class

End Namespace
