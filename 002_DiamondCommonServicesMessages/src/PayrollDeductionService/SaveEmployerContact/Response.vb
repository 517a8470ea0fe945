' Declares the reply message for saving an employer contact, wrapped as
' "SaveEmployerContact.Response" around a ResponseData payload through the shared generic response
' base.
Imports Diamond.Common.Objects.PayrollDeduction

Namespace PayrollDeductionService.SaveEmployerContact
    <System.ServiceModel.MessageContract(WrapperName:="SaveEmployerContact.Response")>
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
    End Class
End Namespace
