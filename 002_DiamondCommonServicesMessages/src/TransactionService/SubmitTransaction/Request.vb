' Request message for submitting a transaction, wrapping its RequestData. Its three serialization
' callbacks have empty bodies and change nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace TransactionService.SubmitTransaction

    <MessageContract(WrapperName:="SubmitTransaction.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructor"
#End Region

#Region "Serialization Methods"
        ''' <summary>
        ''' This callback is empty, and the RequestData carries its own callbacks that normalize its
        ''' strings.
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
