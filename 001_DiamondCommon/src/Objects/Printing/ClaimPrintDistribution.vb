' Holds one ClaimPrintDistribution row as typed fields: integer keys and codes, on/off flags for
' opt-in, consent, frozen communication and call, email and text notifications, and strings for
' phone numbers, email address and login name. Every property reads its backing field directly and
' writes through the inherited SetFieldValue with the property name. The three serialization
' callbacks work as a set around each write and read. Blank strings are dropped from the output
' and restored to String.Empty afterwards, so an instance that has been serialized or deserialized
' holds empty strings rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Printing
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "ClaimPrintDistribution", "claimprintdistribution_id", "claimcontrol_id", "claimant_num", "claimprintdistribution_id")>
    Public Class ClaimPrintDistribution
        Inherits InsTableObject

#Region "Definitions"

        ''' <summary>
        ''' Each field carries two names: the DataField column, for example claimcontrol_id, and the
        ''' DataMember name, here ClaimControlId, used in serialized output; the VB field name
        ''' itself appears in neither.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer
        <DataField("claimprintdistribution_id")>
        <DataMember(Name:="ClaimPrintDistributionId", EmitDefaultValue:=False)>
        Protected m_ClaimPrintDistributionId As Integer
        ''' <summary>
        ''' With EmitDefaultValue False a flag that is False is not written at all, and on reading a
        ''' missing flag stays False, so only True values travel in the serialized form.
        ''' </summary>
        <DataField("opt_in")>
        <DataMember(Name:="OptIn", EmitDefaultValue:=False)>
        Protected m_OptIn As Boolean
        <DataField("has_consent")>
        <DataMember(Name:="HasConsent", EmitDefaultValue:=False)>
        Protected m_HasConsent As Boolean
        <DataField("is_send_call_notification")>
        <DataMember(Name:="SendCallNotification", EmitDefaultValue:=False)>
        Protected m_SendCallNotification As Boolean
        <DataField("is_send_email_notification")>
        <DataMember(Name:="SendEmailNotification", EmitDefaultValue:=False)>
        Protected m_SendEmailNotification As Boolean
        <DataField("is_send_text_notification")>
        <DataMember(Name:="SendTextNotification", EmitDefaultValue:=False)>
        Protected m_SendTextNotification As Boolean
        <DataField("call_phone_num")>
        <DataMember(Name:="CallPhoneNum", EmitDefaultValue:=False)>
        Protected m_CallPhoneNum As String
        <DataField("alt_call_phone_num")>
        <DataMember(Name:="AltCallPhoneNum", EmitDefaultValue:=False)>
        Protected m_AltCallPhoneNum As String
        <DataField("email_address")>
        <DataMember(Name:="EmailAddress", EmitDefaultValue:=False)>
        Protected m_EmailAddress As String
        <DataField("text_phone_num")>
        <DataMember(Name:="TextPhoneNum", EmitDefaultValue:=False)>
        Protected m_TextPhoneNum As String
        ''' <summary>
        ''' An integer id of 0, which is also the value of a field never set, is omitted from the
        ''' serialized output and reads back as 0.
        ''' </summary>
        <DataField("detailstatuscode_id")>
        <DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)>
        Protected m_DetailStatusCodeId As Integer
        <DataField("preferred_languagetype_id")>
        <DataMember(Name:="PreferredLanguageTypeId", EmitDefaultValue:=False)>
        Protected m_PreferredLanguageTypeId As Integer
        <DataField("printdistributiontype_id")>
        <DataMember(Name:="PrintDistributionTypeId", EmitDefaultValue:=False)>
        Protected m_PrintDistributionTypeId As Integer
        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Integer
        <DataField("login_name", True)>
        <DataMember(Name:="LoginName", EmitDefaultValue:=False)>
        Protected m_LoginName As String
        ''' <summary>
        ''' Declared Private rather than Protected like its neighbours, so subclasses reach it only
        ''' through the FreezeCommunication property and therefore through SetFieldValue.
        ''' </summary>
        <DataField("freeze_communication")>
        <DataMember(Name:="FreezeCommunication", EmitDefaultValue:=False)>
        Private m_FreezeCommunication As Boolean

