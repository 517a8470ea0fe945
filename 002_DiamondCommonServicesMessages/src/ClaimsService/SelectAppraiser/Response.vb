' Binds SelectAppraiser response data into a WCF message wrapped as SelectAppraiser.Response.
Imports System.ServiceModel

Namespace ClaimsService.SelectAppraiser

    <MessageContract(wrapperName:="SelectAppraiser.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
