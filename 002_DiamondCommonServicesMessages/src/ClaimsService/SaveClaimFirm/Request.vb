' Wraps the SaveClaimFirm request data in a message named by WrapperName.
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimFirm
  <MessageContract(WrapperName:="SaveClaimFirm.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

#Region " Constructors "

#End Region ' Constructors


  End Class
End Namespace
