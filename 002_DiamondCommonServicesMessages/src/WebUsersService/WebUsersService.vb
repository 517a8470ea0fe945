' Defines the responses for looking up a web user by login and by email; each adds a single
' WebUser to the shared response base.
Imports Diamond.Common.Objects.Web
Imports System.Runtime.Serialization

Namespace WebUsersService

    Namespace GetWebUserFromLogin
        ''' <summary>
        ''' Site is declared so the serializer accepts it wherever a member's declared type is a
        ''' base type or Object.
        ''' </summary>
        <DataContract>
        <KnownType(GetType(Site))>
        Public Class ResponseData
            Inherits ResponseDataBase

            ''' <summary>
            ''' The private field, not the property, is the serialized member, and a Nothing user is
            ''' left out of the message entirely.
            ''' </summary>
            <DataMember(Name:="WebUser", EmitDefaultValue:=False)>
            Private m_WebUser As WebUser = Nothing

            Public Property WebUser As WebUser
                Get
                    Return m_WebUser
                End Get
                Set(value As WebUser)
                    m_WebUser = value
                End Set
            End Property

        End Class

    End Namespace

    Namespace GetWebUserFromEmail
        ''' <summary>
        ''' Mirrors the login response: the same known Site type, member name and omission of a
        ''' Nothing user.
        ''' </summary>
        <DataContract>
        <KnownType(GetType(Site))>
        Public Class ResponseData
            Inherits ResponseDataBase

            <DataMember(Name:="WebUser", EmitDefaultValue:=False)>
            Private m_WebUser As WebUser = Nothing

            Public Property WebUser As WebUser
                Get
                    Return m_WebUser
                End Get
                Set(value As WebUser)
                    m_WebUser = value
                End Set
            End Property

        End Class
    End Namespace

End Namespace
