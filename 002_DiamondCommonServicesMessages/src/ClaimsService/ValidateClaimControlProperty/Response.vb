' Message-contract wrapper, named ValidateClaimControlProperty.Response, that returns ResponseData
' through ResponseBase.
Namespace ClaimsService.ValidateClaimControlProperty

  <MessageContract(WrapperName:="ValidateClaimControlProperty.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
