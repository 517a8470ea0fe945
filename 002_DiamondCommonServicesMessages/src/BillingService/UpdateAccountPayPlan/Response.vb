' Message contract returning UpdateAccountPayPlan response data inside a wrapper element named for
' the operation.
Imports System.ServiceModel

Namespace BillingService.UpdateAccountPayPlan
    <ServiceModel.MessageContract(WrapperName:="UpdateAccountPayPlan.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
