' Defines the request and response message shapes for creating a payment master through the
' ClaimsPayV3 API, as data contracts with no logic of their own. Request carries one flat set of
' string, decimal and integer fields that describe the payment, claim, contacts, business,
' addresses and payment method. Response carries the identifiers, statuses and error details that
' come back. Both nested classes share one contract namespace and set EmitDefaultValue to False on
' every member, so unset values are left out of the serialized message.
Namespace Objects.Claims.DigitalPayment.API.ClaimsPayV3

    ''' <summary>
    ''' Acts only as a container that groups Request and Response under one operation name. It has
    ''' no members of its own, so callers always work with CreatePaymentMaster.Request and
    ''' CreatePaymentMaster.Response.
    ''' </summary>
    Public Class CreatePaymentMaster

        ''' <summary>
        ''' Marked both Serializable and DataContract, so it works with data contract serializers
        ''' and with classic serialization. Only members with DataMember are written by a data
        ''' contract serializer. No Order is set, so XML output lists the elements alphabetically by
        ''' Name, not in the order declared here.
        ''' </summary>
        <Serializable()>
        <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
        Public Class Request

            ''' <summary>
            ''' Each Name matches its property name exactly, so renaming a property is safe only if
            ''' Name stays the same. Changing Name changes the wire contract the peer expects.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="PM_CarrierId", EmitDefaultValue:=False)> Public Property PM_CarrierId As String
            <System.Runtime.Serialization.DataMember(Name:="PM_PaymentID", EmitDefaultValue:=False)> Public Property PM_PaymentID As String
            <System.Runtime.Serialization.DataMember(Name:="PM_PaymentType", EmitDefaultValue:=False)> Public Property PM_PaymentType As String
            ''' <summary>
            ''' Decimal is a value type, so with EmitDefaultValue False an amount of 0 is left out
            ''' entirely. For example, setting PM_Amount = 0D sends no PM_Amount element, so the
            ''' receiver cannot tell a zero amount from an unset one.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="PM_Amount", EmitDefaultValue:=False)> Public Property PM_Amount As Decimal
            <System.Runtime.Serialization.DataMember(Name:="PM_RequestReason", EmitDefaultValue:=False)> Public Property PM_RequestReason As String
            <System.Runtime.Serialization.DataMember(Name:="PM_GroupId", EmitDefaultValue:=False)> Public Property PM_GroupId As String
            ''' <summary>
            ''' The expedite, certified and print-now flags are plain strings, not Booleans. The
            ''' caller chooses the text that is sent, and nothing here checks it. A Nothing value is
            ''' left out, but an empty string is still written.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="PM_Expedite", EmitDefaultValue:=False)> Public Property PM_Expedite As String
            <System.Runtime.Serialization.DataMember(Name:="PM_Certified", EmitDefaultValue:=False)> Public Property PM_Certified As String
            <System.Runtime.Serialization.DataMember(Name:="PM_PrintNow", EmitDefaultValue:=False)> Public Property PM_PrintNow As String
            <System.Runtime.Serialization.DataMember(Name:="PM_ENV", EmitDefaultValue:=False)> Public Property PM_ENV As String
            <System.Runtime.Serialization.DataMember(Name:="PM_LoanAccountNumber", EmitDefaultValue:=False)> Public Property PM_LoanAccountNumber As String
            <System.Runtime.Serialization.DataMember(Name:="PM_UserId", EmitDefaultValue:=False)> Public Property PM_UserId As String
            <System.Runtime.Serialization.DataMember(Name:="PM_User_FirstName", EmitDefaultValue:=False)> Public Property PM_User_FirstName As String
            <System.Runtime.Serialization.DataMember(Name:="PM_User_LastName", EmitDefaultValue:=False)> Public Property PM_User_LastName As String
            <System.Runtime.Serialization.DataMember(Name:="PM_User_EmailAddress", EmitDefaultValue:=False)> Public Property PM_User_EmailAddress As String
            ''' <summary>
            ''' Like PM_Amount, a document count of 0 is dropped from the message because 0 is
            ''' Integer's default. Only counts of 1 or more appear on the wire.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="PM_DocCount", EmitDefaultValue:=False)> Public Property PM_DocCount As Integer
            <System.Runtime.Serialization.DataMember(Name:="PM_User_PhoneNumber", EmitDefaultValue:=False)> Public Property PM_User_PhoneNumber As String
            ''' <summary>
            ''' The CL_ fields are all strings and are copied through without checking. Their
            ''' format, such as a claim unit number, is whatever the caller supplies.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="CL_ClaimNumber", EmitDefaultValue:=False)> Public Property CL_ClaimNumber As String
            <System.Runtime.Serialization.DataMember(Name:="CL_ClaimUnitNumber", EmitDefaultValue:=False)> Public Property CL_ClaimUnitNumber As String
            <System.Runtime.Serialization.DataMember(Name:="CL_ClaimType", EmitDefaultValue:=False)> Public Property CL_ClaimType As String
            <System.Runtime.Serialization.DataMember(Name:="CL_CoverageType", EmitDefaultValue:=False)> Public Property CL_CoverageType As String
            <System.Runtime.Serialization.DataMember(Name:="CL_CauseofLoss", EmitDefaultValue:=False)> Public Property CL_CauseofLoss As String
            ''' <summary>
            ''' Both the loss date and the PCON_DOB and SCON_DOB fields are strings, not DateTime.
            ''' The date format must be built by the caller to match what the service accepts, and
            ''' this class does no parsing.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="CL_DateofLoss", EmitDefaultValue:=False)> Public Property CL_DateofLoss As String
            <System.Runtime.Serialization.DataMember(Name:="CL_PolicyNumber", EmitDefaultValue:=False)> Public Property CL_PolicyNumber As String
            ''' <summary>
            ''' PCON_ fields and the matching SCON_ fields below form two parallel contact groups
            ''' with the same shape. A contact left Nothing throughout sends none of its elements.
            ''' The PCON and SCON groups are declared in slightly different orders, which does not
            ''' matter because output is sorted by Name.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="PCON_Business", EmitDefaultValue:=False)> Public Property PCON_Business As String
            <System.Runtime.Serialization.DataMember(Name:="PCON_ContactId", EmitDefaultValue:=False)> Public Property PCON_ContactId As String
            <System.Runtime.Serialization.DataMember(Name:="PCON_FirstName", EmitDefaultValue:=False)> Public Property PCON_FirstName As String
            <System.Runtime.Serialization.DataMember(Name:="PCON_LastName", EmitDefaultValue:=False)> Public Property PCON_LastName As String
            <System.Runtime.Serialization.DataMember(Name:="PCON_EmailAddress", EmitDefaultValue:=False)> Public Property PCON_EmailAddress As String
            <System.Runtime.Serialization.DataMember(Name:="PCON_MobilePhone", EmitDefaultValue:=False)> Public Property PCON_MobilePhone As String
            <System.Runtime.Serialization.DataMember(Name:="PCON_OfficePhone", EmitDefaultValue:=False)> Public Property PCON_OfficePhone As String
            <System.Runtime.Serialization.DataMember(Name:="PCON_Delivery", EmitDefaultValue:=False)> Public Property PCON_Delivery As String
            ''' <summary>
            ''' Holds a tax identifier as plain text in the message body. Any masking or formatting
            ''' has to happen before it is assigned.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="PCON_SSN", EmitDefaultValue:=False)> Public Property PCON_SSN As String
            <System.Runtime.Serialization.DataMember(Name:="PCON_DOB", EmitDefaultValue:=False)> Public Property PCON_DOB As String
            <System.Runtime.Serialization.DataMember(Name:="PCON_Approval_Reqd", EmitDefaultValue:=False)> Public Property PCON_Approval_Reqd As String
            <System.Runtime.Serialization.DataMember(Name:="SCON_ContactId", EmitDefaultValue:=False)> Public Property SCON_ContactId As String
            <System.Runtime.Serialization.DataMember(Name:="SCON_Business", EmitDefaultValue:=False)> Public Property SCON_Business As String
            <System.Runtime.Serialization.DataMember(Name:="SCON_FirstName", EmitDefaultValue:=False)> Public Property SCON_FirstName As String
            <System.Runtime.Serialization.DataMember(Name:="SCON_LastName", EmitDefaultValue:=False)> Public Property SCON_LastName As String
            <System.Runtime.Serialization.DataMember(Name:="SCON_EmailAddress", EmitDefaultValue:=False)> Public Property SCON_EmailAddress As String
            <System.Runtime.Serialization.DataMember(Name:="SCON_MobilePhone", EmitDefaultValue:=False)> Public Property SCON_MobilePhone As String
            <System.Runtime.Serialization.DataMember(Name:="SCON_OfficePhone", EmitDefaultValue:=False)> Public Property SCON_OfficePhone As String
            <System.Runtime.Serialization.DataMember(Name:="SCON_Delivery", EmitDefaultValue:=False)> Public Property SCON_Delivery As String
            <System.Runtime.Serialization.DataMember(Name:="SCON_SSN", EmitDefaultValue:=False)> Public Property SCON_SSN As String
            <System.Runtime.Serialization.DataMember(Name:="SCON_DOB", EmitDefaultValue:=False)> Public Property SCON_DOB As String
            <System.Runtime.Serialization.DataMember(Name:="SCON_Approval_Reqd", EmitDefaultValue:=False)> Public Property SCON_Approval_Reqd As String
            ''' <summary>
            ''' BUS_ fields describe one business in a single flat list rather than a nested object.
            ''' Address parts, TIN and TIN type are each separate strings.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="BUS_BusinessId", EmitDefaultValue:=False)> Public Property BUS_BusinessId As String
            <System.Runtime.Serialization.DataMember(Name:="BUS_Name", EmitDefaultValue:=False)> Public Property BUS_Name As String
            <System.Runtime.Serialization.DataMember(Name:="BUS_Type", EmitDefaultValue:=False)> Public Property BUS_Type As String
            <System.Runtime.Serialization.DataMember(Name:="BUS_SubType", EmitDefaultValue:=False)> Public Property BUS_SubType As String
            <System.Runtime.Serialization.DataMember(Name:="BUS_OfficePhone", EmitDefaultValue:=False)> Public Property BUS_OfficePhone As String
            <System.Runtime.Serialization.DataMember(Name:="BUS_Fax", EmitDefaultValue:=False)> Public Property BUS_Fax As String
            <System.Runtime.Serialization.DataMember(Name:="BUS_EmailAddress", EmitDefaultValue:=False)> Public Property BUS_EmailAddress As String
            <System.Runtime.Serialization.DataMember(Name:="BUS_Street", EmitDefaultValue:=False)> Public Property BUS_Street As String
            <System.Runtime.Serialization.DataMember(Name:="BUS_City", EmitDefaultValue:=False)> Public Property BUS_City As String
            <System.Runtime.Serialization.DataMember(Name:="BUS_State", EmitDefaultValue:=False)> Public Property BUS_State As String
            <System.Runtime.Serialization.DataMember(Name:="BUS_Zipcode", EmitDefaultValue:=False)> Public Property BUS_Zipcode As String
            <System.Runtime.Serialization.DataMember(Name:="BUS_Country", EmitDefaultValue:=False)> Public Property BUS_Country As String
            <System.Runtime.Serialization.DataMember(Name:="BUS_TIN", EmitDefaultValue:=False)> Public Property BUS_TIN As String
            <System.Runtime.Serialization.DataMember(Name:="BUS_TINType", EmitDefaultValue:=False)> Public Property BUS_TINType As String
            ''' <summary>
            ''' PA_ and PMA_ are two separate address groups with the same five parts. PMA_ adds
            ''' PMA_MailTo. Each part is sent only if it is not Nothing.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="PA_Street", EmitDefaultValue:=False)> Public Property PA_Street As String
            <System.Runtime.Serialization.DataMember(Name:="PA_City", EmitDefaultValue:=False)> Public Property PA_City As String
            <System.Runtime.Serialization.DataMember(Name:="PA_State", EmitDefaultValue:=False)> Public Property PA_State As String
            <System.Runtime.Serialization.DataMember(Name:="PA_Zipcode", EmitDefaultValue:=False)> Public Property PA_Zipcode As String
            <System.Runtime.Serialization.DataMember(Name:="PA_Country", EmitDefaultValue:=False)> Public Property PA_Country As String
            <System.Runtime.Serialization.DataMember(Name:="PMA_Street", EmitDefaultValue:=False)> Public Property PMA_Street As String
            <System.Runtime.Serialization.DataMember(Name:="PMA_City", EmitDefaultValue:=False)> Public Property PMA_City As String
            <System.Runtime.Serialization.DataMember(Name:="PMA_State", EmitDefaultValue:=False)> Public Property PMA_State As String
            <System.Runtime.Serialization.DataMember(Name:="PMA_Zipcode", EmitDefaultValue:=False)> Public Property PMA_Zipcode As String
            <System.Runtime.Serialization.DataMember(Name:="PMA_Country", EmitDefaultValue:=False)> Public Property PMA_Country As String
            <System.Runtime.Serialization.DataMember(Name:="PMA_MailTo", EmitDefaultValue:=False)> Public Property PMA_MailTo As String
            ''' <summary>
            ''' PMETHOD_Stored also appears in Response under the same name, so a value returned
            ''' there can be passed back here unchanged.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="PMETHOD_Stored", EmitDefaultValue:=False)> Public Property PMETHOD_Stored As String
            <System.Runtime.Serialization.DataMember(Name:="PMETHOD", EmitDefaultValue:=False)> Public Property PMETHOD As String
            <System.Runtime.Serialization.DataMember(Name:="PMETHOD_IC_ProxyNumber", EmitDefaultValue:=False)> Public Property PMETHOD_IC_ProxyNumber As String
            ''' <summary>
            ''' Only additional text slots 1, 3 and 9 are part of this contract. Other slot numbers
            ''' cannot be sent without adding members with matching Names.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="PM_Additional_Text_1", EmitDefaultValue:=False)> Public Property PM_Additional_Text_1 As String
            <System.Runtime.Serialization.DataMember(Name:="PM_Additional_Text_3", EmitDefaultValue:=False)> Public Property PM_Additional_Text_3 As String
            <System.Runtime.Serialization.DataMember(Name:="PM_Additional_Text_9", EmitDefaultValue:=False)> Public Property PM_Additional_Text_9 As String

        End Class

        ''' <summary>
        ''' Adds its data members to those declared in ResponseBase. When a data contract serializer
        ''' writes it, base class members come before these, and each group is ordered by Name.
        ''' </summary>
        <Serializable()>
        <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
        Public Class Response : Inherits ResponseBase

            ''' <summary>
            ''' Uses the same wire name as Request.PM_PaymentID, so the payment identifier that was
            ''' sent can be matched against the one returned.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="PM_PaymentID", EmitDefaultValue:=False)> Public Property PM_PaymentID As String
            ''' <summary>
            ''' PM_Status and Status below are separate elements with separate names. A reply may
            ''' fill either one, both or neither, and any missing one deserializes as Nothing.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="PM_Status", EmitDefaultValue:=False)> Public Property PM_Status As String
            <System.Runtime.Serialization.DataMember(Name:="PMETHOD_Stored", EmitDefaultValue:=False)> Public Property PMETHOD_Stored As String
            <System.Runtime.Serialization.DataMember(Name:="PM_Id", EmitDefaultValue:=False)> Public Property PM_Id As String
            <System.Runtime.Serialization.DataMember(Name:="PM_PaymentMethod", EmitDefaultValue:=False)> Public Property PM_PaymentMethod As String
            <System.Runtime.Serialization.DataMember(Name:="Status", EmitDefaultValue:=False)> Public Property Status As String
            <System.Runtime.Serialization.DataMember(Name:="PM_TranId", EmitDefaultValue:=False)> Public Property PM_TranId As String
            ''' <summary>
            ''' The wire name contains a space, so it differs from the property name. An incoming
            ''' element must be named exactly with that space to bind here, or ErrorCode stays
            ''' Nothing.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="Error Code", EmitDefaultValue:=False)> Public Property ErrorCode As String
            ''' <summary>
            ''' Uses the same spaced-name rule as ErrorCode. Because EmitDefaultValue is False, a
            ''' Response built locally with no error omits both error elements when serialized.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="Error Message", EmitDefaultValue:=False)> Public Property ErrorMessage As String

        End Class

    End Class

End Namespace
