' Binds SaveMedicalTreatment response data into a WCF message wrapped as
' SaveMedicalTreatment.Response.
Imports System.ServiceModel

Namespace ClaimsService.SaveMedicalTreatment

    <MessageContract(wrapperName:="SaveMedicalTreatment.Response")>
    Public Class Response
        Inherits ResponseBase(Of Responsedata)

    End Class

End Namespace
