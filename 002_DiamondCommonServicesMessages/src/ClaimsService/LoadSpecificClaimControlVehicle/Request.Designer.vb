Namespace ClaimsService.LoadSpecificClaimControlVehicle

  <System.ServiceModel.MessageContract(WrapperName:="LoadSpecificClaimControlVehicle.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)


  End Class

End Namespace
