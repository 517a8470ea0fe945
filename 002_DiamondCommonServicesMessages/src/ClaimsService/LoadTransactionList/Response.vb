' Message wrapper that returns the transaction list ResponseData.
Namespace ClaimsService.LoadTransactionList
  <System.ServiceModel.MessageContract(WrapperName:="LoadTransactionList.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class
End Namespace
