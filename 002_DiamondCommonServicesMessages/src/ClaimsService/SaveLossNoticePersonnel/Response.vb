' Declares the SaveLossNoticePersonnel reply message, whose ResponseData carries a single Success
' flag.
Namespace ClaimsService.SaveLossNoticePersonnel
    <System.ServiceModel.MessageContract(WrapperName:="SaveLossNoticePersonnel.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
