Namespace ClaimsService.LoadSpecificClaimControlProperty

  <System.ServiceModel.MessageContract(WrapperName:="LoadSpecificClaimControlProperty.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)


  End Class

End Namespace
