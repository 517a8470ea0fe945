' Describes an integration token record: the token string, a users id, an action type, an
' expiration, two free-form data strings, a callback URL and flags about authentication. Fields
' with a DataField attribute are mapped to table columns and set through the inherited
' SetFieldValue. UserName, Password, AgencyUserName, TokenTimeout and BaseURL have only a
' data-contract member and are set by plain assignment, so they travel with the object but have no
' column. Around serialization, blank strings and an empty expiration are switched to their
' nothing form so they are omitted, then switched back after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    ''' <summary>
    ''' Integration Token
    ''' </summary>
    <Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    DataLoader("connection_company", "IntegrationToken"), _
    DataTable("connection_company", "IntegrationToken", "", "token")> _
    Public Class IntegrationToken
        Inherits InsObject

#Region " Class Data "

        ''' <summary>
        ''' Boolean members are omitted from the output when False because of
        ''' EmitDefaultValue:=False, and read back as False when absent.
        ''' </summary>
        <DataMember(Name:="IncludeAuthentication", EmitDefaultValue:=False), _
         DataField("include_authentication")> _
        Protected m_IncludeAuthentication As Boolean

        ''' <summary>
        ''' No initializer, so this is Nothing on a new instance until a value is assigned or the
        ''' object has been serialized or deserialized, after which the hooks leave an empty string
        ''' instead.
        ''' </summary>
        <DataMember(Name:="UserName", EmitDefaultValue:=False)> _
        Protected m_UserName As String

        <DataMember(Name:="Password", EmitDefaultValue:=False)> _
        Protected m_Password As String

        ''' <summary>
        ''' Not handled by any serialization hook, so unlike UserName it can remain Nothing after a
        ''' read or a write.
        ''' </summary>
        <DataMember(Name:="AgencyUserName", EmitDefaultValue:=False)> _
        Protected m_AgencyUserName As String

        <DataMember(Name:="UsersId", EmitDefaultValue:=False), _
         DataField("users_id")> _
        Protected m_UsersId As Int32

        ''' <summary>
        ''' The DataTable attribute names this column as its last argument.
        ''' </summary>
        <DataMember(Name:="Token", EmitDefaultValue:=False), _
         DataField("token")> _
        Protected m_Token As String

        ''' <summary>
        ''' Held as a Byte, so it accepts only 0 to 255, and 0 is omitted from the output.
        ''' </summary>
        <DataMember(Name:="IntegrationActionType", EmitDefaultValue:=False), _
         DataField("integrationactiontype_id")> _
        Protected m_IntegrationActionType As Byte

        ''' <summary>
        ''' The serialization hooks switch this between its empty and nothing states through its own
        ''' members rather than by assigning Nothing to the field.
        ''' </summary>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False), _
         DataField("expiration_date")> _
        Protected m_ExpirationDate As InsDateTime

        <DataMember(Name:="CustomData1", EmitDefaultValue:=False), _
         DataField("custom_data1")> _
        Protected m_CustomData1 As String

        <DataMember(Name:="CustomData2", EmitDefaultValue:=False), _
         DataField("custom_data2")> _
        Protected m_CustomData2 As String


        <DataMember(Name:="IsOneUseAuthentication", EmitDefaultValue:=False), _
         DataField("is_one_use_authentication")> _
        Protected m_IsOneUseAuthentication As Boolean

        <DataMember(Name:="CallbackURL", EmitDefaultValue:=False), _
         DataField("callback_url")> _
        Protected m_CallbackURL As String

        ''' <summary>
        ''' Starts at 30 with no column mapping; since 30 is not Int32's default it is written out,
        ''' but a read that lacks the member leaves 0 because initializers are skipped and no hook
        ''' restores it.
        ''' </summary>
        <DataMember(Name:="TokenTimeout", EmitDefaultValue:=False)> _
        Protected m_TokenTimeout As Int32 = 30

        ''' <summary>
        ''' Like TokenTimeout, this value has a data-contract member but no DataField, so it is not
        ''' part of the column mapping.
        ''' </summary>
        <DataMember(Name:="BaseURL", EmitDefaultValue:=False)> _
        Protected m_BaseURL As String

#End Region

