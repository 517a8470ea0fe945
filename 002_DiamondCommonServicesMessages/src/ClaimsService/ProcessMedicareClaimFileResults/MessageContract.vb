' Wraps the ProcessMedicareClaimFileResults request and response data in message contracts whose
' WrapperName values set the wrapper element names on the wire.
Imports System.ServiceModel

Namespace ClaimsService.ProcessMedicareClaimFileResults
    <System.ServiceModel.MessageContract(WrapperName:="ProcessMedicareClaimFileResults.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="ProcessMedicareClaimFileResults.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()
        End Sub
    End Class
End Namespace
