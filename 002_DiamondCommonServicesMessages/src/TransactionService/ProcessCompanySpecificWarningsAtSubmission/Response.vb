' Response message for processing warnings at submission, wrapping its ResponseData through
' ResponseBase.
Imports System.ServiceModel


Namespace TransactionService.ProcessCompanySpecificWarningsAtSubmission

    <MessageContract(WrapperName:="ProcessCompanySpecificWarningsAtSubmission.Response")> _
Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
