' Defines the GetUserId messages. The request names a user by login name and domain, and the
' response returns that user's integer id. LoginName and LoginDomain go through serializing,
' serialized and deserialized callbacks. These drop blank values from the message, reset the
' sender's fields to empty strings once written, and replace missing values with empty strings on
' arrival.
#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Collections
Imports Diamond.Common.Enums.Security

#End Region

Namespace SecurityService.GetUserId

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
    ''' Example: a set LoginName with a LoginDomain of "" produces a message holding only LoginName.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_LoginName) Then Me.m_LoginName = Nothing
        If String.IsNullOrWhiteSpace(Me.m_LoginDomain) Then Me.m_LoginDomain = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If Me.m_LoginName Is Nothing Then Me.m_LoginName = String.Empty
        If Me.m_LoginDomain Is Nothing Then Me.m_LoginDomain = String.Empty
    End Sub

    ''' <summary>
    ''' Each field is checked on its own, so a missing domain alone becomes an empty string while
    ''' the login name keeps its received value.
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
    ''' An id of 0 is not emitted and an omitted id reads as 0, so 0 cannot be told apart from an
    ''' absent id on the wire.
    ''' </summary>
    <DataMember(Name:="UserId", EmitDefaultValue:=False)>
    Private m_UserId As Integer
    Public Property UserId() As Integer
        Get
            Return Me.m_UserId
        End Get
        Set(value As Integer)
            Me.m_UserId = value
        End Set
    End Property
End Class

#End Region

#Region "Message Contract"

<MessageContract(WrapperName:="GetUserId.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

<MessageContract(WrapperName:="GetUserId.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

#End Region

End Namespace
