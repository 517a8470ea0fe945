' Defines the messages for exchanging one or more third-party tokens for a DiamondSecurityToken.
' RequestData carries a token array, a network origin string, a BusinessInterfaceSourceType and a
' ForComposer flag. Its hooks leave a blank origin and an empty array off the wire, and make both
' non-Nothing (String.Empty and a zero-length array) after writing or reading. ResponseData
' returns only the token.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace LoginService.GetDiamTokenForThirdPartyToken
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
        ''' The getter hands out the stored array itself, so changing its items through the property
        ''' changes what is sent.
        ''' </summary>
        <DataMember(Name:="TokenArray", EmitDefaultValue:=False)> _
        Private m_TokenArray() As String
        ''' <summary> Member Accessor: Third Party Token Array </summary>
        Public Property TokenArray() As String()
            Get
                Return m_TokenArray
            End Get
            Set(value As String())
                m_TokenArray = value
            End Set
        End Property

        ''' <summary>
        ''' Left out when Nothing or, through OnSerializing, when blank.
        ''' </summary>
        <DataMember(Name:="NetworkOrigin", EmitDefaultValue:=False)> _
        Private m_NetworkOrigin As String
        ''' <summary> Member Accessor: Network Origin </summary>
        Public Property NetworkOrigin() As String
            Get
                Return m_NetworkOrigin
            End Get
            Set(value As String)
                m_NetworkOrigin = value
            End Set
        End Property

        ''' <summary> Member Accessor: businessInterfaceSourceId </summary>
        <DataMember(Name:="BusinessInterfaceSourceId", EmitDefaultValue:=False)> _
        Private m_BusinessInterfaceSourceId As Enums.Security.BusinessInterfaceSourceType
        ''' <summary>
        ''' An enum value whose underlying number is 0 is not written.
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
        Public Property ForComposer() As Boolean
            Get
                Return m_ForComposer
            End Get
            Set
                m_ForComposer = Value
            End Set
        End Property


        ''' <summary>
        ''' Blank origin text and a zero-length array become Nothing here, so EmitDefaultValue False
        ''' drops them.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (String.IsNullOrWhiteSpace(m_NetworkOrigin)) Then
                m_NetworkOrigin = Nothing
            End If
            ' Only the length is tested: an array of two empty strings is still sent with both
            ' items, while New String() {} is dropped.
            If (m_TokenArray IsNot Nothing AndAlso m_TokenArray.Count = 0) Then
                m_TokenArray = Nothing
            End If
        End Sub
        ''' <summary>
        ''' After writing, Nothing becomes String.Empty and a new zero-length array, so a caller
        ''' that set TokenArray to Nothing reads back an empty array.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_NetworkOrigin Is Nothing) Then
                m_NetworkOrigin = String.Empty
            End If
            If (m_TokenArray Is Nothing) Then
                m_TokenArray = New String() {}
            End If
        End Sub
        ''' <summary>
        ''' An absent TokenArray or NetworkOrigin element arrives as Nothing and is replaced the
        ''' same way, so right after a read both are non-Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_NetworkOrigin Is Nothing) Then
                m_NetworkOrigin = String.Empty
            End If
            If (m_TokenArray Is Nothing) Then
                m_TokenArray = New String() {}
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
        ''' Lower-case property name; the wire name is DiamondSecurityToken, from the field
        ''' attribute.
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
    <MessageContract(WrapperName:="GetDiamTokenForThirdPartyToken.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class


    ''' <summary>
    ''' Class Response GetResponse Message
    ''' </summary>
    <MessageContract(WrapperName:="GetDiamTokenForThirdPartyToken.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
