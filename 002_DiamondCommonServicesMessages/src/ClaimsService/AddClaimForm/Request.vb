' Message-contract wrapper, named AddClaimForm.Request, that carries RequestData through
' RequestBase.
Namespace ClaimsService.AddClaimForm

  <MessageContract(WrapperName:="AddClaimForm.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

End Namespace
