' Defines the GetViewableUsers messages. The request carries a user id and a ForComposer flag, and
' the response returns an InsCollection of User. User and ComposerUser are both registered as
' known types, so the serializer accepts ComposerUser items as well as User items in the list.
#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Collections
Imports Diamond.Common.Enums.Security

#End Region

Namespace SecurityService.GetViewableUsers

#Region "Request Message"

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
        MyBase.New()
    End Sub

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

    ''' <summary>
    ''' False is omitted and reads back as False, and a UsersId of 0 behaves the same way.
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
<KnownType(GetType(Diamond.Common.Objects.User))>
<KnownType(GetType(Diamond.Common.Composer.Objects.ComposerUser))>
Public Class ResponseData
    Inherits ResponseDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The serializer writes and reads this field, not the property. The lazy creation in the
    ''' getter does not run during deserialization, so an omitted list stays Nothing in the field.
    ''' </summary>
    <DataMember(Name:="Users", EmitDefaultValue:=False)>
    Private m_Users As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.User)
    Public Property Users() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.User)
        Get
            ' The first read replaces Nothing with an empty collection, so the property never
            ' returns Nothing. An empty list created this way is emitted on serialization because
            ' it is not Nothing.
            If Me.m_Users Is Nothing Then Me.m_Users = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.User)
            Return Me.m_Users
        End Get
        Set(value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.User))
            Me.m_Users = value
        End Set
    End Property

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
    End Sub
End Class

#End Region

#Region "Message Contract"

<MessageContract(WrapperName:="GetViewableUsers.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

<MessageContract(WrapperName:="GetViewableUsers.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

#End Region

End Namespace
