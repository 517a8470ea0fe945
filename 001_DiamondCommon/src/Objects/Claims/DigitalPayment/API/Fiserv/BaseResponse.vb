' Declares the serializable data contracts for sending recipient and payment data to an external
' payment API, and for reading the error shape it returns. Each property maps to a lower-camel
' wire name through DataMember. Every member sets EmitDefaultValue to False, so a Nothing
' reference, a zero Total and a False Primary are left out of serialized output. The types nest:
' RecipientInfo holds a RecipientProfileInfo and a PaymentInfo, the profile holds Email, Phone and
' Address, and BaseResponse carries DeveloperInfo with a list of FieldError. Nested members come
' from property initializers, which run on New but not when DataContractSerializer rebuilds an
' object, so deserialized nested members can be Nothing.
Namespace Objects.Claims.DigitalPayment.API.Fiserv
#Region " BaseResponse "

    ''' <summary>
    ''' Error payload with three plain strings plus optional developer detail. Any member missing
    ''' from the payload deserializes as Nothing, not as an empty string, so test with
    ''' String.IsNullOrEmpty rather than comparing to "".
    ''' </summary>
    <System.Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class BaseResponse

        ''' <summary>
        ''' The wire name is "code", not "errorCode". The property name can change freely, but
        ''' editing Name breaks the mapping; the same holds for ErrorMessage, which maps to
        ''' "message".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="code", EmitDefaultValue:=False)> _
        Public Property ErrorCode As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="message", EmitDefaultValue:=False)> _
        Public Property ErrorMessage As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="category", EmitDefaultValue:=False)> _
        Public Property Category As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="developerInfo", EmitDefaultValue:=False)> _
        Public Property DeveloperInfo As DeveloperInfo

    End Class

#End Region

#Region " DeveloperInfo "

    ''' <summary>
    ''' Extra diagnostic detail that sits under BaseResponse.DeveloperInfo.
    ''' </summary>
    <System.Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class DeveloperInfo

        <System.Runtime.Serialization.DataMemberAttribute(Name:="developerMessage", EmitDefaultValue:=False)> _
        Public Property DeveloperMessage As String

        ''' <summary>
        ''' Starts as an empty list on New, so code that builds an error can call Add directly.
        ''' After deserialization it is Nothing when the payload has no fieldError, because the
        ''' initializer is skipped. An empty list is still emitted, since only Nothing counts as the
        ''' default for a reference type.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="fieldError", EmitDefaultValue:=False)> _
        Public Property FieldError As New List(Of FieldError)

    End Class

#End Region

#Region " FieldError "

    ''' <summary>
    ''' One entry per field problem: the field it concerns and a message about it.
    ''' </summary>
    <System.Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FieldError

        <System.Runtime.Serialization.DataMemberAttribute(Name:="field", EmitDefaultValue:=False)> _
        Public Property Field As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="message", EmitDefaultValue:=False)> _
        Public Property Message As String

    End Class

#End Region

