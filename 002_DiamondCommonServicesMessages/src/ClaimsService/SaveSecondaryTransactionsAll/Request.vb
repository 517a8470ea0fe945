' Message-contract wrapper, named SaveSecondaryTransactionsAll.Request, that carries RequestData
' through RequestBase.
Namespace ClaimsService.SaveSecondaryTransactionsAll

 <MessageContract(WrapperName:="SaveSecondaryTransactionsAll.Request")> _
 Public Class Request
  Inherits RequestBase(Of RequestData)

 End Class

End Namespace
