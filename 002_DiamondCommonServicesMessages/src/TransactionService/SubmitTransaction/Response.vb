' Response message for a submitted transaction, wrapping its ResponseData. Its three serialization
' callbacks have empty bodies.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace TransactionService.SubmitTransaction

    <MessageContract(WrapperName:="SubmitTransaction.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructor"
#End Region

#Region "Serialization Methods"
        ''' <summary>
        ''' This callback is empty, and ResponseData normalizes its own print identifiers.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub
#End Region

    End Class

End Namespace
