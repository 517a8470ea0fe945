' Wraps the SaveClaimFirm response data in a message named by WrapperName.
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimFirm
  <MessageContract(WrapperName:="SaveClaimFirm.Response")>
  Public Class Response
    Inherits ResponseBase(Of Responsedata)

#Region " Constructors "

#End Region ' Constructors


  End Class
End Namespace
