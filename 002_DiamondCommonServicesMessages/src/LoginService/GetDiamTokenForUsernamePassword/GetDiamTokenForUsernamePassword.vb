' Defines the messages for logging in with a user name and password. RequestData carries the
' credentials, a BusinessInterfaceSourceType, a ForComposer flag and a SourceIP string. Its hooks
' leave a blank LoginName or Password out of the message, and keep both at String.Empty rather
' than Nothing after a write or a read; SourceIP is not covered by them. ResponseData returns
' password-state flags, an expiry date, a DiamondSecurityToken and a trusted token string. Request
' and Response wrap each side under GetDiamTokenForUsernamePassword wrappers.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace LoginService.GetDiamTokenForUsernamePassword
    ''' <summary>
    ''' Class Request: GetRequest
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Omitted when Nothing or blank; OnDeserialized turns an absent value into String.Empty.
        ''' </summary>
        <DataMember(Name:="LoginName", EmitDefaultValue:=False)> _
        Private m_LoginName As String
        ''' <summary> Member Accessor: LoginName </summary>
        Public Property LoginName() As String
            Get
                Return m_LoginName
            End Get
            Set
                m_LoginName = Value
            End Set
        End Property

        ''' <summary>
        ''' Handled the same way as LoginName: blank text is not written and arrives as
        ''' String.Empty.
        ''' </summary>
        <DataMember(Name:="Password", EmitDefaultValue:=False)> _
        Private m_Password As String
        ''' <summary> Property Accessor: Password </summary>
        Public Property Password() As String
            Get
                Return m_Password
            End Get
            Set
                m_Password = Value
            End Set
        End Property

        ''' <summary> Member Accessor: businessInterfaceSourceId </summary>
        <DataMember(Name:="BusinessInterfaceSourceId", EmitDefaultValue:=False)> _
        Private m_BusinessInterfaceSourceId As Enums.Security.BusinessInterfaceSourceType
        ''' <summary>
        ''' An enum value whose underlying number is 0 is not written and reads back as that same
        ''' value.
        ''' </summary>
        Public Property BusinessInterfaceSourceId() As Enums.Security.BusinessInterfaceSourceType
            Get
                Return m_BusinessInterfaceSourceId
            End Get
            Set
                m_BusinessInterfaceSourceId = Value
            End Set
        End Property

        ''' <summary> Member Accessor: For Composer </summary>
        <DataMember(Name:="ForComposer", EmitDefaultValue:=False)> _
        Private m_ForComposer As Boolean
        ''' <summary>
        ''' Only True is written.
        ''' </summary>
        Public Property ForComposer() As Boolean
            Get
                Return m_ForComposer
            End Get
            Set
                m_ForComposer = Value
            End Set
        End Property


        ''' <summary> Member Accessor: SourceIP </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property SourceIP As String

        ''' <summary>
        ''' SourceIP is an auto-property whose wire name is its own name, and it is not normalized
        ''' here, so a blank SourceIP is written and an absent one stays Nothing. Example: LoginName
        ''' " " with Password "x" sends only Password.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (String.IsNullOrWhiteSpace(m_LoginName)) Then
                m_LoginName = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_Password)) Then
                m_Password = Nothing
            End If
        End Sub
        ''' <summary>
        ''' Puts String.Empty back where OnSerializing left Nothing, so the sender's object ends the
        ''' write holding strings, though blank input is not restored as typed.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_LoginName Is Nothing) Then
                m_LoginName = String.Empty
            End If
            If (m_Password Is Nothing) Then
                m_Password = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' Missing LoginName or Password elements read as Nothing and are set to String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_LoginName Is Nothing) Then
                m_LoginName = String.Empty
            End If
            If (m_Password Is Nothing) Then
                m_Password = String.Empty
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Has no serialization hooks, so every member keeps the plain EmitDefaultValue False rule:
    ''' defaults are not written and arrive as defaults.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary> Member Accessor: The user needs to change their password </summary>
        <DataMember(Name:="PasswordMustBeChanged", EmitDefaultValue:=False)> _
        Private m_PasswordMustBeChanged As Boolean
        ''' <summary>
        ''' False flags are not written; the three password flags read False whenever the service
        ''' left them unset.
        ''' </summary>
        Public Property PasswordMustBeChanged() As Boolean
            Get
                Return m_PasswordMustBeChanged
            End Get
            Set
                m_PasswordMustBeChanged = Value
            End Set
        End Property

        ''' <summary> Member Accessor: The user's password has expired </summary>
        <DataMember(Name:="PasswordHasExpired", EmitDefaultValue:=False)> _
        Private m_PasswordHasExpired As Boolean
        Public Property PasswordHasExpired() As Boolean
            Get
                Return m_PasswordHasExpired
            End Get
            Set
                m_PasswordHasExpired = Value
            End Set
        End Property

        ''' <summary> Member Accessor: Password Warning </summary>
        <DataMember(Name:="PasswordWarning", EmitDefaultValue:=False)> _
        Private m_PasswordWarning As Boolean
        Public Property PasswordWarning() As Boolean
            Get
                Return m_PasswordWarning
            End Get
            Set
                m_PasswordWarning = Value
            End Set
        End Property

        ''' <summary> Member Accessor: Password Expires Date </summary>
        <DataMember(Name:="PasswordExpiresDate", EmitDefaultValue:=False)> _
        Private m_PasswordExpiresDate As Date
        ''' <summary>
        ''' The default Date value is not written, so an unset expiry and a missing element both
        ''' read as that default; check for it before treating the date as real.
        ''' </summary>
        Public Property PasswordExpiresDate() As Date
            Get
                Return m_PasswordExpiresDate
            End Get
            Set
                m_PasswordExpiresDate = Value
            End Set
        End Property

        ''' <summary> Member Accessor: DiamondSecurityToken </summary>
        <DataMember(Name:="DiamondSecurityToken", EmitDefaultValue:=False)> _
        Private m_DiamondSecurityToken As DiamondSecurityToken
        Public Property DiamondSecurityToken() As DiamondSecurityToken
            Get
                Return m_DiamondSecurityToken
            End Get
            Set
                m_DiamondSecurityToken = Value
            End Set
        End Property

        ''' <summary> Member Accessor: DiamondTrustedSecurityToken </summary>
        <DataMember(Name:="DiamondTrustedSecurityToken", EmitDefaultValue:=False)> _
        Private m_DiamondTrustedSecurityToken As String
        ''' <summary>
        ''' Unlike the request strings, this is not normalized: a Nothing value is omitted and
        ''' arrives as Nothing, while an empty string is still written.
        ''' </summary>
        Public Property DiamondTrustedSecurityToken() As String
            Get
                Return m_DiamondTrustedSecurityToken
            End Get
            Set
                m_DiamondTrustedSecurityToken = Value
            End Set
        End Property

    End Class


    ''' <summary>
    ''' Class Request GetRequest Message
    ''' </summary>
    <MessageContract(WrapperName:="GetDiamTokenForUsernamePassword.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    ''' <summary>
    ''' Class Response GetResponse Message
    ''' </summary>
    <MessageContract(WrapperName:="GetDiamTokenForUsernamePassword.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
