' Message-contract wrapper, named SaveInitialTransactionsAll.Request, that carries RequestData
' through RequestBase.
Namespace ClaimsService.SaveInitialTransactionsAll

 <MessageContract(WrapperName:="SaveInitialTransactionsAll.Request")> _
 Public Class Request
  Inherits RequestBase(Of RequestData)

 End Class

End Namespace
