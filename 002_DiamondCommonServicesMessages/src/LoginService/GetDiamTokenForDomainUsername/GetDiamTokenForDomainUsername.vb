' Defines the messages for getting a DiamondSecurityToken for a login name and domain. RequestData
' carries the name, the domain, a BusinessInterfaceSourceType and a ForComposer flag. Its three
' serialization hooks leave the two strings out of the message when blank, but make them
' String.Empty, not Nothing, after a write or a read. ResponseData returns only the token, and
' Request and Response wrap each side under GetDiamTokenForDomainUsername wrappers.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace LoginService.GetDiamTokenForDomainUsername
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
        ''' Left out of the message when Nothing; OnSerializing also nulls blank values so they are
        ''' left out too.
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

        ''' <summary> Member Accessor: businessInterfaceSourceId </summary>
        <DataMember(Name:="BusinessInterfaceSourceId", EmitDefaultValue:=False)> _
        Private m_BusinessInterfaceSourceId As Enums.Security.BusinessInterfaceSourceType
        ''' <summary>
        ''' An enum value whose underlying number is 0 is not written, and the receiver reads that
        ''' same 0 value back.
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
        ''' False is not written; only True travels in the message.
        ''' </summary>
        Public Property ForComposer() As Boolean
            Get
                Return m_ForComposer
            End Get
            Set
                m_ForComposer = Value
            End Set
        End Property


        ''' <summary>
        ''' Example: a LoginName of a single tab and a LoginDomain of an empty string both become
        ''' Nothing here, so neither element is written. A LoginName of " bob " is kept as is, since
        ''' only all-blank text is nulled.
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
        ''' Runs after the write and restores Nothing to String.Empty, so the sender's object never
        ''' keeps the Nothing set by OnSerializing. Blank text comes back as String.Empty, not as it
        ''' was.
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
        ''' Elements missing from an incoming message leave the fields Nothing; both are set to
        ''' String.Empty so readers get a string.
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

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary> Member Accessor: DiamondSecurityToken </summary>
        <DataMember(Name:="DiamondSecurityToken", EmitDefaultValue:=False)> _
        Private m_diamondSecurityToken As DiamondSecurityToken
        ''' <summary>
        ''' The property is named diamondSecurityToken, but the wire name comes from the field
        ''' attribute: DiamondSecurityToken.
        ''' </summary>
        Public Property diamondSecurityToken() As DiamondSecurityToken
            Get
                Return m_diamondSecurityToken
            End Get
            Set
                m_diamondSecurityToken = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Class Request GetRequest Message
    ''' </summary>
    <MessageContract(WrapperName:="GetDiamTokenForDomainUsername.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class


    ''' <summary>
    ''' Class Response GetResponse Message
    ''' </summary>
    <MessageContract(WrapperName:="GetDiamTokenForDomainUsername.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
