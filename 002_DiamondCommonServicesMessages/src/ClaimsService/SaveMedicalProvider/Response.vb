' Binds SaveMedicalProvider response data into a WCF message wrapped as
' SaveMedicalProvider.Response.
Imports System.ServiceModel

Namespace ClaimsService.SaveMedicalProvider

    <MessageContract(wrapperName:="SaveMedicalProvider.Response")>
    Public Class Response
        Inherits ResponseBase(Of Responsedata)

    End Class

End Namespace
