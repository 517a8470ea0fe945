' Message types for fetching a payment processor authorization message for a policy, a payment
' type and a recurring flag; the response returns the message text. The data members are
' auto-properties, so their wire names are the property names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.GetPaymentProcessorAuthorizationMessage
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase
        <DataMember(EmitDefaultValue:=False)> _
        Public Property PolicyId As Int32

        <DataMember(EmitDefaultValue:=False)> _
        Public Property PaymentTypeId As Int32

        ''' <summary>
        ''' False is not written, so a non-recurring request carries no IsRecurring element.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property IsRecurring As Boolean
    End Class

    <DataContract()> _
    Public Class ResponseData : Inherits ResponseDataBase
        <DataMember(EmitDefaultValue:=False)> _
        Public Property Message As String
    End Class

    <MessageContract(WrapperName:="GetPaymentProcessorAuthorizationMessage.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetPaymentProcessorAuthorizationMessage.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
