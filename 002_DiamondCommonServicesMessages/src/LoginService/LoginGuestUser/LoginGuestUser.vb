' Defines the messages for logging in as a guest. The request carries only a ForComposer flag; the
' reply returns a login name and domain, a DiamondSecurityToken and a Success flag. Here the
' string normalization sits on ResponseData: a blank name or domain is omitted from the reply, and
' after a write or read both are String.Empty rather than Nothing. Request and Response wrap each
' side under LoginGuestUser wrappers.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace LoginService.LoginGuestUser
    ''' <summary>
    ''' Class Request: GetRequest
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary> Member Accessor: For Composer </summary>
        <DataMember(Name:="ForComposer", EmitDefaultValue:=False)> _
        Private m_ForComposer As Boolean
        ''' <summary>
        ''' The only request member; False is not written, so a request built with New and left
        ''' alone sends no members of its own.
        ''' </summary>
        Public Property ForComposer() As Boolean
            Get
                Return m_ForComposer
            End Get
            Set
                m_ForComposer = Value
            End Set
        End Property


    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary> Member Accessor: LoginName </summary>
        <DataMember(Name:="LoginName", EmitDefaultValue:=False)> _
        Private m_LoginName As String
        ''' <summary>
        ''' Blank values are nulled before writing and so omitted; after a write or read this is
        ''' String.Empty rather than Nothing.
        ''' </summary>
        Public Property LoginName() As String
            Get
                Return m_LoginName
            End Get
            Set
                m_LoginName = Value
            End Set
        End Property

        ''' <summary> Member Accessor: LoginDomain </summary>
        <DataMember(Name:="LoginDomain", EmitDefaultValue:=False)> _
        Private m_LoginDomain As String
        Public Property LoginDomain() As String
            Get
                Return m_LoginDomain
            End Get
            Set
                m_LoginDomain = Value
            End Set
        End Property

        ''' <summary> Member Accessor: diamondSecurityToken </summary>
        <DataMember(Name:="DiamondSecurityToken", EmitDefaultValue:=False)> _
        Private m_DiamondSecurityToken As DiamondSecurityToken
        ''' <summary>
        ''' A Nothing token is not written and arrives as Nothing; the hooks do not touch it.
        ''' </summary>
        Public Property DiamondSecurityToken() As DiamondSecurityToken
            Get
                Return m_DiamondSecurityToken
            End Get
            Set
                m_DiamondSecurityToken = Value
            End Set
        End Property

        ''' <summary> Member Accessor: Success </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        ''' <summary>
        ''' False is not written, so a missing element reads as False.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set
                m_Success = Value
            End Set
        End Property

        ''' <summary>
        ''' Example: LoginName "guest" and LoginDomain " " send only LoginName.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (String.IsNullOrWhiteSpace(m_LoginName)) Then
                m_LoginName = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_LoginDomain)) Then
                m_LoginDomain = Nothing
            End If
        End Sub
        ''' <summary>
        ''' Returns both strings to String.Empty after the write.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_LoginName Is Nothing) Then
                m_LoginName = String.Empty
            End If
            If (m_LoginDomain Is Nothing) Then
                m_LoginDomain = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' Elements missing from the reply become String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_LoginName Is Nothing) Then
                m_LoginName = String.Empty
            End If
            If (m_LoginDomain Is Nothing) Then
                m_LoginDomain = String.Empty
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Class Request GetRequest Message
    ''' </summary>
    <MessageContract(WrapperName:="LoginGuestUser.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    ''' <summary>
    ''' Class Response GetResponse Message
    ''' </summary>
    <MessageContract(WrapperName:="LoginGuestUser.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
