' Declares the SavePayee reply message, carrying the saved ClaimPayeeId and StatusCode.
Namespace ClaimsService.SavePayee
    <System.ServiceModel.MessageContract(WrapperName:="SavePayee.Response")> _
     Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
