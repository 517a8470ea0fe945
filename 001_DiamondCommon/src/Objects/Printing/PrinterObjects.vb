' Defines data-contract objects that each map, through a DataTable attribute, to one table and key
' column. They hold per-agency print XML export state, e-mail templates, and per-policy print and
' notification distribution settings. Most setters write through the inherited SetFieldValue
' instead of assigning fields, so callers should assign through properties. PrintXMLAgency and
' PolicyPrintDistribution hook the serializer: blank strings are turned into Nothing just before
' writing, then set back to String.Empty afterwards and after reading, so code using them sees
' empty strings rather than Nothing. PolicyPrintDistribution also reformats phone numbers in its
' setters and derives a status text from its status code.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Printing

    ''' <summary>
    ''' Maps one PrintXMLAgency row keyed by printxmlagency_id. KnownType lets the data contract
    ''' serializer accept an AgencyGroup instance in the AgencyGroup member.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "PrintXMLAgency", "printxmlagency_id", New String() {"printxmlagency_id"}), KnownType(GetType(AgencyGroup))>
    Public Class PrintXMLAgency
        Inherits InsTableObject

#Region "Variable Declaration"

        ''' <summary>
        ''' Each field pairs a DataField column name with a DataMember wire name. With
        ''' EmitDefaultValue False, a zero integer or a Nothing reference is left out of the
        ''' serialized form.
        ''' </summary>
        <DataField("agency_id"), DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer
        <DataField("batch_first_export_date"), DataMember(Name:="BatchFirstExportDate", EmitDefaultValue:=False)>
        Private m_BatchFirstExportDate As InsDateTime
        <DataField("batchstatus_id"), DataMember(Name:="BatchStatusId", EmitDefaultValue:=False)>
        Private m_BatchStatusId As Integer
        ''' <summary>
        ''' Holds the bytes as stored; nothing in this class compresses or expands them.
        ''' </summary>
        <DataField("compressed_xml"), DataMember(Name:="CompressedXML", EmitDefaultValue:=False)>
        Private m_CompressedXML As Byte()
        <DataField("diamond_version"), DataMember(Name:="DiamondVersion", EmitDefaultValue:=False)>
        Private m_DiamondVersion As String
        ''' <summary>
        ''' Key column, matching the column named in the class's DataTable attribute.
        ''' </summary>
        <DataField("printxmlagency_id"), DataMember(Name:="PrintXMLAgencyId", EmitDefaultValue:=False)>
        Private m_PrintXMLAgencyId As Integer
        <DataField("realtime_first_export_date"), DataMember(Name:="RealtimeFirstExportDate", EmitDefaultValue:=False)>
        Private m_RealtimeFirstExportDate As InsDateTime
        <DataField("realtimestatus_id"), DataMember(Name:="RealtimeStatusId", EmitDefaultValue:=False)>
        Private m_RealtimeStatusId As Integer
        ''' <summary>
        ''' Unlike the other fields, this DataField passes True as a second argument; the same form
        ''' appears on login_name and mergefields in the classes below.
        ''' </summary>
        <DataField("agency_group", True), DataMember(Name:="AgencyGroup", EmitDefaultValue:=False)>
        Private m_AgencyGroup As AgencyGroup


#End Region

#Region "Properties"

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                ' Writes go through the inherited SetFieldValue with the field passed by
                ' reference, a property name and True, so every property write passes through one
                ' shared inherited method.
                SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        Public Property BatchFirstExportDate() As InsDateTime
            Get
                Return m_BatchFirstExportDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_BatchFirstExportDate, value, "BatchFirstExportdate", True)
            End Set
        End Property

        Public Property BatchStatusId() As Integer
            Get
                Return m_BatchStatusId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BatchStatusId, value, "batchStatusId", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored array itself, so a caller that changes its elements changes this
        ''' object without passing through SetFieldValue.
        ''' </summary>
        Public Property CompressedXML() As Byte()
            Get
                Return m_CompressedXML
            End Get
            Set(ByVal value As Byte())
                SetFieldValue(m_CompressedXML, value, "CompressedXML", True)
            End Set
        End Property

        Public Property DiamondVersion() As String
            Get
                Return m_DiamondVersion
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DiamondVersion, value, "DiamondVersion", True)
            End Set
        End Property

        Public Property PrintXMLAgencyId() As Integer
            Get
                Return m_PrintXMLAgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PrintXMLAgencyId, value, "PrintXMLAgencyId", True)
            End Set
        End Property

        Public Property RealtimeFirstExportDate() As InsDateTime
            Get
                Return m_RealtimeFirstExportDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_RealtimeFirstExportDate, value, "RealtimeFirstExportDate", True)
            End Set
        End Property

        Public Property RealtimeStatusId() As Integer
            Get
                Return m_RealtimeStatusId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RealtimeStatusId, value, "RealtimeStatusId", True)
            End Set
        End Property

        ''' <summary>
        ''' Reference member; its declared type is listed as a known type on the class so it can be
        ''' read back by the data contract serializer.
        ''' </summary>
        Public Property AgencyGroup() As AgencyGroup
            Get
                Return m_AgencyGroup
            End Get
            Set(ByVal value As AgencyGroup)
                SetFieldValue(m_AgencyGroup, value, "AgencyGroup", True)
            End Set
        End Property

