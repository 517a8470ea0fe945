' Binds SaveMedicalTreatment request data into a WCF message wrapped as
' SaveMedicalTreatment.Request.
Imports System.ServiceModel

Namespace ClaimsService.SaveMedicalTreatment

    <MessageContract(WrapperName:="SaveMedicalTreatment.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
