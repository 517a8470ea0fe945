' Message contract carrying ValidateApplyCash request data in an element named for the operation.
Imports System.ServiceModel

Namespace BillingService.ValidateApplyCash
    <ServiceModel.MessageContract(WrapperName:="ValidateApplyCash.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
