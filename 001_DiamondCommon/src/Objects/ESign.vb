' Holds one e-signature envelope record. Each protected field is bound to a column of the ESign
' table through DataField and to a named DataMember for data-contract transfer. Every public
' property reads its field directly and passes writes to the inherited SetFieldValue along with
' the property's own name. The constructor sets the string fields to String.Empty and applies
' business defaults. Three serialization callbacks preserve that rule: just before serializing,
' blank strings and an empty envelope date become Nothing so EmitDefaultValue:=False leaves them
' out, and they return to empty once serializing or deserializing finishes.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects

  ' Added DataTable for mapping to ESign table
  <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("Connection_Company", "ESign", "", New String() {"esign_id"})>
  Public Class ESign
    Inherits InsPolicyObject

#Region " Protected Fields "

    ''' <summary>
    ''' This column name matches the only key column listed in the DataTable attribute above, so
    ''' this field identifies the record; the constructor creates it fresh instead of leaving it
    ''' Nothing.
    ''' </summary>
    <DataField("esign_id")>
    <DataMember(Name:="ESignId", EmitDefaultValue:=False)>
    Protected m_ESignId As IdValue

    ''' <summary>
    ''' Because EmitDefaultValue is False, a zero status is left out of the serialized form and read
    ''' back as zero. The same holds for every False flag, zero number and Guid.Empty token below.
    ''' </summary>
    <DataField("esignstatustype_id")>
    <DataMember(Name:="ESignStatusTypeId", EmitDefaultValue:=False)>
    Protected m_ESignStatusTypeId As Byte

    <DataField("envelope_uniqueid")>
    <DataMember(Name:="EnvelopeUniqueId", EmitDefaultValue:=False)>
    Protected m_EnvelopeUniqueId As String

    ''' <summary>
    ''' The token is a Guid, so an unset token is Guid.Empty rather than Nothing and needs no
    ''' handling in the serialization callbacks.
    ''' </summary>
    <DataField("envelope_auth_token")>
    <DataMember(Name:="EnvelopeAuthToken", EmitDefaultValue:=False)>
    Protected m_EnvelopeAuthToken As Guid

    <DataField("reason")>
    <DataMember(Name:="Reason", EmitDefaultValue:=False)>
    Protected m_Reason As String

    <DataField("is_remote")>
    <DataMember(Name:="IsRemote", EmitDefaultValue:=False)>
    Protected m_IsRemote As Boolean

    <DataField("is_sms")>
    <DataMember(Name:="IsSMS", EmitDefaultValue:=False)>
    Protected m_IsSMS As Boolean

    <DataField("override_agency_signature")>
    <DataMember(Name:="OverrideAgencySignature", EmitDefaultValue:=False)>
    Protected m_OverrideAgencySignature As Boolean

    ''' <summary>
    ''' The envelope date is cleared and restored through its own IsEmpty, IsNothing, SetToEmpty and
    ''' SetToNothing calls in the callbacks, never by assigning Nothing to the field.
    ''' </summary>
    <DataField("envelope_datetime")>
    <DataMember(Name:="EnvelopeDateTime", EmitDefaultValue:=False)>
    Protected m_EnvelopeDateTime As InsDateTime

    <DataField("has_agency_signed_remote")>
    <DataMember(Name:="HasAgencySignedRemote", EmitDefaultValue:=False)>
    Protected m_HasAgencySignedRemote As Boolean

    <DataField("has_consumer_signed_remote")>
    <DataMember(Name:="HasConsumerSignedRemote", EmitDefaultValue:=False)>
    Protected m_HasConsumerSignedRemote As Boolean

    <DataField("users_id")>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Protected m_UsersId As Integer

    ''' <summary>
    ''' CompletedDate is a plain Date that no callback touches, so an unset value stays at the
    ''' type's default and is simply not emitted.
    ''' </summary>
    <DataField("completed_date")>
    <DataMember(Name:="CompletedDate", EmitDefaultValue:=False)>
    Protected m_CompletedDate As Date

    <DataField("agency_recipient_uniqueid")>
    <DataMember(Name:="AgencyRecipientUniqueId", EmitDefaultValue:=False)>
    Protected m_AgencyRecipientUniqueId As String

    <DataField("is_optional_forms")>
    <DataMember(Name:="IsOptionalForms", EmitDefaultValue:=False)>
    Protected m_IsOptionalForms As Boolean

    <DataField("attachmenttype_id")>
    <DataMember(Name:="AttachmentTypeId", EmitDefaultValue:=False)>
    Protected m_AttachmentTypeId As Short

    ''' <summary>
    ''' The value of 1 for this field and for the vendor id comes only from the constructor; a zero
    ''' is omitted on the wire and still reads back as zero after deserialization.
    ''' </summary>
    <DataField("reminder_frequency")>
    <DataMember(Name:="ReminderFrequency", EmitDefaultValue:=False)>
    Protected m_ReminderFrequency As Short

    <DataField("interfacevendor_id")>
    <DataMember(Name:="InterfaceVendorId", EmitDefaultValue:=False)>
    Protected m_InterfaceVendorId As Integer

    <DataField("file_name")>
    <DataMember(Name:="FileName", EmitDefaultValue:=False)>
    Protected m_FileName As String

    <DataField("ezbuy_url")>
    <DataMember(Name:="EZBuyUrl", EmitDefaultValue:=False)>
    Protected m_EZBuyUrl As String

    <DataField("ezbridge_url")>
    <DataMember(Name:="EZBridgeUrl", EmitDefaultValue:=False)>
    Protected m_EZBridgeUrl As String

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Only the string fields, the identifier and the two business defaults are set here; the
    ''' flags, the status byte, the token and CompletedDate keep their type defaults until a
    ''' property is assigned.
    ''' </summary>
    Public Sub New()

      m_EnvelopeUniqueId = String.Empty
      m_AgencyRecipientUniqueId = String.Empty
      m_FileName = String.Empty
      m_EZBuyUrl = String.Empty
      m_EZBridgeUrl = String.Empty

      ' A new IdValue for each instance, so ESignId never starts out as Nothing.
      m_ESignId = New IdValue
      m_Reason = String.Empty
      m_EnvelopeUniqueId = String.Empty

      ' Business default for Reminder Frequency is 1
      m_ReminderFrequency = 1

      ' Default value for Interface Vendor
      m_InterfaceVendorId = 1

    End Sub

