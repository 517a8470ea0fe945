' Asks for one client by id, with switches for detail and conversation data, and returns the
' client plus optional detail view and conversation objects. Request and Response wrap the
' DataContract bodies through RequestBase and ResponseBase, with wrapper names that set the XML
' element names. No member here has serialization hooks or lazy defaults. Any member not sent
' therefore stays at its type default on the receiver: 0, False or Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.LoadClient

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' A client id of 0 is not written and is read back as 0.
        ''' </summary>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
        Private m_ClientId As Integer
        Public Property ClientId As Integer
            Get
                Return m_ClientId
            End Get
            Set(ByVal Value As Integer)
                m_ClientId = Value
            End Set
        End Property

        ''' <summary>
        ''' Both include switches are omitted when False, so to the service an unset switch looks
        ''' the same as an explicit False.
        ''' </summary>
        <DataMember(Name:="IncludeDetail", EmitDefaultValue:=False)> _
        Private m_IncludeDetail As Boolean
        Public Property IncludeDetail As Boolean
            Get
                Return m_IncludeDetail
            End Get
            Set(ByVal Value As Boolean)
                m_IncludeDetail = Value
            End Set
        End Property

        <DataMember(Name:="IncludeConversation", EmitDefaultValue:=False)> _
        Private m_IncludeConversation As Boolean
        Public Property IncludeConversation As Boolean
            Get
                Return m_IncludeConversation
            End Get
            Set(ByVal Value As Boolean)
                m_IncludeConversation = Value
            End Set
        End Property


    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


        <DataMember(Name:="Client", EmitDefaultValue:=False)> _
        Private m_Client As Objects.Client
        Public Property Client As Objects.Client
            Get
                Return m_Client
            End Get
            Set(ByVal Value As Objects.Client)
                m_Client = Value
            End Set
        End Property

        ''' <summary>
        ''' Detail and Conversation are left out of the XML when Nothing. The receiver gets Nothing
        ''' for any part that was Nothing when sent.
        ''' </summary>
        <DataMember(Name:="Detail", EmitDefaultValue:=False)> _
        Private m_Detail As Objects.ClientInformation.DetailView
        Public Property Detail As Objects.ClientInformation.DetailView
            Get
                Return m_Detail
            End Get
            Set(ByVal Value As Objects.ClientInformation.DetailView)
                m_Detail = Value
            End Set
        End Property

        <DataMember(Name:="Conversation", EmitDefaultValue:=False)> _
        Private m_Conversation As Objects.Policy.ClientConversation
        Public Property Conversation As Objects.Policy.ClientConversation
            Get
                Return m_Conversation
            End Get
            Set(ByVal Value As Objects.Policy.ClientConversation)
                m_Conversation = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadClient.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadClient.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
