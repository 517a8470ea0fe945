' Declares the response message whose body wrapper element is named DeleteReinsurance.Response,
' carrying a ResponseData payload.
Imports System.ServiceModel

Namespace AdministrationService.DeleteReinsurance


    <MessageContract(WrapperName:="DeleteReinsurance.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