#End Region

#Region " Public Properties "

    Public Property ESignId() As IdValue
      Get
        Return m_ESignId
      End Get
      Set(ByVal value As IdValue)
        ' Each setter passes the field, the incoming value and the matching property name to
        ' SetFieldValue, so a new property should follow the same pattern and use its own name
        ' string.
        SetFieldValue(m_ESignId, value, "ESignId")
      End Set
    End Property

    Public Property ESignStatusTypeId() As Byte
      Get
        Return m_ESignStatusTypeId
      End Get
      Set(ByVal value As Byte)
        SetFieldValue(m_ESignStatusTypeId, value, "ESignStatusTypeId")
      End Set
    End Property

    Public Property EnvelopeUniqueId() As String
      Get
        Return m_EnvelopeUniqueId
      End Get
      Set(ByVal value As String)
        SetFieldValue(m_EnvelopeUniqueId, value, "EnvelopeUniqueId")
      End Set
    End Property

    Public Property EnvelopeAuthToken() As Guid
      Get
        Return m_EnvelopeAuthToken
      End Get
      Set(ByVal value As Guid)
        SetFieldValue(m_EnvelopeAuthToken, value, "EnvelopeAuthToken")
      End Set
    End Property

    Public Property Reason() As String
      Get
        Return m_Reason
      End Get
      Set(ByVal value As String)
        SetFieldValue(m_Reason, value, "Reason")
      End Set
    End Property

    Public Property IsRemote() As Boolean
      Get
        Return m_IsRemote
      End Get
      Set(ByVal value As Boolean)
        SetFieldValue(m_IsRemote, value, "IsRemote")
      End Set
    End Property

    Public Property IsSMS() As Boolean
      Get
        Return m_IsSMS
      End Get
      Set(ByVal value As Boolean)
        SetFieldValue(m_IsSMS, value, "IsSMS")
      End Set
    End Property

    Public Property OverrideAgencySignature() As Boolean
      Get
        Return m_OverrideAgencySignature
      End Get
      Set(ByVal value As Boolean)
        SetFieldValue(m_OverrideAgencySignature, value, "OverrideAgencySignature")
      End Set
    End Property

    Public Property EnvelopeDateTime() As InsDateTime
      Get
        Return m_EnvelopeDateTime
      End Get
      Set(ByVal value As InsDateTime)
        SetFieldValue(m_EnvelopeDateTime, value, "EnvelopeDateTime")
      End Set
    End Property

    Public Property HasAgencySignedRemote() As Boolean
      Get
        Return m_HasAgencySignedRemote
      End Get
      Set(ByVal value As Boolean)
        SetFieldValue(m_HasAgencySignedRemote, value, "HasAgencySignedRemote")
      End Set
    End Property

    Public Property HasConsumerSignedRemote() As Boolean
      Get
        Return m_HasConsumerSignedRemote
      End Get
      Set(ByVal value As Boolean)
        SetFieldValue(m_HasConsumerSignedRemote, value, "HasConsumerSignedRemote")
      End Set
    End Property

    Public Property UsersId() As Integer
      Get
        Return m_UsersId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_UsersId, value, "UsersId")
      End Set
    End Property

    Public Property CompletedDate() As Date
      Get
        Return m_CompletedDate
      End Get
      Set(ByVal value As Date)
        SetFieldValue(m_CompletedDate, value, "CompletedDate")
      End Set
    End Property

    Public Property AgencyRecipientUniqueId() As String
      Get
        Return m_AgencyRecipientUniqueId
      End Get
      Set(ByVal value As String)
        SetFieldValue(m_AgencyRecipientUniqueId, value, "AgencyRecipientUniqueId")
      End Set
    End Property

    Public Property IsOptionalForms() As Boolean
      Get
        Return m_IsOptionalForms
      End Get
      Set(ByVal value As Boolean)
        SetFieldValue(m_IsOptionalForms, value, "IsOptionalForms")
      End Set
    End Property

    Public Property AttachmentTypeId() As Short
      Get
        Return m_AttachmentTypeId
      End Get
      Set(ByVal value As Short)
        SetFieldValue(m_AttachmentTypeId, value, "AttachmentTypeId")
      End Set
    End Property

    Public Property ReminderFrequency() As Short
      Get
        Return m_ReminderFrequency
      End Get
      Set(ByVal value As Short)
        SetFieldValue(m_ReminderFrequency, value, "ReminderFrequency")
      End Set
    End Property

    Public Property InterfaceVendorId() As Integer
      Get
        Return m_InterfaceVendorId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_InterfaceVendorId, value, "InterfaceVendorId")
      End Set
    End Property

    Public Property FileName() As String
      Get
        Return m_FileName
      End Get
      Set(ByVal value As String)
        SetFieldValue(m_FileName, value, "FileName")
      End Set
    End Property

    Public Property EZBuyUrl() As String
      Get
        Return m_EZBuyUrl
      End Get
      Set(ByVal value As String)
        SetFieldValue(m_EZBuyUrl, value, "EZBuyUrl")
      End Set
    End Property

    Public Property EZBridgeUrl() As String
      Get
        Return m_EZBridgeUrl
      End Get
      Set(ByVal value As String)
        SetFieldValue(m_EZBridgeUrl, value, "EZBridgeUrl")
      End Set
    End Property

