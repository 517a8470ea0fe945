' Declares the WCF message contracts for HasRenewalUnderwriting, pairing this namespace's
' RequestData and ResponseData with the generic TransactionService request and response bases.
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.TransactionService.RequestBase
Imports Diamond.Common.Services.Messages.TransactionService.ResponseBase

Namespace TransactionService.HasRenewalUnderwriting

    ''' <summary>
    ''' The wrapper names are part of the wire contract; renaming them changes what clients must
    ''' send and expect.
    ''' </summary>
    <MessageContract(WrapperName:="HasRenewalUnderwriting.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region " Constructor "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class


    <MessageContract(WrapperName:="HasRenewalUnderwriting.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region " Constructor "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class

End Namespace
