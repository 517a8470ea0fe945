' Describes creating an integration token: the request sends one token object, and the response
' returns a success flag, a URL and a token string. The response's serialization hooks keep blank
' strings off the wire while leaving the in-memory fields as empty strings rather than Nothing on
' both ends. The request has no such hooks.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.CreateIntegrationToken

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The wire name differs from the field and property, so the message element is
        ''' UserIntegration while code uses IntegrationToken.
        ''' </summary>
        <DataMember(Name:="UserIntegration", EmitDefaultValue:=False)> _
        Private m_IntegrationToken As IntegrationToken

        Public Property IntegrationToken As IntegrationToken
            Get
                Return m_IntegrationToken
            End Get
            Set(ByVal value As IntegrationToken)
                m_IntegrationToken = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        <DataMember(Name:="URL", EmitDefaultValue:=False)> _
        Private m_URL As String
        <DataMember(Name:="Token", EmitDefaultValue:=False)> _
        Private m_Token As String

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property URL As String
            Get
                Return m_URL
            End Get
            Set(ByVal value As String)
                m_URL = value
            End Set
        End Property

        Public Property Token As String
            Get
                Return m_Token
            End Get
            Set(ByVal value As String)
                m_Token = value
            End Set
        End Property

        ''' <summary>
        ''' Before writing, a blank or whitespace URL or token is set to Nothing so EmitDefaultValue
        ''' drops it. For example, a URL of three spaces is not sent at all.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_URL) Then m_URL = Nothing
            If String.IsNullOrWhiteSpace(m_Token) Then m_Token = Nothing
        End Sub
        ''' <summary>
        ''' After writing, Nothing is turned back into an empty string so the sender keeps a
        ''' non-null value. The three-space URL from above is now an empty string, not its original
        ''' value.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_URL Is Nothing Then m_URL = String.Empty
            If m_Token Is Nothing Then m_Token = String.Empty
        End Sub
        ''' <summary>
        ''' An omitted member arrives as Nothing, and this restores an empty string so receivers can
        ''' read it without null checks.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_URL Is Nothing Then m_URL = String.Empty
            If m_Token Is Nothing Then m_Token = String.Empty
        End Sub

    End Class

    <MessageContract(WrapperName:="CreateIntegrationToken.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CreateIntegrationToken.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