#End Region

#Region " Serialization "

    ''' <summary>
    ''' Runs just before the object is written. Any string that is Nothing, empty or whitespace only
    ''' becomes Nothing, so the member is omitted; for example, a Reason of "  " is not sent at all,
    ''' and the receiver ends up with String.Empty.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

      ' Convert empty strings to null for serialization (to reduce bandwidth)
      If String.IsNullOrWhiteSpace(m_EnvelopeUniqueId) Then m_EnvelopeUniqueId = Nothing
      If String.IsNullOrWhiteSpace(m_Reason) Then m_Reason = Nothing
      ' The date pairs IsEmpty here with IsNothing and SetToEmpty in the two later callbacks, so
      ' it finishes in the same empty state it started in.
      If m_EnvelopeDateTime.IsEmpty() Then m_EnvelopeDateTime.SetToNothing()
      If String.IsNullOrWhiteSpace(m_AgencyRecipientUniqueId) Then m_AgencyRecipientUniqueId = Nothing
      If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing
      If String.IsNullOrWhiteSpace(m_EZBuyUrl) Then m_EZBuyUrl = Nothing
      If String.IsNullOrWhiteSpace(m_EZBridgeUrl) Then m_EZBridgeUrl = Nothing

    End Sub

    ''' <summary>
    ''' Runs after writing finishes and puts String.Empty back on this same object, so the sender
    ''' keeps non-null strings; a whitespace-only value therefore comes back as String.Empty, not
    ''' its original text.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)

      ' Convert null strings to empty after serialization
      If m_EnvelopeUniqueId Is Nothing Then m_EnvelopeUniqueId = String.Empty
      If m_Reason Is Nothing Then m_Reason = String.Empty
      If m_EnvelopeDateTime.IsNothing() Then m_EnvelopeDateTime.SetToEmpty()
      If m_AgencyRecipientUniqueId Is Nothing Then m_AgencyRecipientUniqueId = String.Empty
      If m_FileName Is Nothing Then m_FileName = String.Empty
      If m_EZBuyUrl Is Nothing Then m_EZBuyUrl = String.Empty
      If m_EZBridgeUrl Is Nothing Then m_EZBridgeUrl = String.Empty

    End Sub

    ''' <summary>
    ''' Deserialization does not run the constructor, and omitted members arrive as Nothing, so this
    ''' restores String.Empty and an empty envelope date; any new string field has to be added to
    ''' all three callbacks to keep the rule.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)

      ' Convert null strings to defaults after de-serialization
      If m_EnvelopeUniqueId Is Nothing Then m_EnvelopeUniqueId = String.Empty
      If m_Reason Is Nothing Then m_Reason = String.Empty
      If m_EnvelopeDateTime.IsNothing() Then m_EnvelopeDateTime.SetToEmpty()
      If m_AgencyRecipientUniqueId Is Nothing Then m_AgencyRecipientUniqueId = String.Empty
      If m_FileName Is Nothing Then m_FileName = String.Empty
      If m_EZBuyUrl Is Nothing Then m_EZBuyUrl = String.Empty
      If m_EZBridgeUrl Is Nothing Then m_EZBridgeUrl = String.Empty

    End Sub

#End Region

  End Class

End Namespace
