' Wraps the SaveClaimOffice request and the Responsedata response in message contracts;
' WrapperName sets each wrapper element name.
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimOffice
    <System.ServiceModel.MessageContract(WrapperName:="SaveClaimOffice.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveClaimOffice.Response")> _
    Public Class Response
        Inherits ResponseBase(Of Responsedata)
        Public Sub New()
        End Sub
    End Class

End Namespace
