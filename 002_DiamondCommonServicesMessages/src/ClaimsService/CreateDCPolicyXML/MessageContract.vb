' Wraps the CreateDCPolicyXML request and response data in message contracts; the WrapperName
' strings fix the body's wrapper element names that both sides must agree on.
Imports System.ServiceModel

Namespace ClaimsService.CreateDCPolicyXML

    <System.ServiceModel.MessageContract(WrapperName:="CreateDCPolicyXML.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="CreateDCPolicyXML.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()
        End Sub
    End Class


End Namespace
