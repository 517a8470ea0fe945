' Declares the WCF message contracts for HasRenewalOffer, pairing this namespace's RequestData and
' ResponseData with the generic TransactionService request and response bases.
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.TransactionService.RequestBase
Imports Diamond.Common.Services.Messages.TransactionService.ResponseBase

Namespace TransactionService.HasRenewalOffer

    ''' <summary>
    ''' The wrapper names are part of the wire contract and must stay as clients expect.
    ''' </summary>
    <MessageContract(WrapperName:="HasRenewalOffer.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region " Constructor "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class


    <MessageContract(WrapperName:="HasRenewalOffer.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region " Constructor "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class

End Namespace
