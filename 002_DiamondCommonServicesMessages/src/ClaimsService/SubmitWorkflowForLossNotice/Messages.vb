' Binds the SubmitWorkflowForLossNotice request and response payloads to message contracts whose
' wrapper names match the operation.
Imports System.ServiceModel

Namespace ClaimsService.SubmitWorkflowForLossNotice

    <MessageContract(WrapperName:="SubmitWorkflowForLossNotice.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SubmitWorkflowForLossNotice.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
