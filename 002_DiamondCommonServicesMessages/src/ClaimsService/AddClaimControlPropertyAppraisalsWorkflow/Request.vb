' Message-contract wrapper, named AddClaimControlPropertyAppraisalsWorkflow.Request, that carries
' RequestData through RequestBase.
Namespace ClaimsService.AddClaimControlPropertyAppraisalsWorkflow

  <MessageContract(WrapperName:="AddClaimControlPropertyAppraisalsWorkflow.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

End Namespace
