' Binds SaveMedicalProvider request data into a WCF message wrapped as
' SaveMedicalProvider.Request.
Imports System.ServiceModel

Namespace ClaimsService.SaveMedicalProvider

    <MessageContract(WrapperName:="SaveMedicalProvider.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
