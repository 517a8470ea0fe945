' Defines the message pair for creating a current carrier. The request carries one CurrentCarrier
' object and the response returns a Success flag, each bound to the generic request and response
' bases under the CreateCurrentCarrier wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CurrentCarrierService.CreateCurrentCarrier

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)> _
        Public Property [CurrentCarrier] As Objects.CurrentCarrier
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Left out of the message when False, which the receiver also reads as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property [Success] As Boolean
    End Class

    <MessageContract(WrapperName:="CreateCurrentCarrier.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="CreateCurrentCarrier.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
