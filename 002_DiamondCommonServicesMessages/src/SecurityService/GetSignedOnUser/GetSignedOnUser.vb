' Defines the GetSignedOnUser messages. The request carries only a ForComposer flag, and the
' response returns a single User. The response body registers ComposerUser as a known type, which
' lets the serializer write and read a ComposerUser instance in the User member.
#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Collections
Imports Diamond.Common.Enums.Security

#End Region

Namespace SecurityService.GetSignedOnUser

#Region "Request Message"

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The flag is omitted when False, so a receiver reading an absent flag gets False.
    ''' </summary>
    <DataMember(Name:="ForComposer", EmitDefaultValue:=False)>
    Private m_ForComposer As Boolean
    Public Property ForComposer() As Boolean
        Get
            Return Me.m_ForComposer
        End Get
        Set(value As Boolean)
            Me.m_ForComposer = value
        End Set
    End Property
End Class

#End Region

#Region "Response Message"

<DataContract()>
<KnownType(GetType(Diamond.Common.Composer.Objects.ComposerUser))>
Public Class ResponseData
    Inherits ResponseDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' A Nothing user is not emitted and deserializes back as Nothing. Unlike the string members in
    ''' other messages, no callback replaces it.
    ''' </summary>
    <DataMember(Name:="User", EmitDefaultValue:=False)>
    Private m_User As Diamond.Common.Objects.User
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

<MessageContract(WrapperName:="GetSignedOnUser.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

<MessageContract(WrapperName:="GetSignedOnUser.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

#End Region

End Namespace
