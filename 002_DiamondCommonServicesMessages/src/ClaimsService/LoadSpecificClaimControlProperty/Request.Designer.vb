Namespace ClaimsService.LoadSpecificClaimControlProperty

  <System.ServiceModel.MessageContract(WrapperName:="LoadSpecificClaimControlProperty.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)


  End Class

End Namespace
