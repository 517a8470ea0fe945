' Wraps the InterpretExternalPolicyRecords request and response data in message contracts whose
' WrapperName values name the wrapper elements on the wire.
Imports System.ServiceModel

Namespace ClaimsService.InterpretExternalPolicyRecords
    <System.ServiceModel.MessageContract(WrapperName:="InterpretExternalPolicyRecords.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="InterpretExternalPolicyRecords.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()
        End Sub
    End Class
End Namespace
