' Wraps a workflow-for-policy call so it can be made with client credentials. The request holds a
' user name, a password and the nested workflow request data; the response holds the nested
' workflow response data. KnownType on each payload registers the nested workflow type with the
' serializer. The request's hooks drop blank credentials from the message and restore empty
' strings afterwards, so blank credentials read as empty strings rather than Nothing. The getter
' keeps the nested request non-null, but nothing does the same for the nested response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Services.Messages.WorkflowService

Namespace ThirdPartyService.IntegrationServicesCreateWorkflowForPolicy

    ''' <summary>
    '''  Data sent to the server for this service
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Diamond.Common.Services.Messages.WorkflowService.CreateWorkflowForPolicy.RequestData))> _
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
        '''  The create workflow for policy request data
        ''' </summary>
        <DataMember(Name:="CreateWorkflowForPolicyRequestData", EmitDefaultValue:=False)> _
        Private m_CreateWorkflowForPolicyRequestData As New Services.Messages.WorkflowService.CreateWorkflowForPolicy.RequestData

#End Region

#Region " Properties "

        ''' <summary>
        '''  The client username
        ''' </summary>
        Public Property ClientUserName() As String
            Get
                ' Returns String.Empty rather than Nothing for a new or received object, since the
                ' field initializer and OnDeserializedMethod both supply it. Only a setter call
                ' with Nothing makes it Nothing, and it stays that way until the next
                ' serialization pass.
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
        '''  The create workflow for policy request data
        ''' </summary>
        Public Property CreateWorkflowForPolicyRequestData() As Services.Messages.WorkflowService.CreateWorkflowForPolicy.RequestData
            Get
                ' Field initializers do not run when the serializer creates the object. After a
                ' message without nested data, the field is therefore Nothing, and this line
                ' restores an empty instance on first read.
                If m_CreateWorkflowForPolicyRequestData Is Nothing Then m_CreateWorkflowForPolicyRequestData = New Services.Messages.WorkflowService.CreateWorkflowForPolicy.RequestData
                Return m_CreateWorkflowForPolicyRequestData
            End Get
            Set(ByVal Value As Services.Messages.WorkflowService.CreateWorkflowForPolicy.RequestData)
                m_CreateWorkflowForPolicyRequestData = Value
            End Set
        End Property

#End Region

#Region " OnSerialize Methods "

        ''' <summary>
        ''' Blank or whitespace credentials become Nothing so EmitDefaultValue leaves them out. For
        ''' example, a user name of two spaces is not sent.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ClientUserName) Then m_ClientUserName = Nothing
            If String.IsNullOrWhiteSpace(m_ClientPassword) Then m_ClientPassword = Nothing
        End Sub
        ''' <summary>
        ''' Puts empty strings back after writing, so the sender's object is non-null again. The
        ''' two-space user name is now an empty string.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ClientUserName Is Nothing Then m_ClientUserName = String.Empty
            If m_ClientPassword Is Nothing Then m_ClientPassword = String.Empty
        End Sub

        ''' <summary>
        ''' Deserialization skips field initializers, so omitted credentials arrive as Nothing. This
        ''' restores the empty-string default.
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
    <KnownType(GetType(WorkflowService.CreateWorkflowForPolicy.ResponseData))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Class Data "

        ''' <summary>
        '''  The create workflow response data
        ''' </summary>
        <DataMember(Name:="CreateWorkflowForPolicyResponseData", EmitDefaultValue:=False)> _
        Private m_CreateWorkflowForPolicyResponseData As WorkflowService.CreateWorkflowForPolicy.ResponseData

#End Region

#Region " Properties "

        ''' <summary>
        '''  The create workflow response data
        ''' </summary>
        Public Property CreateWorkflowForPolicyResponseData() As WorkflowService.CreateWorkflowForPolicy.ResponseData
            Get
                ' Nothing is created lazily here: a response that omits the nested data returns
                ' Nothing, so callers must check before using it.
                Return m_CreateWorkflowForPolicyResponseData
            End Get
            Set(ByVal Value As Services.Messages.WorkflowService.CreateWorkflowForPolicy.ResponseData)
                m_CreateWorkflowForPolicyResponseData = Value
            End Set
        End Property

#End Region

#Region " OnSerialize Methods "

        ''' <summary>
        ''' These hooks are empty, so the nested response is written and read as it stands.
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
    ''' The wrapper name is the element that encloses the body, and it has to be identical on both
    ''' sides of the call.
    ''' </summary>
    <MessageContract(WrapperName:="IntegrationServicesCreateWorkflowForPolicy.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="IntegrationServicesCreateWorkflowForPolicy.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
