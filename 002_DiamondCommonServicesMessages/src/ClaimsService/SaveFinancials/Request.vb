' Message wrapper that sends a SaveFinancials RequestData to the service.
Namespace ClaimsService.SaveFinancials
  <System.ServiceModel.MessageContract(WrapperName:="SaveFinancials.Request")> _
 Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class
End Namespace