#End Region
#Region "Properties"

        ''' <summary>
        ''' No field has an initializer, so a new instance has every integer 0, every flag False and
        ''' every string Nothing; the strings become String.Empty only after a serialize or
        ''' deserialize pass.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Setters pass every assignment, including one that leaves the value unchanged, to
        ''' SetFieldValue along with the property name, so whatever that method does applies to each
        ''' property alike.
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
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

        Public Property OptIn() As Boolean
            Get
                Return m_OptIn
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_OptIn, value, "OptIn", True)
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

        Public Property SendCallNotification() As Boolean
            Get
                Return m_SendCallNotification
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_SendCallNotification, value, "SendCallNotification", True)
            End Set
        End Property

        Public Property SendEmailNotification() As Boolean
            Get
                Return m_SendEmailNotification
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_SendEmailNotification, value, "SendEmailNotification", True)
            End Set
        End Property

        Public Property SendTextNotification() As Boolean
            Get
                Return m_SendTextNotification
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_SendTextNotification, value, "SendTextNotification", True)
            End Set
        End Property

        Public Property CallPhoneNum() As String
            Get
                Return m_CallPhoneNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CallPhoneNum, value, "CallPhoneNum", True)
            End Set
        End Property

        Public Property AltCallPhoneNum() As String
            Get
                Return m_AltCallPhoneNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AltCallPhoneNum, value, "AltCallPhoneNum", True)
            End Set
        End Property

        Public Property EmailAddress() As String
            Get
                Return m_EmailAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_EmailAddress, value, "EmailAddress", True)
            End Set
        End Property

        Public Property TextPhoneNum() As String
            Get
                Return m_TextPhoneNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TextPhoneNum, value, "TextPhoneNum", True)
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

        Public Property PreferredLanguageTypeId() As Integer
            Get
                Return m_PreferredLanguageTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PreferredLanguageTypeId, value, "PreferredLanguageTypeId", True)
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
            Set(ByVal Value As Integer)
                SetFieldValue(m_UsersId, Value, "UsersId", True)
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

        Public Property FreezeCommunication() As Boolean
            Get
                Return m_FreezeCommunication
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_FreezeCommunication, Value, "FreezeCommunication", True)
            End Set
        End Property

#End Region
#Region "Serialization"

        ''' <summary>
        ''' Runs before writing. Each of the five strings that is Nothing, empty or whitespace is
        ''' set to Nothing so EmitDefaultValue omits it; an EmailAddress of " " therefore produces
        ''' no EmailAddress element. A string field not listed here would be written even when it is
        ''' "", since only Nothing counts as its default.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_EmailAddress) Then m_EmailAddress = Nothing
            If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
            If String.IsNullOrWhiteSpace(m_TextPhoneNum) Then m_TextPhoneNum = Nothing
            If String.IsNullOrWhiteSpace(m_AltCallPhoneNum) Then m_AltCallPhoneNum = Nothing
            If String.IsNullOrWhiteSpace(m_CallPhoneNum) Then m_CallPhoneNum = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and turns those Nothing values back into String.Empty, so the
        ''' instance the caller still holds ends with "" in place of any blank text, for example " "
        ''' becomes ""; this list must name the same fields as the one above.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_EmailAddress Is Nothing Then m_EmailAddress = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_TextPhoneNum Is Nothing Then m_TextPhoneNum = String.Empty
            If m_AltCallPhoneNum Is Nothing Then m_AltCallPhoneNum = String.Empty
            If m_CallPhoneNum Is Nothing Then m_CallPhoneNum = String.Empty
        End Sub

        ''' <summary>
        ''' String elements absent from the payload leave their fields Nothing; this sets the same
        ''' five to String.Empty, while the integer and flag fields keep their 0 or False defaults.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_EmailAddress Is Nothing Then m_EmailAddress = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_TextPhoneNum Is Nothing Then m_TextPhoneNum = String.Empty
            If m_AltCallPhoneNum Is Nothing Then m_AltCallPhoneNum = String.Empty
            If m_CallPhoneNum Is Nothing Then m_CallPhoneNum = String.Empty
        End Sub

#End Region

    End Class

End Namespace
