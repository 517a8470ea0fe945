Namespace ClaimsService.LoadSpecificClaimControlVehicle

  <System.ServiceModel.MessageContract(WrapperName:="LoadSpecificClaimControlVehicle.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)


  End Class

End Namespace
