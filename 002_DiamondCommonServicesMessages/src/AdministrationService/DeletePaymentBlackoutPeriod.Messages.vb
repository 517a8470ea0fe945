' Messages for deleting a payment blackout period, identified only by its integer id. The response
' payload adds no members of its own beyond ResponseDataBase.
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService
Namespace DeletePaymentBlackoutPeriod

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(PaymentBlackoutPeriod))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' This public field is serialized directly. An id of 0 equals the Integer default, so it
        ''' is not emitted and the receiver also reads 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PaymentBlackoutPeriodId", EmitDefaultValue:=False)>
        Public PaymentBlackoutPeriodId As Integer

    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(PaymentBlackoutPeriod))>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeletePaymentBlackoutPeriod.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeletePaymentBlackoutPeriod.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
End Namespace
