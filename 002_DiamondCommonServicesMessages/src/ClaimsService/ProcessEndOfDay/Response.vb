' Message wrapper that returns the end-of-day DataItem list in ResponseData.
Namespace ClaimsService.ProcessEndOfDay

  <System.ServiceModel.MessageContract(WrapperName:="ProcessEndOfDay.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
