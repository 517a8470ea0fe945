' Defines the Encrypt operation's messages. RequestData supplies an encryption id, a key type and
' PlainText, and ResponseData returns EncryptedText. Both string members use the same
' serialization hooks, so empty or whitespace text is never written. After writing, the sender's
' field is reset to an empty string. A receiver always finds an empty string rather than Nothing
' when the member was absent.
#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Collections
Imports Diamond.Common.Enums.Security

#End Region

Namespace SecurityService.Encrypt

#Region "Request Message"

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' An EncryptionId of 0 is omitted and reads back as 0 on the receiving side.
    ''' </summary>
    <DataMember(Name:="EncryptionId", EmitDefaultValue:=False)>
    Private m_EncryptionId As Integer
    Public Property EncryptionId() As Integer
        Get
            Return Me.m_EncryptionId
        End Get
        Set(value As Integer)
            Me.m_EncryptionId = value
        End Set
    End Property

    <DataMember(Name:="EncryptionKeyType", EmitDefaultValue:=False)>
    Private m_EncryptionKeyType As EncryptionKeyType
    Public Property EncryptionKeyType() As EncryptionKeyType
        Get
            Return Me.m_EncryptionKeyType
        End Get
        Set(value As EncryptionKeyType)
            Me.m_EncryptionKeyType = value
        End Set
    End Property

    <DataMember(Name:="PlainText", EmitDefaultValue:=False)>
    Private m_PlainText As String
    Public Property PlainText() As String
        Get
            Return Me.m_PlainText
        End Get
        Set(value As String)
            Me.m_PlainText = value
        End Set
    End Property

    ''' <summary>
    ''' This must run before members are written, because setting the field to Nothing is what lets
    ''' EmitDefaultValue False skip it.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_PlainText) Then Me.m_PlainText = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If Me.m_PlainText Is Nothing Then Me.m_PlainText = String.Empty
    End Sub

    ''' <summary>
    ''' A request whose PlainText was blank therefore arrives as an empty string, never as Nothing.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If Me.m_PlainText Is Nothing Then Me.m_PlainText = String.Empty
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

    <DataMember(Name:="EncryptedText", EmitDefaultValue:=False)>
    Private m_EncryptedText As String
    Public Property EncryptedText() As String
        Get
            Return Me.m_EncryptedText
        End Get
        Set(value As String)
            Me.m_EncryptedText = value
        End Set
    End Property

    ''' <summary>
    ''' Example: an empty EncryptedText is not written, and the caller's OnDeserializedMethod turns
    ''' the missing member back into an empty string.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_EncryptedText) Then Me.m_EncryptedText = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If Me.m_EncryptedText Is Nothing Then Me.m_EncryptedText = String.Empty
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If Me.m_EncryptedText Is Nothing Then Me.m_EncryptedText = String.Empty
    End Sub
End Class

#End Region

#Region "Message Contract"

''' <summary>
''' The wrapper element name is part of the message shape, so changing it changes what both ends
''' must agree on.
''' </summary>
<MessageContract(WrapperName:="Encrypt.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

<MessageContract(WrapperName:="Encrypt.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

#End Region

End Namespace
