Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.GetESign

    ''' <summary>
    ''' Options for a signing operation on one policy number.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The serializer reads and writes this private field, not the property, and Name fixes the
        ''' element name on the wire. With EmitDefaultValue:=False a False value is left out, and a
        ''' missing element leaves the field False on the receiving side. No Order is given, so
        ''' members are written after those of RequestDataBase, sorted alphabetically by these names
        ''' rather than in source order.
        ''' </summary>
        <DataMember(Name:="CreateIntegrationToken", EmitDefaultValue:=False)>
        Private m_CreateIntegrationToken As Boolean
        ''' <summary>
        ''' Deserialization sets m_CreateIntegrationToken directly, so a check added to this setter
        ''' would not run for values that arrive in a message.
        ''' </summary>
        Public Property CreateIntegrationToken As Boolean
            Get
                Return m_CreateIntegrationToken
            End Get
            Set(value As Boolean)
                m_CreateIntegrationToken = value
            End Set
        End Property

        ''' <summary>
        ''' Has no initializer, so it stays Nothing unless set. It is left out of the message while
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String
        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                m_PolicyNumber = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted when Nothing, so the receiver sees Nothing.
        ''' </summary>
        <DataMember(Name:="AgentEmail", EmitDefaultValue:=False)>
        Private m_AgentEmail As String
        Public Property AgentEmail As String
            Get
                Return m_AgentEmail
            End Get
            Set(value As String)
                m_AgentEmail = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the members above, this has no EmitDefaultValue:=False. It is always written, as
        ''' a nil element when Nothing.
        ''' </summary>
        <DataMember(Name:="PolicyHolderEmail")>
        Private m_PolicyHolderEmail As String
        Public Property PolicyHolderEmail As String
            Get
                Return m_PolicyHolderEmail
            End Get
            Set(value As String)
                m_PolicyHolderEmail = value
            End Set
        End Property

        ''' <summary>
        ''' Only True is sent. False is omitted and read back as False.
        ''' </summary>
        <DataMember(Name:="ReturnCompletedAttachment", EmitDefaultValue:=False)>
        Private m_ReturnCompletedAttachment As Boolean
        Public Property ReturnCompletedAttachment As Boolean
            Get
                Return m_ReturnCompletedAttachment
            End Get
            Set(value As Boolean)
                m_ReturnCompletedAttachment = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted when Nothing.
        ''' </summary>
        <DataMember(Name:="IntegrationToken", EmitDefaultValue:=False)>
        Private m_IntegrationToken As IntegrationToken
        ''' <summary>
        ''' IntegrationToken must be a type the data contract serializer can handle, or writing this
        ''' message fails whenever this member is set.
        ''' </summary>
        Public Property IntegrationToken As IntegrationToken
            Get
                Return m_IntegrationToken
            End Get
            Set(value As IntegrationToken)
                m_IntegrationToken = value
            End Set
        End Property

        ''' <summary>
        ''' Always written, even when False, as are IsRemote, InitiateSigning and
        ''' LoadNewBusinessImageOnly below.
        ''' </summary>
        <DataMember(Name:="OverrideAgentSignatureRequired")>
        Private m_OverrideAgentSignatureRequired As Boolean
        Public Property OverrideAgentSignatureRequired As Boolean
            Get
                Return m_OverrideAgentSignatureRequired
            End Get
            Set(value As Boolean)
                m_OverrideAgentSignatureRequired = value
            End Set
        End Property

        <DataMember(Name:="IsRemote")>
        Private m_IsRemote As Boolean
        Public Property IsRemote As Boolean
            Get
                Return m_IsRemote
            End Get
            Set(value As Boolean)
                m_IsRemote = value
            End Set
        End Property

        <DataMember(Name:="InitiateSigning")>
        Private m_InitiateSigning As Boolean
        Public Property InitiateSigning As Boolean
            Get
                Return m_InitiateSigning
            End Get
            Set(value As Boolean)
                m_InitiateSigning = value
            End Set
        End Property

        <DataMember(Name:="LoadNewBusinessImageOnly")>
        Private m_LoadNewBusinessImageOnly As Boolean
        Public Property LoadNewBusinessImageOnly As Boolean
            Get
                Return m_LoadNewBusinessImageOnly
            End Get
            Set(value As Boolean)
                m_LoadNewBusinessImageOnly = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Payload returned for the signing request. As in RequestData, the private fields are what get
    ''' serialized, and they follow the ResponseDataBase members, sorted alphabetically by their
    ''' Name values.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted, so a receiver cannot tell an explicit False from an absent Success
        ''' element. Both read as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' URL, and Token below, are sent only when set. A Nothing value stays Nothing on the
        ''' receiving side.
        ''' </summary>
        <DataMember(Name:="URL", EmitDefaultValue:=False)>
        Private m_URL As String
        Public Property URL As String
            Get
                Return m_URL
            End Get
            Set(value As String)
                m_URL = value
            End Set
        End Property

        <DataMember(Name:="Token", EmitDefaultValue:=False)>
        Private m_Token As String
        Public Property Token As String
            Get
                Return m_Token
            End Get
            Set(value As String)
                m_Token = value
            End Set
        End Property

        ''' <summary>
        ''' There is no EmitDefaultValue here, so FileName is always written. DataContractSerializer
        ''' does not run field initializers when it builds the received object. The String.Empty
        ''' default therefore holds only for instances made with New, and a message lacking this
        ''' element leaves the field Nothing.
        ''' </summary>
        <DataMember(Name:="FileName")>
        Private m_FileName As String = String.Empty
        Public Property FileName As String
            Get
                Return m_FileName
            End Get
            Set(value As String)
                m_FileName = value
            End Set
        End Property

        ''' <summary>
        ''' When set, the array is written as base64 text in XML, and Nothing is omitted. An empty
        ''' array is not the default value, so it is still written and arrives as an empty array.
        ''' </summary>
        <DataMember(Name:="FileBytes", EmitDefaultValue:=False)>
        Private m_FileBytes() As Byte
        Public Property FileBytes As Byte()
            Get
                Return m_FileBytes
            End Get
            Set(value As Byte())
                m_FileBytes = value
            End Set
        End Property

        ''' <summary>
        ''' Always written, so a status of 0 is sent explicitly rather than dropped. As a Byte it
        ''' holds 0 to 255. Assigning a wider value such as an Integer of 300 through CByte throws
        ''' OverflowException while integer overflow checks are on.
        ''' </summary>
        <DataMember(Name:="ESignStatusTypeId")>
        Private m_ESignStatusTypeId As Byte
        Public Property ESignStatusTypeId As Byte
            Get
                Return m_ESignStatusTypeId
            End Get
            Set(value As Byte)
                m_ESignStatusTypeId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper name is the element name on the wire. Both sides must use the same string.
    ''' </summary>
    <MessageContract(WrapperName:="GetESign.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    '<summary>Response message for the above request</summary>
    <MessageContract(WrapperName:="GetESign.Reponse")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
