' Request and Response data contracts for creating a business record. Request carries identifier,
' type, name, tax identifier, contact, address, status and 1099 fields, all as strings. Response
' returns the business identifier with status and error fields.
Imports System.Runtime.Serialization
Namespace Objects.Claims.DigitalPayment.API.ClaimsPayV3
Public Class CreateVendor

    ''' <summary>
    ''' Serializable allows runtime serialization as well as the data contract. The contract
    ''' namespace is part of each serialized element's identity, so changing it changes what the
    ''' other side must send and accept.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")>
    Public Class Request

        ''' <summary>
        ''' Every member is a String, so numbers, flags and codes such as BUS_Reportable1099 pass
        ''' through with no validation or conversion. Any formatting is the caller's job.
        ''' </summary>
        <DataMember(Name:="BUS_BusinessId", EmitDefaultValue:=False)>
        Public Property BUS_BusinessId As String

        <DataMember(Name:="BUS_Type", EmitDefaultValue:=False)>
        Public Property BUS_Type As String

        <DataMember(Name:="BUS_SubType", EmitDefaultValue:=False)>
        Public Property BUS_SubType As String

        <DataMember(Name:="BUS_Name", EmitDefaultValue:=False)>
        Public Property BUS_Name As String

        <DataMember(Name:="BUS_TIN", EmitDefaultValue:=False)>
        Public Property BUS_TIN As String

        <DataMember(Name:="BUS_TINType", EmitDefaultValue:=False)>
        Public Property BUS_TINType As String

        <DataMember(Name:="BUS_DBAName", EmitDefaultValue:=False)>
        Public Property BUS_DBAName As String

        <DataMember(Name:="BUS_EmailAddress", EmitDefaultValue:=False)>
        Public Property BUS_EmailAddress As String

        <DataMember(Name:="BUS_OfficePhone", EmitDefaultValue:=False)>
        Public Property BUS_OfficePhone As String

        <DataMember(Name:="BUS_Fax", EmitDefaultValue:=False)>
        Public Property BUS_Fax As String

        <DataMember(Name:="BUS_Street", EmitDefaultValue:=False)>
        Public Property BUS_Street As String

        <DataMember(Name:="BUS_City", EmitDefaultValue:=False)>
        Public Property BUS_City As String

        <DataMember(Name:="BUS_State", EmitDefaultValue:=False)>
        Public Property BUS_State As String

        <DataMember(Name:="BUS_Zipcode", EmitDefaultValue:=False)>
        Public Property BUS_Zipcode As String

        <DataMember(Name:="BUS_Country", EmitDefaultValue:=False)>
        Public Property BUS_Country As String

        <DataMember(Name:="BUS_Status", EmitDefaultValue:=False)>
        Public Property BUS_Status As String

        <DataMember(Name:="BUS_Reportable1099", EmitDefaultValue:=False)>
        Public Property BUS_Reportable1099 As String

        <DataMember(Name:="BUS_ReportingType1099", EmitDefaultValue:=False)>
        Public Property BUS_ReportingType1099 As String

    End Class
    <Serializable()>
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")>
    Public Class Response
        Inherits ResponseBase

        ''' <summary>
        ''' After a read, a response member that is still Nothing means its element was absent,
        ''' because the serializer fills only the members present in the payload.
        ''' </summary>
        <DataMember(Name:="BUS_BusinessId", EmitDefaultValue:=False)>
        Public Property BUS_BusinessId As String

        <DataMember(Name:="Status", EmitDefaultValue:=False)>
        Public Property Status As String

        ''' <summary>
        ''' The data member name contains a space, so the serialized key differs from the property
        ''' name. Renaming it would stop it matching existing payloads.
        ''' </summary>
        <DataMember(Name:="Error Code", EmitDefaultValue:=False)>
        Public Property ErrorCode As String

        <DataMember(Name:="Error Message", EmitDefaultValue:=False)>
        Public Property ErrorMessage As String

    End Class

End Class
End Namespace
