' Defines the messages for authenticating with an encrypted token: the request carries the token
' and three flags, and the reply returns a DiamondSecurityToken. RequestData keeps its token
' string from being Nothing around serialization. Blank text is nulled just before writing so it
' is omitted, then turned back into String.Empty after writing, and a token missing from an
' incoming message becomes String.Empty after reading. The serializer calls OnSerializing, writes,
' then calls OnSerialized, so the Nothing is only seen during the write.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace LoginService.AuthenticateWithEncryptedToken

    ''' <summary> Request Data </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        <DataMember(Name:="EncryptedToken", EmitDefaultValue:=False)> _
        Private m_EncryptedToken As String
        ''' <summary> Encrypted Token </summary>
        Public Property EncryptedToken() As String
            Get
                Return m_EncryptedToken
            End Get
            Set(value As String)
                m_EncryptedToken = value
            End Set
        End Property

        ''' <summary>
        ''' EmitDefaultValue True writes False explicitly, so the receiver gets the sender's value.
        ''' The True initializer only applies to objects made with New, since the data contract
        ''' serializer does not run field initializers when it rebuilds an object.
        ''' </summary>
        <DataMember(Name:="RalrolorEncryption", EmitDefaultValue:=True)> _
        Private m_RalrolorEncryption As Boolean = True
        ''' <summary> Ralrolor Encryption </summary>
        Public Property RalrolorEncryption() As Boolean
            Get
                Return m_RalrolorEncryption
            End Get
            Set(value As Boolean)
                m_RalrolorEncryption = value
            End Set
        End Property

        ''' <summary>
        ''' Written even when False, for the same reason as RalrolorEncryption.
        ''' </summary>
        <DataMember(Name:="IncludeFailuresInResponse", EmitDefaultValue:=True)> _
        Private m_IncludeFailuresInResponse As Boolean = True
        Public Property IncludeFailuresInResponse() As Boolean
            Get
                Return m_IncludeFailuresInResponse
            End Get
            Set(value As Boolean)
                m_IncludeFailuresInResponse = value
            End Set
        End Property

        ''' <summary> Member Accessor: For Composer </summary>
        <DataMember(Name:="ForComposer", EmitDefaultValue:=False)> _
        Private m_ForComposer As Boolean
        Public Property ForComposer() As Boolean
            Get
                Return m_ForComposer
            End Get
            Set
                m_ForComposer = Value
            End Set
        End Property

        ''' <summary>
        ''' Example: a token of three spaces is set to Nothing here and is not written. OnSerialized
        ''' then makes it String.Empty, so the spaces are not kept on the sender.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (String.IsNullOrWhiteSpace(m_EncryptedToken)) Then
                m_EncryptedToken = Nothing
            End If
        End Sub
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_EncryptedToken Is Nothing) Then
                m_EncryptedToken = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' An EncryptedToken element absent from the message leaves the field Nothing; this makes
        ''' it String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_EncryptedToken Is Nothing) Then
                m_EncryptedToken = String.Empty
            End If
        End Sub
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing token is not written, so the receiver also gets Nothing.
        ''' </summary>
        <DataMember(Name:="SecurityToken", EmitDefaultValue:=False)> _
        Private m_diamondSecurityToken As DiamondSecurityToken
        Public Property SecurityToken() As DiamondSecurityToken
            Get
                Return m_diamondSecurityToken
            End Get
            Set
                m_diamondSecurityToken = Value
            End Set
        End Property
    End Class

    ''' <summary> Class Request AuthenticateWithEncryptedToken Message </summary>
    <MessageContract(WrapperName:="AuthenticateWithEncryptedToken_Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="AuthenticateWithEncryptedToken_Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
