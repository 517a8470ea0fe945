' Message types for opening a payment processor hosted page session: the request sends a policy id
' and key/value input parameters, and the response returns a session id string.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.GetPaymentProcessorHostedPageSession
    <DataContract()> 
    Public Class RequestData : Inherits RequestDataBase
        ''' <summary>
        ''' An array of pairs, not a dictionary, so duplicate keys can be sent. Nothing is omitted
        ''' from the payload, while an empty array is still written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property InputParameters As Collections.Generic.KeyValuePair(Of String, String)()

        <DataMember(EmitDefaultValue:=False)>
        Public Property PolicyId As Int32
    End Class

    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase
        <DataMember(EmitDefaultValue:=False)>
        Public Property SessionId As String
    End Class

    <MessageContract(WrapperName:="GetPaymentProcessorHostedPageSession.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetPaymentProcessorHostedPageSession.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
