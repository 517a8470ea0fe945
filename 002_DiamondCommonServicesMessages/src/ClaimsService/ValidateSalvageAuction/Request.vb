' Message-contract wrapper, named ValidateSalvageAuction.Request, that carries RequestData through
' RequestBase.
Namespace ClaimsService.ValidateSalvageAuction

 <MessageContract(WrapperName:="ValidateSalvageAuction.Request")> _
 Public Class Request
  Inherits RequestBase(Of RequestData)

 End Class

End Namespace
