' Returns composer users together with their user-authority links, the authority and role lists, a
' customer-to-user link table, domain names and an authority level. Each reference member's getter
' creates an empty instance when its field is Nothing, so reading through the properties never
' yields Nothing. The only value-type member, AuthorityLevel, is plain.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.LoadComposerUsers
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The serializer reads these fields, not the getters. A member nobody touched stays
        ''' Nothing and is omitted, while one read through its getter becomes an empty instance and
        ''' is sent as empty.
        ''' </summary>
        <DataMember(Name:="Users", EmitDefaultValue:=False)> Private m_Users As InsCollection(Of ComposerUser)
        <DataMember(Name:="UserAuthorities", EmitDefaultValue:=False)> Private m_UserAuthorities As InsCollection(Of ComposerUsersAuthority)
        <DataMember(Name:="Authorities", EmitDefaultValue:=False)> Private m_Authorities As InsCollection(Of ComposerAuthority)
        ''' <summary>
        ''' The getter supplies a new DataTable with no columns or rows when nothing was assigned.
        ''' </summary>
        <DataMember(Name:="CustomerComposerUsersLink", EmitDefaultValue:=False)> Private m_CustomerComposerUsersLink As DataTable
        <DataMember(Name:="Domains", EmitDefaultValue:=False)> Private m_Domains As List(Of String)
        <DataMember(Name:="Roles", EmitDefaultValue:=False)> Private m_Roles As InsCollection(Of ComposerRole)
        ''' <summary>
        ''' AuthorityLevel 0 is omitted, so on the receiving side an unset level and a level of 0
        ''' look the same.
        ''' </summary>
        <DataMember(Name:="AuthorityLevel", EmitDefaultValue:=False)> Private m_AuthorityLevel As Integer

        Public Property Users As InsCollection(Of ComposerUser)
            Get
                ' Assigning Nothing through a setter lasts only until the next get, which replaces
                ' it with an empty collection.
                If m_Users Is Nothing Then m_Users = New InsCollection(Of ComposerUser)
                Return m_Users
            End Get
            Set(ByVal value As InsCollection(Of ComposerUser))
                m_Users = value
            End Set
        End Property

        Public Property UserAuthorities As InsCollection(Of ComposerUsersAuthority)
            Get
                If m_UserAuthorities Is Nothing Then m_UserAuthorities = New InsCollection(Of ComposerUsersAuthority)
                Return m_UserAuthorities
            End Get
            Set(ByVal value As InsCollection(Of ComposerUsersAuthority))
                m_UserAuthorities = value
            End Set
        End Property

        Public Property Authorities As InsCollection(Of ComposerAuthority)
            Get
                If m_Authorities Is Nothing Then m_Authorities = New InsCollection(Of ComposerAuthority)
                Return m_Authorities
            End Get
            Set(ByVal value As InsCollection(Of ComposerAuthority))
                m_Authorities = value
            End Set
        End Property

        Public Property CustomerComposerUsersLink As DataTable
            Get
                If m_CustomerComposerUsersLink Is Nothing Then m_CustomerComposerUsersLink = New DataTable
                Return m_CustomerComposerUsersLink
            End Get
            Set(ByVal value As DataTable)
                m_CustomerComposerUsersLink = value
            End Set
        End Property

        Public Property Domains As List(Of String)
            Get
                If m_Domains Is Nothing Then m_Domains = New List(Of String)
                Return m_Domains
            End Get
            Set(ByVal value As List(Of String))
                m_Domains = value
            End Set
        End Property

        Public Property Roles As InsCollection(Of ComposerRole)
            Get
                If m_Roles Is Nothing Then m_Roles = New InsCollection(Of ComposerRole)
                Return m_Roles
            End Get
            Set(ByVal value As InsCollection(Of ComposerRole))
                m_Roles = value
            End Set
        End Property

        Public Property AuthorityLevel As Integer
            Get
                Return m_AuthorityLevel
            End Get
            Set(ByVal value As Integer)
                m_AuthorityLevel = value
            End Set
        End Property
    End Class
End Namespace