#End Region

#Region "Additional Serializer"

        ''' <summary>
        ''' Runs just before serialization. It turns a blank or whitespace-only version into Nothing
        ''' so that, with EmitDefaultValue False, the DiamondVersion member is left out rather than
        ''' sent as spaces.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_DiamondVersion) Then
                m_DiamondVersion = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs once writing ends and puts String.Empty back where the field was nulled above. A
        ''' version of "  " therefore ends as "" on this instance after it has been serialized.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_DiamondVersion Is Nothing Then
                m_DiamondVersion = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A member missing from the input is left as Nothing by deserialization. This turns a
        ''' missing DiamondVersion into String.Empty, the same state OnSerializedMethod leaves
        ''' behind.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_DiamondVersion Is Nothing Then
                m_DiamondVersion = String.Empty
            End If
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Maps one EmailTemplate row keyed by emailtemplate_id. It holds the template text, subject,
    ''' description and the owning user's id and login name.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "EmailTemplate", "emailtemplate_id", New String() {"emailtemplate_id"})>
    Public Class EmailTemplate
        Inherits InsTableObject
#Region "Constructor"
        ''' <summary>
        ''' Empty public constructor. The fields are Protected, so subclasses can reach the state
        ''' without going through the properties.
        ''' </summary>
        Public Sub New()
        End Sub
#End Region
#Region "Variable Declaration"
        ''' <summary>
        ''' Key column, held as a reference-typed IdValue that the property getter creates on
        ''' demand.
        ''' </summary>
        <DataField("emailtemplate_id"), DataMember(Name:="EmailTemplateId", EmitDefaultValue:=False)>
        Protected m_EmailTemplateId As IdValue
        <DataField("email_template"), DataMember(Name:="EmailTemplate", EmitDefaultValue:=False)>
        Protected m_EmailTemplate As String
        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Integer
        ''' <summary>
        ''' login_name and mergefields pass True as the second DataField argument, unlike the other
        ''' columns in this class.
        ''' </summary>
        <DataField("login_name", True), DataMember(Name:="UserName", EmitDefaultValue:=False)>
        Protected m_UserName As String
        <DataField("mergefields", True), DataMember(Name:="MergeFields", EmitDefaultValue:=False)>
        Protected m_MergeFields As String
        <DataField("email_subject"), DataMember(Name:="EmailSubject", EmitDefaultValue:=False)>
        Protected m_EmailSubject As String
#End Region
#Region "Properties"
        Public Property EmailTemplateId As IdValue
            Get
                ' Creates an IdValue the first time it is read, so the getter never returns
                ' Nothing. That first read assigns the field directly, not through SetFieldValue.
                If m_EmailTemplateId Is Nothing Then
                    m_EmailTemplateId = New IdValue
                End If
                Return m_EmailTemplateId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_EmailTemplateId, value, "EmailTemplateId", True)
            End Set
        End Property
        Public Property EmailTemplate As String
            Get
                Return m_EmailTemplate
            End Get
            Set(value As String)
                SetFieldValue(m_EmailTemplate, value, "EmailTemplate", True)
            End Set
        End Property
        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property
        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property
        Public Property UserName As String
            Get
                Return m_UserName
            End Get
            Set(value As String)
                SetFieldValue(m_UserName, value, "UserName", True)
            End Set
        End Property
        Public Property MergeFields As String
            Get
                Return m_MergeFields
            End Get
            Set(value As String)
                SetFieldValue(m_MergeFields, value, "MergeFields", True)
            End Set
        End Property
        Public Property EmailSubject As String
            Get
                Return m_EmailSubject
            End Get
            Set(value As String)
                SetFieldValue(m_EmailSubject, value, "EmailSubject", True)
            End Set
        End Property
