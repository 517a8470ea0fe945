' Defines the GetUserLogon messages. The request carries a user id plus a login name and domain,
' and the response returns a login name and domain alongside a Success flag. Both bodies apply the
' same string handling to LoginName and LoginDomain. OnSerializing nulls blank values so
' EmitDefaultValue omits them, OnSerialized restores empty strings on the sending object, and
' OnDeserialized fills missing values with empty strings. The integer and Boolean members have no
' callbacks and rely only on EmitDefaultValue, so 0 and False are omitted and read back unchanged.
#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Collections
Imports Diamond.Common.Enums.Security

#End Region

Namespace SecurityService.GetUserLogon

#Region "Request Message"

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' UsersId is sent alongside the login strings. A value of 0 is not written and reads back as
    ''' 0, while the strings still travel if they are not blank.
    ''' </summary>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Private m_UsersId As Integer
    Public Property UsersId() As Integer
        Get
            Return Me.m_UsersId
        End Get
        Set(value As Integer)
            Me.m_UsersId = value
        End Set
    End Property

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
    ''' Example: UsersId 0 with a blank LoginName and a blank LoginDomain produces a request body
    ''' with none of the three members, which the receiver reads as 0, "" and "".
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
    ''' False is omitted, so an absent Success and an explicit False look the same to the caller.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean
    Public Property Success() As Boolean
        Get
            Return Me.m_Success
        End Get
        Set(value As Boolean)
            Me.m_Success = value
        End Set
    End Property

    ''' <summary>
    ''' These response strings are separate fields from the request's and have their own callbacks
    ''' below.
    ''' </summary>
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
    ''' The caller therefore reads LoginName and LoginDomain as empty strings, never Nothing,
    ''' whatever the service left out.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If Me.m_LoginName Is Nothing Then Me.m_LoginName = String.Empty
        If Me.m_LoginDomain Is Nothing Then Me.m_LoginDomain = String.Empty
    End Sub
End Class

#End Region

#Region "Message Contract"

''' <summary>
''' Each wrapper name here matches the operation name used by the enclosing namespace.
''' </summary>
<MessageContract(WrapperName:="GetUserLogon.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

<MessageContract(WrapperName:="GetUserLogon.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

#End Region

End Namespace
