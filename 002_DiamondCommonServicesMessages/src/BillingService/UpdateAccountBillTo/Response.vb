' Message contract returning UpdateAccountBillTo response data in a wrapper element named for the
' operation.
Imports System.ServiceModel

Namespace BillingService.UpdateAccountBillTo
    <ServiceModel.MessageContract(WrapperName:="UpdateAccountBillTo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