#Region " Amount "

    ''' <summary>
    ''' Money value with a currency string. This class is not the type PaymentInfo.Amount uses.
    ''' </summary>
    <System.Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class Amount

        <System.Runtime.Serialization.DataMemberAttribute(Name:="currency", EmitDefaultValue:=False)> _
        Public Property Currency As String

        ''' <summary>
        ''' A Total of exactly 0 equals Decimal's default, so it is omitted; a zero amount
        ''' serializes with only currency. A payload without total deserializes to 0D, which looks
        ''' the same as an explicit zero.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="total", EmitDefaultValue:=False)> _
        Public Property Total As Decimal

    End Class

#End Region

#Region " Address "

    ''' <summary>
    ''' Postal address. All parts are strings, so no format or length is checked here.
    ''' </summary>
    <System.Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class Address

        <System.Runtime.Serialization.DataMemberAttribute(Name:="type", EmitDefaultValue:=False)> _
        Public Property Type As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="houseNumberOrName", EmitDefaultValue:=False)> _
        Public Property HouseNumberOrName As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="street", EmitDefaultValue:=False)> _
        Public Property Street As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="city", EmitDefaultValue:=False)> _
        Public Property City As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="stateOrProvince", EmitDefaultValue:=False)> _
        Public Property StateOrProvince As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="postalCode", EmitDefaultValue:=False)> _
        Public Property PostalCode As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="country", EmitDefaultValue:=False)> _
        Public Property Country As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="formatted", EmitDefaultValue:=False)> _
        Public Property Formatted As String

        ''' <summary>
        ''' False is the default and is never written, so only a primary address carries this member
        ''' on the wire. A missing member reads back as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="primary", EmitDefaultValue:=False)> _
        Public Property Primary As Boolean

    End Class

#End Region

#Region " KeyValuePair "

    ''' <summary>
    ''' The only constructor takes both values, so the key and value are always set together in
    ''' code. DataContractSerializer can still rebuild instances, because it creates them without
    ''' running a constructor. Inside this namespace the unqualified name resolves to this class,
    ''' not to the generic System.Collections.Generic pair.
    ''' </summary>
    <System.Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class KeyValuePair

        <System.Runtime.Serialization.DataMemberAttribute(Name:="key", EmitDefaultValue:=False)> _
        Public Property Key As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="value", EmitDefaultValue:=False)> _
        Public Property Value As String

        Public Sub New(_key As String, _value As String)

            Key = _key
            Value = _value

        End Sub

    End Class


#End Region

#Region " Email "

    ''' <summary>
    ''' Email contact. As with Address.Primary, a False Primary is omitted and reads back as False
    ''' when absent.
    ''' </summary>
    <System.Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class Email

        <System.Runtime.Serialization.DataMemberAttribute(Name:="value", EmitDefaultValue:=False)> _
        Public Property Value As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="primary", EmitDefaultValue:=False)> _
        Public Property Primary As Boolean

        <System.Runtime.Serialization.DataMemberAttribute(Name:="type", EmitDefaultValue:=False)> _
        Public Property Type As String

    End Class

#End Region

#Region " Phone "

    ''' <summary>
    ''' Phone parts are all strings, so the text assigned is sent exactly as given. Extension and
    ''' CountryCode are dropped when Nothing.
    ''' </summary>
    <System.Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class Phone

        <System.Runtime.Serialization.DataMemberAttribute(Name:="countryCode", EmitDefaultValue:=False)> _
        Public Property CountryCode As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="value", EmitDefaultValue:=False)> _
        Public Property Value As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="type", EmitDefaultValue:=False)> _
        Public Property Type As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="extension", EmitDefaultValue:=False)> _
        Public Property Extension As String

    End Class

#End Region

#Region " RecipientProfileInfo "

    ''' <summary>
    ''' EmailAddress, PhoneNumber and Address start as empty instances. A newly built profile
    ''' therefore serializes those three objects even when they are empty, unless they are set to
    ''' Nothing. A deserialized profile has them as Nothing when the payload lacks them.
    ''' </summary>
    <System.Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RecipientProfileInfo

        <System.Runtime.Serialization.DataMemberAttribute(Name:="recipientType", EmitDefaultValue:=False)> _
        Public Property RecipientType As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="recipientId", EmitDefaultValue:=False)> _
        Public Property RecipientId As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="merchantCustomerId", EmitDefaultValue:=False)> _
        Public Property MerchantCustomerId As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="firstName", EmitDefaultValue:=False)> _
        Public Property FirstName As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="lastName", EmitDefaultValue:=False)> _
        Public Property LastName As String

        ''' <summary>
        ''' This is held as a string, so no date format is enforced here and the assigned text is
        ''' sent unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="dateOfBirth", EmitDefaultValue:=False)> _
        Public Property DateOfBirth As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="tin", EmitDefaultValue:=False)> _
        Public Property Tin As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="emailAddress", EmitDefaultValue:=False)> _
        Public Property EmailAddress As Email = New Email

        <System.Runtime.Serialization.DataMemberAttribute(Name:="phoneNumber", EmitDefaultValue:=False)> _
        Public Property PhoneNumber As Phone = New Phone

        <System.Runtime.Serialization.DataMemberAttribute(Name:="recipientIdentifier", EmitDefaultValue:=False)> _
        Public Property RecipientIdentifier As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="recipientIdentifierValue", EmitDefaultValue:=False)> _
        Public Property RecipientIdentifierValue As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="address", EmitDefaultValue:=False)> _
        Public Property Address As New Address

        <System.Runtime.Serialization.DataMemberAttribute(Name:="doingBusinessAs", EmitDefaultValue:=False)> _
        Public Property DoingBusinessAs As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="description", EmitDefaultValue:=False)> _
        Public Property Description As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="createdBy", EmitDefaultValue:=False)> _
        Public Property CreatedBy As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="updatedBy", EmitDefaultValue:=False)> _
        Public Property UpdatedBy As String

    End Class

#End Region

#Region " RecipientInfo "

    ''' <summary>
    ''' Pairs one recipient profile with one payment. Despite the plural wire name "payments", this
    ''' member is a single PaymentInfo object, not a collection, so the payload must hold an object
    ''' at that key.
    ''' </summary>
    <System.Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RecipientInfo

        <System.Runtime.Serialization.DataMemberAttribute(Name:="recipientProfileInfo", EmitDefaultValue:=False)> _
        Public Property RecipientProfileInfo As New RecipientProfileInfo

        <System.Runtime.Serialization.DataMemberAttribute(Name:="payments", EmitDefaultValue:=False)> _
        Public Property Payments As New PaymentInfo

    End Class

#End Region

#Region " PaymentInfo "

    ''' <summary>
    ''' PaymentType and PaymentStatus are free strings, and nothing here limits their values.
    ''' </summary>
    <System.Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PaymentInfo

        <System.Runtime.Serialization.DataMemberAttribute(Name:="amount", EmitDefaultValue:=False)> _
        Public Property Amount As New Base.Amount

        <System.Runtime.Serialization.DataMemberAttribute(Name:="paymentType", EmitDefaultValue:=False)> _
        Public Property PaymentType As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="paymentId", EmitDefaultValue:=False)> _
        Public Property PaymentId As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="paymentStatus", EmitDefaultValue:=False)> _
        Public Property PaymentStatus As String

    End Class

#End Region

#Region " PaymentResponse "

    ''' <summary>
    ''' Result of a payment call: customer and recipient identifiers, one payment record and a
    ''' portal address held as a plain string. Payments is set on New but may be Nothing after
    ''' deserialization if the response left it out, so check it before reading Amount or
    ''' PaymentStatus.
    ''' </summary>
    <System.Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PaymentResponse

        <System.Runtime.Serialization.DataMemberAttribute(Name:="merchantCustomerId", EmitDefaultValue:=False)> _
        Public Property MerchantCustomerId As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="recipientId", EmitDefaultValue:=False)> _
        Public Property RecipientId As String

        <System.Runtime.Serialization.DataMemberAttribute(Name:="payments", EmitDefaultValue:=False)> _
        Public Property Payments As New PaymentInfo

        <System.Runtime.Serialization.DataMemberAttribute(Name:="portalUrl", EmitDefaultValue:=False)> _
        Public Property PortalUrl As String

    End Class

#End Region

End Namespace
