' Request and Response data contracts for changing contact details tied to a payment. Request
' carries the payment identifier and two parallel sets of contact identifier, email, mobile and
' office phone, one prefixed PCON and one SCON. Response returns the identifier with status and
' error fields.
Imports System.Runtime.Serialization
Namespace Objects.Claims.DigitalPayment.API.ClaimsPayV3
Public Class UpdateProfile

    <Serializable()>
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")>
    Public Class Request

        ''' <summary>
        ''' With EmitDefaultValue False, a contact field left Nothing is left out of the request,
        ''' but an empty string is still sent, so the two produce different payloads.
        ''' </summary>
        <DataMember(Name:="PM_PaymentID", EmitDefaultValue:=False)>
        Public Property PM_PaymentID As String

        <DataMember(Name:="PCON_ContactId", EmitDefaultValue:=False)>
        Public Property PCON_ContactId As String

        <DataMember(Name:="PCON_EmailAddress", EmitDefaultValue:=False)>
        Public Property PCON_EmailAddress As String

        <DataMember(Name:="PCON_MobilePhone", EmitDefaultValue:=False)>
        Public Property PCON_MobilePhone As String

        <DataMember(Name:="PCON_OfficePhone", EmitDefaultValue:=False)>
        Public Property PCON_OfficePhone As String

        <DataMember(Name:="SCON_ContactId", EmitDefaultValue:=False)>
        Public Property SCON_ContactId As String

        <DataMember(Name:="SCON_EmailAddress", EmitDefaultValue:=False)>
        Public Property SCON_EmailAddress As String

        <DataMember(Name:="SCON_MobilePhone", EmitDefaultValue:=False)>
        Public Property SCON_MobilePhone As String

        <DataMember(Name:="SCON_OfficePhone", EmitDefaultValue:=False)>
        Public Property SCON_OfficePhone As String

    End Class
    <Serializable()>
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")>
    Public Class Response
        Inherits ResponseBase

        <DataMember(Name:="PM_PaymentID", EmitDefaultValue:=False)>
        Public Property PM_PaymentID As String

        <DataMember(Name:="Status", EmitDefaultValue:=False)>
        Public Property Status As String

        ''' <summary>
        ''' "Error Code" and "Error Message" keep spaces in their wire names, the same as the
        ''' matching members of the other response contracts in this namespace.
        ''' </summary>
        <DataMember(Name:="Error Code", EmitDefaultValue:=False)>
        Public Property ErrorCode As String

        <DataMember(Name:="Error Message", EmitDefaultValue:=False)>
        Public Property ErrorMessage As String

    End Class

End Class
End Namespace