#Region " Public Properties "


        ''' <summary>
        ''' Value of m_IncludeAuthentication
        ''' </summary>
        Public Property IncludeAuthentication() As Boolean
            Get
                Return m_IncludeAuthentication
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IncludeAuthentication, value, "IncludeAuthentication", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of UserName
        ''' </summary>
        Public Property UserName() As String
            Get
                Return m_UserName
            End Get
            Set(value As String)
                ' Assigned directly, without SetFieldValue, in line with the field having no
                ' DataField mapping.
                m_UserName = value
            End Set
        End Property


        ''' <summary>
        ''' Value of Password
        ''' </summary>
        Public Property Password() As String
            Get
                Return m_Password
            End Get
            Set(value As String)
                m_Password = value
            End Set
        End Property

        ''' <summary>
        ''' Value of AgencyUserName
        ''' </summary>
        Public Property AgencyUserName() As String
            Get
                Return m_AgencyUserName
            End Get
            Set(value As String)
                m_AgencyUserName = value
            End Set
        End Property

        ''' <summary>
        ''' Value of UsersID
        ''' </summary>
        Public Property UsersId() As Int32
            Get
                Return m_UsersId
            End Get
            Set(value As Int32)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of Token
        ''' </summary>
        Public Property Token() As String
            Get
                Return m_Token
            End Get
            Set(value As String)
                SetFieldValue(m_Token, value, "Token", True)
            End Set
        End Property


        ''' <summary>
        ''' Value of IntegrationActionType
        ''' </summary>
        Public Property IntegrationActionType() As Byte
            Get
                Return m_IntegrationActionType
            End Get
            Set(value As Byte)
                SetFieldValue(m_IntegrationActionType, value, "IntegrationActionType", True)
            End Set
        End Property

        ''' <summary>
        ''' Expiration Date of the token
        ''' </summary>
        Public Property ExpirationDate() As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of CustomData1
        ''' </summary>
        Public Property CustomData1() As String
            Get
                Return m_CustomData1
            End Get
            Set(value As String)
                SetFieldValue(m_CustomData1, value, "CustomData1", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of CustomData2
        ''' </summary>
        Public Property CustomData2() As String
            Get
                Return m_CustomData2
            End Get
            Set(value As String)
                SetFieldValue(m_CustomData2, value, "CustomData2", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of IsOneUseAuthentication
        ''' </summary>
        Public Property IsOneUseAuthentication() As Boolean
            Get
                Return m_IsOneUseAuthentication
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsOneUseAuthentication, value, "IsOneUseAuthentication", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of CallbackURL
        ''' </summary>
        Public Property CallbackURL() As String
            Get
                Return m_CallbackURL
            End Get
            Set(value As String)
                SetFieldValue(m_CallbackURL, value, "CallbackURL", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of TokenTimeout
        ''' </summary>
        Public Property TokenTimeout() As Int32
            Get
                Return m_TokenTimeout
            End Get
            Set(value As Int32)
                m_TokenTimeout = value
            End Set
        End Property

        Public Property BaseURL() As String
            Get
                Return m_BaseURL
            End Get
            Set(value As String)
                m_BaseURL = value
            End Set
        End Property

#End Region

#Region "Serialization Routines"

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Each string handled here goes to Nothing when blank so EmitDefaultValue:=False omits
            ' it; for example a Token of two spaces is not written and afterwards holds an empty
            ' string.
            If String.IsNullOrWhiteSpace(m_UserName) Then m_UserName = Nothing

            If String.IsNullOrWhiteSpace(m_Password) Then m_Password = Nothing

            If String.IsNullOrWhiteSpace(m_Token) Then m_Token = Nothing

            ' The expiration follows the same rule through its own methods: an empty value is
            ' switched to the nothing state before writing.
            If m_ExpirationDate.IsEmpty Then m_ExpirationDate.SetToNothing()

            If String.IsNullOrWhiteSpace(m_CustomData1) Then m_CustomData1 = Nothing

            If String.IsNullOrWhiteSpace(m_CustomData2) Then m_CustomData2 = Nothing

            If String.IsNullOrWhiteSpace(m_BaseURL) Then m_BaseURL = Nothing

            If String.IsNullOrWhiteSpace(m_CallbackURL) Then m_CallbackURL = Nothing

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Mirrors OnSerializingMethod for the same eight members, turning each Nothing back
            ' into String.Empty or the empty date; AgencyUserName is not among them.
            If m_UserName Is Nothing Then m_UserName = String.Empty

            If m_Password Is Nothing Then m_Password = String.Empty

            If m_Token Is Nothing Then m_Token = String.Empty

            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()

            If m_CustomData1 Is Nothing Then m_CustomData1 = String.Empty

            If m_CustomData2 Is Nothing Then m_CustomData2 = String.Empty

            If m_BaseURL Is Nothing Then m_BaseURL = String.Empty

            If m_CallbackURL Is Nothing Then m_CallbackURL = String.Empty

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Applies the same restoration after reading, because deserialization skips
            ' initializers and absent members arrive as Nothing.
            If m_UserName Is Nothing Then m_UserName = String.Empty

            If m_Password Is Nothing Then m_Password = String.Empty

            If m_Token Is Nothing Then m_Token = String.Empty

            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()

            If m_CustomData1 Is Nothing Then m_CustomData1 = String.Empty

            If m_CustomData2 Is Nothing Then m_CustomData2 = String.Empty

            If m_BaseURL Is Nothing Then m_BaseURL = String.Empty

            If m_CallbackURL Is Nothing Then m_CallbackURL = String.Empty

        End Sub

#End Region

    End Class
End Namespace
