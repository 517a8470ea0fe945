' Message-contract wrapper, named ValidateSalvageAuction.Response, that returns ResponseData
' through ResponseBase.
Namespace ClaimsService.ValidateSalvageAuction

 <MessageContract(WrapperName:="ValidateSalvageAuction.Response")> _
 Public Class Response
  Inherits ResponseBase(Of ResponseData)

 End Class

End Namespace
