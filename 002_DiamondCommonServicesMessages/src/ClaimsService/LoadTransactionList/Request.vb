' Message wrapper for a transaction list request, carrying this namespace's RequestData.
Namespace ClaimsService.LoadTransactionList
  <System.ServiceModel.MessageContract(WrapperName:="LoadTransactionList.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class
End Namespace
