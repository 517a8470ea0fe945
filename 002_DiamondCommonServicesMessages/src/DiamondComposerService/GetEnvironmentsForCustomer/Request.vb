' Wraps the customer-environments request data in a WCF message contract with its own wrapper
' name.
Imports System.ServiceModel

Namespace DiamondComposerService.GetEnvironmentsForCustomer
    <MessageContract(WrapperName:="GetCustomerEnvironments.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
