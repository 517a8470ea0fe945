' Wraps the CreateDCPolicy request and response data in WCF message contracts; each WrapperName
' sets the body's wrapper element name, so changing one changes the wire format.
Imports System.ServiceModel

Namespace ClaimsService.CreateDCPolicy
    <System.ServiceModel.MessageContract(WrapperName:="CreateDCPolicy.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="CreateDCPolicy.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()
        End Sub
    End Class
End Namespace
