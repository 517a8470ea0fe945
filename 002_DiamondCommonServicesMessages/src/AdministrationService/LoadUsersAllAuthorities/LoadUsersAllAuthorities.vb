' Defines the request and response message contracts for loading a user's authority records. The
' caller fills RequestData with filter IDs and an authority table name and wraps it in Request;
' the reply carries UsersAllAuthorities records in ResponseData, wrapped by Response. Every data
' member uses EmitDefaultValue False, so zero integers and Nothing references are left out of the
' serialized message and read back as their defaults. RequestData's serialization callbacks keep
' the string member off the wire when it is blank, while leaving it non-Nothing in memory after
' each write or read.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadUsersAllAuthorities

    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub


#Region " Data Members "

        ''' <summary>
        ''' A value of 0 here is not written, so the receiver cannot tell 0 from an omitted filter;
        ''' the same holds for the other integer members.
        ''' </summary>
        <DataMember(Name:="AuthorityGroupID", EmitDefaultValue:=False)> _
      Private m_AuthorityGroupID As Integer = 0

        <DataMember(Name:="UserID", EmitDefaultValue:=False)> _
      Private m_UserID As Integer = 0

        <DataMember(Name:="UserTypeID", EmitDefaultValue:=False)> _
      Private m_UserTypeID As Integer = 0

        ''' <summary>
        ''' Has no initializer, so until it is set or passes through serialization the property
        ''' returns Nothing.
        ''' </summary>
        <DataMember(Name:="UserAuthorityTable", EmitDefaultValue:=False)> _
     Private m_UserAuthorityTable As String

        <DataMember(Name:="UsersCompanyBranchDeptUserTypeID", EmitDefaultValue:=False)> _
  Private m_UsersCompanyBranchDeptUserTypeID As Integer = 0

#End Region


#Region " Properties "

        Public Property AuthorityGroupID() As Integer
            Get
                Return m_AuthorityGroupID
            End Get
            Set(ByVal value As Integer)
                m_AuthorityGroupID = value
            End Set
        End Property

        Public Property UserID() As Integer
            Get
                Return m_UserID
            End Get
            Set(ByVal value As Integer)
                m_UserID = value
            End Set
        End Property

        Public Property UserTypeID() As Integer
            Get
                Return m_UserTypeID
            End Get
            Set(ByVal value As Integer)
                m_UserTypeID = value
            End Set
        End Property

        Public Property UserAuthorityTable() As String
            Get
                Return m_UserAuthorityTable
            End Get
            Set(value As String)
                m_UserAuthorityTable = value
            End Set
        End Property

        Public Property UsersCompanyBranchDeptUserTypeID() As Integer
            Get
                Return m_UsersCompanyBranchDeptUserTypeID
            End Get
            Set(value As Integer)
                m_UsersCompanyBranchDeptUserTypeID = value
            End Set
        End Property

#End Region


#Region " DataContract "

        ''' <summary>
        ''' Runs before writing: empty or whitespace text becomes Nothing so that EmitDefaultValue
        ''' drops it; for example, "  " is not sent at all.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_UserAuthorityTable) Then
                m_UserAuthorityTable = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and turns the Nothing left by the step above into String.Empty, so
        ''' the sender's original whitespace is not restored.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_UserAuthorityTable Is Nothing Then m_UserAuthorityTable = String.Empty
        End Sub

        ''' <summary>
        ''' A table name missing from the incoming message arrives as Nothing; this makes the
        ''' receiver see String.Empty instead.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_UserAuthorityTable Is Nothing Then m_UserAuthorityTable = String.Empty
        End Sub

#End Region

    End Class


    <DataContract(), KnownType(GetType(UsersAllAuthorities))> _
    Public Class ResponseData : Inherits ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub


#Region " Data Members "

        ''' <summary>
        ''' Starts as an empty collection; a collection set to Nothing is left out of the message.
        ''' </summary>
        <DataMember(Name:="UsersAllAuthoritiesRecords", EmitDefaultValue:=False)> _
        Private m_UsersAllAuthoritiesRecords As New InsCollection(Of UsersAllAuthorities)

#End Region


#Region " Properties "

        Public Property UsersAllAuthoritiesRecords() As InsCollection(Of UsersAllAuthorities)
            Get
                Return m_UsersAllAuthoritiesRecords
            End Get
            Set(ByVal value As InsCollection(Of UsersAllAuthorities))
                m_UsersAllAuthoritiesRecords = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' WrapperName sets the wrapper element name of the message body, which both ends must match.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadUsersAllAuthorities.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadUsersAllAuthorities.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
