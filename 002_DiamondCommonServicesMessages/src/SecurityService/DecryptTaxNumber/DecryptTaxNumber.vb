' Defines the DecryptTaxNumber messages, which have the same shape as the DecryptLicenseNumber
' ones but sit under their own namespace and wrapper names. The request holds an encryption id, a
' key type, the encrypted text and an AlwaysMask flag, and the response holds PlainText. The
' string members rely on a callback sequence. OnSerializing turns empty or whitespace text into
' Nothing so EmitDefaultValue omits it, and OnSerialized puts an empty string back on the sending
' object. OnDeserialized fills an omitted member with an empty string on the receiving side.
#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Collections
Imports Diamond.Common.Enums.Security

#End Region

Namespace SecurityService.DecryptTaxNumber

#Region "Request Message"

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' An EncryptionId of 0 is omitted and reads back as 0.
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
    ''' False is not written, and an omitted flag deserializes as False.
    ''' </summary>
    <DataMember(Name:="AlwaysMask", EmitDefaultValue:=False)>
    Private m_AlwaysMask As Boolean
    Public Property AlwaysMask() As Boolean
        Get
            Return Me.m_AlwaysMask
        End Get
        Set(value As Boolean)
            Me.m_AlwaysMask = value
        End Set
    End Property

    ''' <summary>
    ''' Whitespace counts as blank here, so "  " is dropped from the message exactly like "" or
    ''' Nothing.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_EncryptedText) Then Me.m_EncryptedText = Nothing
    End Sub

    ''' <summary>
    ''' Runs after the write, so it only changes the local object. Any value nulled by
    ''' OnSerializingMethod becomes an empty string here rather than its original whitespace.
    ''' </summary>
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

#Region "Response Message"

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

    Public Sub New()
        MyBase.New()
    End Sub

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
    ''' PlainText follows the same round trip: blank or missing text on one side arrives as an empty
    ''' string on the other.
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
    ''' The receiving side never holds Nothing in PlainText after this runs.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If Me.m_PlainText Is Nothing Then Me.m_PlainText = String.Empty
    End Sub
End Class

#End Region

#Region "Message Contract"

<MessageContract(WrapperName:="DecryptTaxNumber.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

<MessageContract(WrapperName:="DecryptTaxNumber.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

#End Region

End Namespace
