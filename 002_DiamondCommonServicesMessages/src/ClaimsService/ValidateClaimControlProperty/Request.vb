' Message-contract wrapper, named ValidateClaimControlProperty.Request, that carries RequestData
' through RequestBase.
Namespace ClaimsService.ValidateClaimControlProperty

  <MessageContract(WrapperName:="ValidateClaimControlProperty.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

End Namespace
