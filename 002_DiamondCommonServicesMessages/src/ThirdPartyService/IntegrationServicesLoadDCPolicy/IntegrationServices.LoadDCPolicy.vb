' Wraps a claims policy-load call with client credentials. The request holds a user name, a
' password and the nested load request data, and the response holds the nested load response data;
' KnownType registers each nested type. Credentials go through the same blank-to-Nothing and
' back-to-empty hooks around serialization. Unlike the workflow wrapper, both nested payloads here
' start from field initializers and are recreated by their getters when the serializer leaves them
' Nothing, so neither property returns Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Services.Messages.ClaimsService

Namespace ThirdPartyService.IntegrationServicesLoadDCPolicy

    ''' <summary>
    '''  Data sent to the server for this service
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Diamond.Common.Services.Messages.ClaimsService.LoadDCPolicy.RequestData))> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Class Data "

        ''' <summary>
        '''  The client username
        ''' </summary>
        <DataMember(Name:="ClientUserName", EmitDefaultValue:=False)> _
        Private m_ClientUserName As String = String.Empty
        ''' <summary>
        '''  The client password
        ''' </summary>
        <DataMember(Name:="ClientPassword", EmitDefaultValue:=False)> _
        Private m_ClientPassword As String = String.Empty
        ''' <summary>
        '''  The load DC policy request data
        ''' </summary>
        <DataMember(Name:="LoadDCPolicyRequestData", EmitDefaultValue:=False)> _
        Private m_LoadDCPolicyRequestData As New Services.Messages.ClaimsService.LoadDCPolicy.RequestData

#End Region

#Region " Properties "

        ''' <summary>
        '''  The client username
        ''' </summary>
        Public Property ClientUserName() As String
            Get
                ' Non-null at rest: the initializer covers new objects and OnDeserializedMethod
                ' covers received ones. A setter call with Nothing leaves it Nothing until the
                ' next serialization pass.
                Return m_ClientUserName
            End Get
            Set(ByVal Value As String)
                m_ClientUserName = Value
            End Set
        End Property
        ''' <summary>
        '''  The client password
        ''' </summary>
        Public Property ClientPassword() As String
            Get
                Return m_ClientPassword
            End Get
            Set(ByVal Value As String)
                m_ClientPassword = Value
            End Set
        End Property
        ''' <summary>
        '''  The load DC policy request data
        ''' </summary>
        Public Property LoadDCPolicyRequestData() As Services.Messages.ClaimsService.LoadDCPolicy.RequestData
            Get
                ' Field initializers do not run on deserialization, so a message without the
                ' nested request leaves this field Nothing until this line creates an empty one.
                If m_LoadDCPolicyRequestData Is Nothing Then m_LoadDCPolicyRequestData = New Services.Messages.ClaimsService.LoadDCPolicy.RequestData
                Return m_LoadDCPolicyRequestData
            End Get
            Set(ByVal Value As Services.Messages.ClaimsService.LoadDCPolicy.RequestData)
                m_LoadDCPolicyRequestData = Value
            End Set
        End Property

#End Region

#Region " OnSerialize Methods "

        ''' <summary>
        ''' Clears blank credentials so they are omitted; a password of a single space is therefore
        ''' never sent.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ClientUserName) Then m_ClientUserName = Nothing
            If String.IsNullOrWhiteSpace(m_ClientPassword) Then m_ClientPassword = Nothing
        End Sub
        ''' <summary>
        ''' Restores empty strings after writing. The single-space password is left as an empty
        ''' string, not a space.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ClientUserName Is Nothing Then m_ClientUserName = String.Empty
            If m_ClientPassword Is Nothing Then m_ClientPassword = String.Empty
        End Sub

        ''' <summary>
        ''' Restores empty strings on the receiving side, where omitted credentials arrive as
        ''' Nothing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ClientUserName Is Nothing Then m_ClientUserName = String.Empty
            If m_ClientPassword Is Nothing Then m_ClientPassword = String.Empty
        End Sub

#End Region

    End Class

    ''' <summary>
    '''  Data sent back to the client from the server after the service is done
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(ClaimsService.LoadDCPolicy.ResponseData))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Class Data "

        ''' <summary>
        '''  The load DC policy response data
        ''' </summary>
        <DataMember(Name:="LoadDCPolicyResponseData", EmitDefaultValue:=False)> _
        Private m_LoadDCPolicyResponseData As New ClaimsService.LoadDCPolicy.ResponseData

#End Region

#Region " Properties "

        ''' <summary>
        '''  The load DC policy response data
        ''' </summary>
        Public Property LoadDCPolicyResponseData() As ClaimsService.LoadDCPolicy.ResponseData
            Get
                ' This is the same recovery as for the request: an omitted nested response is
                ' replaced by an empty instance. Callers always get an object, though it may hold
                ' no results.
                If m_LoadDCPolicyResponseData Is Nothing Then m_LoadDCPolicyResponseData = New ClaimsService.LoadDCPolicy.ResponseData
                Return m_LoadDCPolicyResponseData
            End Get
            Set(ByVal Value As Services.Messages.ClaimsService.LoadDCPolicy.ResponseData)
                m_LoadDCPolicyResponseData = Value
            End Set
        End Property

#End Region

#Region " OnSerialize Methods "

        ''' <summary>
        ''' These hooks are empty, so the nested response passes through as it stands.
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
    ''' This is a wrapped message: the wrapper name names the body element and must agree between
    ''' client and service.
    ''' </summary>
    <MessageContract(WrapperName:="IntegrationServicesLoadDCPolicy.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="IntegrationServicesLoadDCPolicy.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
