' Declares the SubmitCancellationCorrection message contracts, whose payloads are the
' SubmitTransaction RequestData and ResponseData types themselves rather than this namespace's
' subclasses.
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.TransactionService.RequestBase
Imports Diamond.Common.Services.Messages.TransactionService.ResponseBase

Namespace TransactionService.SubmitCancellationCorrection

    ''' <summary>
    ''' Only the wrapper name distinguishes this message on the wire; its body uses the same payload
    ''' type as a SubmitTransaction request.
    ''' </summary>
    <MessageContract(WrapperName:="SubmitCancellationCorrection.Request")> _
    Public Class Request
        Inherits RequestBase(Of SubmitTransaction.RequestData)

#Region " Constructor "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class


    <MessageContract(WrapperName:="SubmitCancellationCorrection.Response")> _
    Public Class Response
        Inherits ResponseBase(Of SubmitTransaction.ResponseData)

#Region " Constructor "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class

End Namespace
