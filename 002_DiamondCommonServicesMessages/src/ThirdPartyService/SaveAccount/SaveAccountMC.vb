' Declares the WCF message contracts for SaveAccount, pairing this namespace's RequestData and
' ResponseData with the generic ThirdPartyService request and response bases.
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.ThirdPartyService.RequestBase
Imports Diamond.Common.Services.Messages.ThirdPartyService.ResponseBase

Namespace ThirdPartyService.SaveAccount

    <MessageContract(WrapperName:="SaveAccount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region " Constructor "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class


    ''' <summary>
    ''' The wrapper name is part of the wire contract, and clients rely on it.
    ''' </summary>
    <MessageContract(WrapperName:="SaveAccount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region " Constructor "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class

End Namespace
