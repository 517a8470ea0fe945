' Wraps the DeleteAccount payloads in WCF message contracts: Request carries a RequestData and
' Response a ResponseData through the shared generic base classes.
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.ThirdPartyService.RequestBase
Imports Diamond.Common.Services.Messages.ThirdPartyService.ResponseBase

Namespace ThirdPartyService.DeleteAccount

    ''' <summary>
    ''' WrapperName fixes the SOAP body wrapper element, so changing it breaks existing clients.
    ''' </summary>
    <MessageContract(WrapperName:="DeleteAccount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region " Constructor "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class


    <MessageContract(WrapperName:="DeleteAccount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region " Constructor "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class

End Namespace
