' Request and Response data contracts for one service call, nested under an outer class so each
' call gets its own pair. Request sends a payment identifier, a file name and the document as a
' string. Response returns that identifier with status and error fields.
Imports System.Runtime.Serialization
Namespace Objects.Claims.DigitalPayment.API.ClaimsPayV3
Public Class AttachDocument

    <Serializable()>
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")>
    Public Class Request
        ''' <summary>
        ''' EmitDefaultValue False leaves out any member that is still Nothing, instead of writing
        ''' it as null.
        ''' </summary>
        <DataMember(Name:="PM_PaymentID", EmitDefaultValue:=False)>
        Public Property PM_PaymentID As String

        <DataMember(Name:="PM_Filename", EmitDefaultValue:=False)>
        Public Property PM_Filename As String

        <DataMember(Name:="PM_Document", EmitDefaultValue:=False)>
        Public Property PM_Document As String

    End Class
    <Serializable()>
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")>
    Public Class Response
        Inherits ResponseBase

        <DataMember(Name:="PM_PaymentID", EmitDefaultValue:=False)>
        Public Property PM_PaymentID As String

        <DataMember(Name:="Status", EmitDefaultValue:=False)>
        Public Property Status As String

        <DataMember(Name:="Error Code", EmitDefaultValue:=False)>
        Public Property ErrorCode As String

        <DataMember(Name:="Error Message", EmitDefaultValue:=False)>
        Public Property ErrorMessage As String

    End Class
End Class
End Namespace
