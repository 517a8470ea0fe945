' Wraps the customer-environments result data in a WCF response message contract.
Imports System.ServiceModel

Namespace DiamondComposerService.GetEnvironmentsForCustomer
    <MessageContract(WrapperName:="GetCustomerEnvironment.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
