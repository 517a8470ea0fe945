' Message contract returning TransferCredit response data in a wrapper element named for the
' operation.
Imports System.ServiceModel

Namespace BillingService.TransferCredit
    <ServiceModel.MessageContract(WrapperName:="TransferCredit.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