#End Region
#Region "Additional Serializer"
        ''' <summary>
        ''' All three hooks in this class have empty bodies. Blank strings here are therefore
        ''' written as they stand, and members missing on input stay Nothing after deserialization.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region
    End Class

    ''' <summary>
    ''' PolicyPrintDistribution
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "PolicyPrintDistribution", "policyprintdistribution_id", New String() {"policyprintdistribution_id"})>
    Partial Public Class PolicyPrintDistribution
        Inherits InsTableObject

#Region "Variable Declaration"
        ''' <summary>
        ''' Each field pairs a column with a wire name. m_StatusDescription and m_FormVersions carry
        ''' only DataMember, so they travel in the serialized form but name no column.
        ''' </summary>
        <DataField("policyprintdistribution_id"), DataMember(Name:="PolicyPrintDistributionId", EmitDefaultValue:=False)>
        Protected m_PolicyPrintDistributionId As Integer
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer
        ''' <summary>
        ''' Status code that the StatusDescription getter turns into text.
        ''' </summary>
        <DataField("detailstatuscode_id"), DataMember(Name:="DetailedStatusCodeId", EmitDefaultValue:=False)>
        Protected m_DetailStatusCodeId As Integer
        ''' <summary>
        ''' Written by the StatusDescription getter on every read; no setter exists for it.
        ''' </summary>
        <DataMember(Name:="StatusDescription", EmitDefaultValue:=False)>
        Protected m_StatusDescription As String
        <DataField("email_address"), DataMember(Name:="EmailAddress", EmitDefaultValue:=False)>
        Protected m_EmailAddress As String
        <DataField("printdistributiontype_id"), DataMember(Name:="PrintDistributionTypeId", EmitDefaultValue:=False)>
        Protected m_PrintDistributionTypeId As Integer
        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Integer
        <DataField("login_name", True), DataMember(Name:="LoginName", EmitDefaultValue:=False)>
        Protected m_LoginName As String
        ''' <summary>
        ''' Each of the three phone fields starts at DefaultPhoneNumber and sets EmitDefaultValue
        ''' True, so it is written even when Nothing. The initializer runs only for objects built
        ''' with New; data contract deserialization does not run it. A phone member missing from the
        ''' input therefore ends as String.Empty through OnDeserializedMethod, not as the
        ''' placeholder.
        ''' </summary>
        <DataField("phone_num"), DataMember(Name:="TextPhoneNumber", EmitDefaultValue:=True)>
        Protected m_TextPhoneNumber As String = DefaultPhoneNumber
        ''' <summary>
        ''' Placeholder each phone setter stores when given Nothing or an empty string, and the
        ''' starting value of the three phone fields.
        ''' </summary>
        Public Const DefaultPhoneNumber As String = "(000)000-0000"
        <DataField("is_payment_reminder_notification"), DataMember(Name:="PaymentReminderNotification", EmitDefaultValue:=False)>
        Protected m_PaymentReminderNotification As Boolean
        <DataField("number_of_days"), DataMember(Name:="NumberOfDays", EmitDefaultValue:=False)>
        Protected m_NumberOfDays As Integer
        <DataField("is_payment_posted_notification"), DataMember(Name:="PaymentPostedNotification", EmitDefaultValue:=False)>
        Protected m_PaymentPostedNotification As Boolean
        <DataField("is_legal_notice_notification"), DataMember(Name:="LegalNoticeNotification", EmitDefaultValue:=False)>
        Protected m_LegalNoticeNotification As Boolean
        <DataField("is_creditcard_expired_notification"), DataMember(Name:="CreditCardExpiredNotification", EmitDefaultValue:=False)>
        Protected m_CreditCardExpiredNotification As Boolean
        <DataField("is_nsf_notification"), DataMember(Name:="NSFNotification", EmitDefaultValue:=False)>
        Protected m_NSFNotification As Boolean
        <DataField("is_creditcard_declined_notification"), DataMember(Name:="CreditCardDeclinedNotification", EmitDefaultValue:=False)>
        Protected m_CreditCardDeclinedNotification As Boolean
        <DataField("is_send_text_notification"), DataMember(Name:="SendTexts", EmitDefaultValue:=False)>
        Protected m_SendTexts As Boolean
        <DataField("is_send_email_notification"), DataMember(Name:="SendEmails", EmitDefaultValue:=False)>
        Protected m_SendEmails As Boolean
        <DataField("is_eft_declined_notification"), DataMember(Name:="EFTPaymentDeclinedNotification", EmitDefaultValue:=False)>
        Protected m_EFTPaymentDeclinedNotification As Boolean
        <DataField("opt_in_status"), DataMember(Name:="OptIn", EmitDefaultValue:=False)>
        Protected m_OptIn As Boolean
        <DataField("alt_call_phone_num"), DataMember(Name:="AltTextPhoneNumber", EmitDefaultValue:=True)>
        Protected m_AltCallPhoneNumber As String = DefaultPhoneNumber
        <DataField("call_phone_num"), DataMember(Name:="CallPhoneNumber", EmitDefaultValue:=True)>
        Protected m_CallPhoneNumber As String = DefaultPhoneNumber
        <DataField("preferred_languagetype_id"), DataMember(Name:="PreferredLanguageTypeId", EmitDefaultValue:=False)>
        Protected m_PreferredLanguageTypeId As Integer
        <DataField("is_send_call_notification"), DataMember(Name:="SendPhoneNotification", EmitDefaultValue:=False)>
        Protected m_SendPhoneNotification As Boolean
        <DataField("claim_printdistributiontype_id"), DataMember(Name:="ClaimPrintDistributionId", EmitDefaultValue:=False)>
        Protected m_ClaimPrintDistributionId As Integer
        <DataField("claim_email_address"), DataMember(Name:="ClaimEmailAddress", EmitDefaultValue:=False)>
        Protected m_ClaimEmailAddress As String
        ''' <summary>
        ''' These three consent fields are Private, unlike the Protected fields around them, so
        ''' subclasses reach them only through their properties.
        ''' </summary>
        <DataField("has_consent"), DataMember(Name:="HasConsent", EmitDefaultValue:=False)>
        Private m_HasConsent As Boolean
        <DataField("has_double_consent"), DataMember(Name:="HasDoubleConsent", EmitDefaultValue:=False)>
        Private m_HasDoubleConsent As Boolean
        <DataField("freeze_communication"), DataMember(Name:="FreezeCommunication", EmitDefaultValue:=False)>
        Private m_FreezeCommunication As Boolean
        <DataField("optin_optout_date"), DataMember(Name:="OptInOptOutDate", EmitDefaultValue:=False)>
        Protected m_OptInOptOutDate As InsDateTime
        ''' <summary>
        ''' Stored as a Long; nothing in this class converts it to or from a date.
        ''' </summary>
        <DataField("callfire_optin_optout_timestamp"), DataMember(Name:="CallFireOptInOptOutTimestamp", EmitDefaultValue:=False)>
        Protected m_CallFireOptInOptOutTimestamp As Long
        ''' <summary>
        ''' Serialized with the object but has no DataField. The getter creates an empty collection
        ''' on first read.
        ''' </summary>
        <DataMember(Name:="FormVersions", EmitDefaultValue:=False)>
        Private m_FormVersions As InsCollection(Of PolicyPrintDistributionFormVersionLink)

#End Region

#Region "Properties"
        Public Property PolicyPrintDistributionId() As Integer
            Get
                Return m_PolicyPrintDistributionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyPrintDistributionId, value, "PolicyPrintDistributionId", True)
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property DetailStatusCodeId() As Integer
            Get
                Return m_DetailStatusCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DetailStatusCodeId, value, "DetailStatusCodeId", True)
            End Set
        End Property
        ''' <summary>
        ''' Derived on every read: 1 gives "Active", 2 gives "History", and anything else, including
        ''' 0, gives "Unknown". The result is also stored in m_StatusDescription, so the serialized
        ''' member carries the text from the last read. A value received by deserialization is
        ''' replaced at the next read.
        ''' </summary>
        Public ReadOnly Property StatusDescription() As String
            Get
                Select Case m_DetailStatusCodeId
                    Case 1
                        m_StatusDescription = "Active"
                    Case 2
                        m_StatusDescription = "History"
                    Case Else
                        m_StatusDescription = "Unknown"
                End Select
                Return m_StatusDescription
            End Get
        End Property
        Public Property EmailAddress() As String
            Get
                Return m_EmailAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_EmailAddress, value, "EmailAddress", True)
            End Set
        End Property

        Public Property PrintDistributionTypeId() As Integer
            Get
                Return m_PrintDistributionTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PrintDistributionTypeId, value, "PrintDistributionTypeId", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property LoginName() As String
            Get
                Return m_LoginName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LoginName, value, "LoginName", True)
            End Set
        End Property

        Public Property TextPhoneNumber() As String
            Get
                Return m_TextPhoneNumber
            End Get
            Set(ByVal value As String)

                ' VB's <> treats Nothing as equal to "", so assigning Nothing or "" while the
                ' field already holds "" changes nothing. Assigning the value already held also
                ' skips SetFieldValue.
                If value <> m_TextPhoneNumber Then
                    ' Nothing or "" restores DefaultPhoneNumber by assigning the field directly
                    ' rather than through SetFieldValue.
                    If String.IsNullOrEmpty(value) Then
                        m_TextPhoneNumber = DefaultPhoneNumber
                    Else
                        ' The Select below reads the field back after SetFieldValue, so it formats
                        ' whatever that call stored.
                        SetFieldValue(m_TextPhoneNumber, value, "TextPhoneNumber", True)
                        ' Only lengths 7 and 10 are rewritten; any other length is kept as given.
                        ' An already formatted "(123)456-7890" has 13 characters, so assigning it
                        ' again leaves it unchanged instead of wrapping it twice. The characters
                        ' are not checked to be digits.
                        Select Case m_TextPhoneNumber.Length
                            ' Reached only if the field is empty after SetFieldValue, because
                            ' empty input was already handled above.
                            Case 0
                                m_TextPhoneNumber = DefaultPhoneNumber
                            Case 7
                                ' Seven characters: "1234567" becomes "(000)123-4567", with zeros
                                ' standing in the area-code slot.
                                m_TextPhoneNumber = $"(000){m_TextPhoneNumber.Substring(0, 3)}-{m_TextPhoneNumber.Substring(3, 4)}"
                            Case 10
                                ' Ten characters: "1234567890" becomes "(123)456-7890".
                                m_TextPhoneNumber = $"({m_TextPhoneNumber.Substring(0, 3)}){m_TextPhoneNumber.Substring(3, 3)}-{m_TextPhoneNumber.Substring(6, 4)}"
                        End Select
                    End If
                End If
            End Set
        End Property

        Public Property PaymentReminderNotification() As Boolean
            Get
                Return m_PaymentReminderNotification
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_PaymentReminderNotification, value, "PaymentReminderNotification", True)
            End Set
        End Property

        Public Property NumberOfDays() As Integer
            Get
                Return m_NumberOfDays
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NumberOfDays, value, "NumberOfDays", True)
            End Set
        End Property

        Public Property PaymentPostedNotification() As Boolean
            Get
                Return m_PaymentPostedNotification
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_PaymentPostedNotification, value, "PaymentPostedNotification", True)
            End Set
        End Property

        Public Property LegalNoticeNotification() As Boolean
            Get
                Return m_LegalNoticeNotification
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_LegalNoticeNotification, value, "LegalNoticeNotification", True)
            End Set
        End Property

        Public Property CreditCardExpiredNotification() As Boolean
            Get
                Return m_CreditCardExpiredNotification
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_CreditCardExpiredNotification, value, "CreditCardExpiredNotification", True)
            End Set
        End Property

        Public Property NSFNotification() As Boolean
            Get
                Return m_NSFNotification
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_NSFNotification, value, "NSFNotification", True)
            End Set
        End Property

        Public Property CreditCardDeclinedNotification() As Boolean
            Get
                Return m_CreditCardDeclinedNotification
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_CreditCardDeclinedNotification, value, "CreditCardDeclinedNotification", True)
            End Set
        End Property

        Public Property SendTexts() As Boolean
            Get
                Return m_SendTexts
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_SendTexts, value, "SendTexts", True)
            End Set
        End Property

        Public Property SendEmails() As Boolean
            Get
                Return m_SendEmails
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_SendEmails, value, "SendEmails", True)
            End Set
        End Property
        Public Property EFTPaymentDeclinedNotification() As Boolean
            Get
                Return m_EFTPaymentDeclinedNotification
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_EFTPaymentDeclinedNotification, value, " EFTPaymentDeclinedNotification", True)
            End Set
        End Property

        Public Property OptIn() As Boolean
            Get
                Return m_OptIn
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_OptIn, value, "OptIn", True)
            End Set
        End Property

        Public Property AltCallPhoneNumber() As String
            Get
                Return m_AltCallPhoneNumber
            End Get
            Set(ByVal value As String)

                ' Applies the same rules as TextPhoneNumber. An equal value is ignored, and
                ' Nothing or "" restores DefaultPhoneNumber directly. Seven characters gain a
                ' "(000)" prefix, and ten are split as 3, 3 and 4 characters.
                If value <> m_AltCallPhoneNumber Then
                    If String.IsNullOrEmpty(value) Then
                        m_AltCallPhoneNumber = DefaultPhoneNumber
                    Else
                        SetFieldValue(m_AltCallPhoneNumber, value, "TextPhoneNumber", True)
                        ' A whitespace-only value such as "  " has length 2 and is stored
                        ' unchanged, then becomes "" once the object is serialized.
                        Select Case m_AltCallPhoneNumber.Length
                            Case 0
                                m_AltCallPhoneNumber = DefaultPhoneNumber
                            Case 7
                                m_AltCallPhoneNumber = $"(000){m_AltCallPhoneNumber.Substring(0, 3)}-{m_AltCallPhoneNumber.Substring(3, 4)}"
                            Case 10
                                m_AltCallPhoneNumber = $"({m_AltCallPhoneNumber.Substring(0, 3)}){m_AltCallPhoneNumber.Substring(3, 3)}-{m_AltCallPhoneNumber.Substring(6, 4)}"
                        End Select
                    End If
                End If
            End Set
        End Property
        Public Property CallPhoneNumber() As String
            Get
                Return m_CallPhoneNumber
            End Get
            Set(ByVal value As String)

                ' Same normalization as the other two phone setters: equal values are ignored,
                ' empty input restores the placeholder, and lengths 7 and 10 are reformatted.
                If value <> m_CallPhoneNumber Then
                    If String.IsNullOrEmpty(value) Then
                        m_CallPhoneNumber = DefaultPhoneNumber
                    Else
                        SetFieldValue(m_CallPhoneNumber, value, "CallPhoneNumber", True)
                        Select Case m_CallPhoneNumber.Length
                            Case 0
                                m_CallPhoneNumber = DefaultPhoneNumber
                            Case 7
                                m_CallPhoneNumber = $"(000){m_CallPhoneNumber.Substring(0, 3)}-{m_CallPhoneNumber.Substring(3, 4)}"
                            Case 10
                                m_CallPhoneNumber = $"({m_CallPhoneNumber.Substring(0, 3)}){m_CallPhoneNumber.Substring(3, 3)}-{m_CallPhoneNumber.Substring(6, 4)}"
                        End Select
                    End If
                End If
            End Set
        End Property
        Public Property PreferredLanguageTypeId() As Integer
            Get
                Return m_PreferredLanguageTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PreferredLanguageTypeId, value, "PreferredLanguageTypeId", True)
            End Set
        End Property
        Public Property SendPhoneNotification() As Boolean
            Get
                Return m_SendPhoneNotification
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_SendPhoneNotification, value, "SendPhoneNotification", True)
            End Set
        End Property
        Public Property ClaimPrintDistributionId() As Integer
            Get
                Return m_ClaimPrintDistributionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimPrintDistributionId, value, "ClaimPrintDistributionId", True)
            End Set
        End Property
        Public Property ClaimEmailAddress() As String
            Get
                Return m_ClaimEmailAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimEmailAddress, value, "ClaimEmailAddress", True)
            End Set
        End Property
        Public Property HasConsent() As Boolean
            Get
                Return m_HasConsent
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_HasConsent, value, "HasConsent", True)
            End Set
        End Property
        Public Property HasDoubleConsent() As Boolean
            Get
                Return m_HasDoubleConsent
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_HasDoubleConsent, value, "HasDoubleConsent", True)
            End Set
        End Property
        Public Property FreezeCommunication() As Boolean
            Get
                Return m_FreezeCommunication
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_FreezeCommunication, value, "FreezeCommunication", True)
            End Set
        End Property
        Public Property OptInOptOutDate() As InsDateTime
            Get
                Return m_OptInOptOutDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_OptInOptOutDate, value, "OptInOptOutDate", True)
            End Set
        End Property

        ''' <summary>
        ''' CallFireOptInOptOutTimestamp
        ''' </summary>
        Public Property CallFireOptInOptOutTimestamp() As Long
            Get
                Return m_CallFireOptInOptOutTimestamp
            End Get
            Set(ByVal value As Long)
                SetFieldValue(m_CallFireOptInOptOutTimestamp, value, "CallFireOptInOptOutTimestamp", True)
            End Set
        End Property
        ''' <summary>
        ''' List of form version records referencing notice/merge distributions for this same policy 
        ''' </summary>
        Public Property FormVersions() As InsCollection(Of PolicyPrintDistributionFormVersionLink)
            Get
                ' Creates an empty collection on first read so callers can add links without a
                ' null check. That first read assigns the field directly.
                If m_FormVersions Is Nothing Then
                    m_FormVersions = New InsCollection(Of PolicyPrintDistributionFormVersionLink)
                End If
                Return m_FormVersions
            End Get
            Set(ByVal value As InsCollection(Of PolicyPrintDistributionFormVersionLink))
                ' Passes False as the last SetFieldValue argument, unlike every other setter in
                ' these classes.
                SetFieldValue(m_FormVersions, value, "FormVersions", False)
            End Set
        End Property

#End Region

#Region "Additional Serializer"

        ''' <summary>
        ''' Runs before writing and turns the seven string fields into Nothing when blank or
        ''' whitespace-only. Status, email, claim email and login name are then left out, because
        ''' their members set EmitDefaultValue False. The three phone members set it True, so they
        ''' are written as null instead.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_StatusDescription) Then
                m_StatusDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_EmailAddress) Then
                m_EmailAddress = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ClaimEmailAddress) Then
                m_ClaimEmailAddress = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LoginName) Then
                m_LoginName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_TextPhoneNumber) Then
                m_TextPhoneNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AltCallPhoneNumber) Then
                m_AltCallPhoneNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CallPhoneNumber) Then
                m_CallPhoneNumber = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Once writing ends, each of the seven strings nulled above is set to String.Empty. An
        ''' email of "  " is therefore left as "" on this instance after a save, and a blank phone
        ''' becomes "" rather than DefaultPhoneNumber.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_StatusDescription Is Nothing Then
                m_StatusDescription = String.Empty
            End If

            If m_EmailAddress Is Nothing Then
                m_EmailAddress = String.Empty
            End If
            If m_ClaimEmailAddress Is Nothing Then
                m_ClaimEmailAddress = String.Empty
            End If

            If m_LoginName Is Nothing Then
                m_LoginName = String.Empty
            End If
            If m_TextPhoneNumber Is Nothing Then
                m_TextPhoneNumber = String.Empty
            End If
            If m_AltCallPhoneNumber Is Nothing Then
                m_AltCallPhoneNumber = String.Empty
            End If
            If m_CallPhoneNumber Is Nothing Then
                m_CallPhoneNumber = String.Empty
            End If


        End Sub

        ''' <summary>
        ''' Members absent from the input arrive as Nothing, and the same seven strings are set to
        ''' String.Empty. Non-blank values are kept as received; they do not pass through the phone
        ''' setters, so they are not reformatted.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_StatusDescription Is Nothing Then
                m_StatusDescription = String.Empty
            End If

            If m_EmailAddress Is Nothing Then
                m_EmailAddress = String.Empty
            End If
            If m_ClaimEmailAddress Is Nothing Then
                m_ClaimEmailAddress = String.Empty
            End If

            If m_LoginName Is Nothing Then
                m_LoginName = String.Empty
            End If
            If m_TextPhoneNumber Is Nothing Then
                m_TextPhoneNumber = String.Empty
            End If
            If m_AltCallPhoneNumber Is Nothing Then
                m_AltCallPhoneNumber = String.Empty
            End If
            If m_CallPhoneNumber Is Nothing Then
                m_CallPhoneNumber = String.Empty
            End If

        End Sub

#End Region
    End Class
End Namespace
