#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Collections
Imports Diamond.Common.Enums.Security

#End Region

Namespace SecurityService.GetUserById

#Region "Request Message"

''' <summary>
''' Defines the message shapes for fetching one user by id: a request data contract holding the id
''' and a response data contract holding a User. Request and Response wrap those payloads by
''' inheriting generic bases typed with RequestData and ResponseData.
''' </summary>
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' A zero UsersId is left out and reads back as zero.
    ''' </summary>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Private m_UsersId As Integer
    ''' <summary>
    ''' Serialization reads and writes m_UsersId directly, because the DataMember attribute is on
    ''' the field, so any logic added to this property would not run on the wire.
    ''' </summary>
    Public Property UsersId() As Integer
        Get
            Return Me.m_UsersId
        End Get
        Set(value As Integer)
            Me.m_UsersId = value
        End Set
    End Property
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
    ''' Nothing is omitted from the reply. A missing element leaves User as Nothing, because no
    ''' callback replaces it.
    ''' </summary>
    <DataMember(Name:="User", EmitDefaultValue:=False)>
    Private m_User As Diamond.Common.Objects.User
    ''' <summary>
    ''' Like UsersId, this property is bypassed during serialization, which goes through m_User.
    ''' </summary>
    Public Property User() As Diamond.Common.Objects.User
        Get
            Return Me.m_User
        End Get
        Set(value As Diamond.Common.Objects.User)
            Me.m_User = value
        End Set
    End Property
End Class

#End Region

#Region "Message Contract"

''' <summary>
''' WrapperName names the SOAP body wrapper element, so both ends must use the same name.
''' </summary>
<MessageContract(WrapperName:="GetUserById.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

<MessageContract(WrapperName:="GetUserById.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

#End Region

End Namespace
