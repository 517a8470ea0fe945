' Message wrapper for an end-of-day processing request, using this namespace's RequestData.
Namespace ClaimsService.ProcessEndOfDay

  <System.ServiceModel.MessageContract(WrapperName:="ProcessEndOfDay.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

End Namespace
