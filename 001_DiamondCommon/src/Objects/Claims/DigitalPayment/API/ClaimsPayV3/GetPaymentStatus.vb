' Request and Response data contracts for querying one payment. Request sends only the payment
' identifier. Response returns it with description, status, payment method, stored-method and
' reissue fields, plus the common status and error fields.
Imports System.Runtime.Serialization
Namespace Objects.Claims.DigitalPayment.API.ClaimsPayV3
Public Class GetPaymentStatus
    <Serializable()>
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")>
    Public Class Request

        <DataMember(Name:="PM_PaymentID", EmitDefaultValue:=False)>
        Public Property PM_PaymentID As String

    End Class
    <Serializable()>
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")>
    Public Class Response
        Inherits ResponseBase

        <DataMember(Name:="PM_PaymentID", EmitDefaultValue:=False)>
        Public Property PM_PaymentID As String

        <DataMember(Name:="PM_Description", EmitDefaultValue:=False)>
        Public Property PM_Description As String

        <DataMember(Name:="PM_Status", EmitDefaultValue:=False)>
        Public Property PM_Status As String

        <DataMember(Name:="PMETHOD_Stored", EmitDefaultValue:=False)>
        Public Property PMETHOD_Stored As String

        <DataMember(Name:="PM_PaymentMethod", EmitDefaultValue:=False)>
        Public Property PM_PaymentMethod As String

        <DataMember(Name:="Status", EmitDefaultValue:=False)>
        Public Property Status As String

        <DataMember(Name:="Error Code", EmitDefaultValue:=False)>
        Public Property ErrorCode As String

        <DataMember(Name:="Error Message", EmitDefaultValue:=False)>
        Public Property ErrorMessage As String

        ''' <summary>
        ''' String.Empty does not count as a default value for EmitDefaultValue, so an unset
        ''' PM_Reissue is still written as an empty element. On reading, the data contract
        ''' serializer does not run initializers, so an absent element leaves it Nothing.
        ''' </summary>
        <DataMember(Name:="PM_Reissue", EmitDefaultValue:=False)>
        Public Property PM_Reissue As String = String.Empty

    End Class
End Class
End Namespace
