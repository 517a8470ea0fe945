' Declares the SaveFeaturePersonnel reply message, carrying a ResponseData with Success and
' validation results.
Namespace ClaimsService.SaveFeaturePersonnel
    <System.ServiceModel.MessageContract(WrapperName:="SaveFeaturePersonnel.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
