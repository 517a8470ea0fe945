' Wraps the CreateMedicareClaimFile request and response data in message contracts whose
' WrapperName values set the wrapper element names seen on the wire.
Imports System.ServiceModel

Namespace ClaimsService.CreateMedicareClaimFile
    <System.ServiceModel.MessageContract(WrapperName:="CreateMedicareClaimFile.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="CreateMedicareClaimFile.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()
        End Sub
    End Class
End Namespace
