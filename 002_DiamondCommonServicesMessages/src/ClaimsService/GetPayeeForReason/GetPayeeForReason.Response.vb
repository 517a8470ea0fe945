' Names the message contract GetPayeeForReason.Response around ResponseBase of this namespace's
' ResponseData.
Namespace ClaimsService.GetPayeeForReason
<System.ServiceModel.MessageContract(WrapperName:="GetPayeeForReason.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
