' Message contract carrying SaveNonAccountBillPayor request data in a wrapper element named for
' the operation.
Imports System.ServiceModel

Namespace BillingService.SaveNonAccountBillPayor
    <ServiceModel.MessageContract(WrapperName:="SaveNonAccountBillPayor.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
