' Binds LookupDCPolicy request data into a WCF message wrapped as LookupDCPolicy.Request.
Imports System.ServiceModel

Namespace ClaimsService.LookupDCPolicy

    <MessageContract(WrapperName:="LookupDCPolicy.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
