' Response data that adds no members to ResponseDataBase.
Imports System.Runtime.Serialization

Namespace TransactionService.ProcessCompanySpecificWarningsAtSubmission

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

End Namespace
