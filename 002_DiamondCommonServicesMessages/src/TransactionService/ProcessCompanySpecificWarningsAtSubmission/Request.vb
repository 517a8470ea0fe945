' Request message for processing warnings at submission, wrapping its RequestData through
' RequestBase.
Imports System.ServiceModel


Namespace TransactionService.ProcessCompanySpecificWarningsAtSubmission

    <MessageContract(WrapperName:="ProcessCompanySpecificWarningsAtSubmission.Request")> _
Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
