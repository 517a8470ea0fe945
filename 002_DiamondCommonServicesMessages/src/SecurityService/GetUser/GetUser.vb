' Defines the GetUser messages. The request identifies a user by login name and domain, and the
' response returns that User. Both request strings pass through the same callback sequence. Blank
' values are left off the wire, the sending object holds empty strings afterwards, and the
' receiver gets empty strings for anything missing.
#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Collections
Imports Diamond.Common.Enums.Security

#End Region

Namespace SecurityService.GetUser

#Region "Request Message"

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    <DataMember(Name:="LoginName", EmitDefaultValue:=False)>
    Private m_LoginName As String
    Public Property LoginName() As String
        Get
            Return Me.m_LoginName
        End Get
        Set(value As String)
            Me.m_LoginName = value
        End Set
    End Property

    <DataMember(Name:="LoginDomain", EmitDefaultValue:=False)>
    Private m_LoginDomain As String
    Public Property LoginDomain() As String
        Get
            Return Me.m_LoginDomain
        End Get
        Set(value As String)
            Me.m_LoginDomain = value
        End Set
    End Property

    ''' <summary>
    ''' The two fields are handled independently, so a blank domain with a set login name sends only
    ''' LoginName.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_LoginName) Then Me.m_LoginName = Nothing
        If String.IsNullOrWhiteSpace(Me.m_LoginDomain) Then Me.m_LoginDomain = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        ' Only the local copy changes here. A "  " that was not sent comes back into the field as
        ' "".
        If Me.m_LoginName Is Nothing Then Me.m_LoginName = String.Empty
        If Me.m_LoginDomain Is Nothing Then Me.m_LoginDomain = String.Empty
    End Sub

    ''' <summary>
    ''' After this runs, LoginName and LoginDomain are both non-Nothing strings, even when the
    ''' caller sent neither.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If Me.m_LoginName Is Nothing Then Me.m_LoginName = String.Empty
        If Me.m_LoginDomain Is Nothing Then Me.m_LoginDomain = String.Empty
    End Sub
End Class

#End Region

#Region "Response Message"

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' No callback guards User, so a response with no user reaches the caller as Nothing.
    ''' </summary>
    <DataMember(Name:="User", EmitDefaultValue:=False)>
    Private m_User As Diamond.Common.Objects.User
    Public Property User() As Diamond.Common.Objects.User
        Get
            Return Me.m_User
        End Get
        Set(value As Diamond.Common.Objects.User)
            Me.m_User = value
        End Set
    End Property
End Class

#End Region

#Region "Message Contract"

<MessageContract(WrapperName:="GetUser.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

<MessageContract(WrapperName:="GetUser.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

#End Region

End Namespace
