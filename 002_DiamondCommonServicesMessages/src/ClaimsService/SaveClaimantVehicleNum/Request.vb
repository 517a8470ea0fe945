' Wraps the SaveClaimantVehicleNum request data in a message whose body element is named by
' WrapperName.
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimantVehicleNum

  <MessageContract(WrapperName:="SaveClaimantVehicleNum.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

#Region " Constructors "

#End Region ' Constructors


  End Class

End Namespace
