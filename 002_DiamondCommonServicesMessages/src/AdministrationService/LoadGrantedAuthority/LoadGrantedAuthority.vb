' Carries authority, group, user and user type ids plus a table name string to the service, and
' returns a collection of GrantedAuthority, as WCF data and message contracts. The request hooks
' keep UserAuthorityTable off the wire when it is blank and turn it back into String.Empty
' afterwards, on both the sending and receiving side. Request and Response wrap the data classes
' in named messages through the generic base classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadGrantedAuthority

    <DataContract()> _
Public Class RequestData
        Inherits RequestDataBase

#Region "Data Members"

        ''' <summary>
        ''' The initializer = 0 runs only on normal construction. The DataContractSerializer does
        ''' not run field initializers, so a deserialized object gets 0 from the default value
        ''' instead, and that value is the same anyway.
        ''' </summary>
        <DataMember(Name:="AuthorityID", EmitDefaultValue:=False)> _
        Private m_AuthorityID As Integer = 0

        <DataMember(Name:="AuthorityGroupID", EmitDefaultValue:=False)> _
        Private m_AuthorityGroupID As Integer = 0

        <DataMember(Name:="UserID", EmitDefaultValue:=False)> _
        Private m_UserID As Integer = 0

        ''' <summary>
        ''' This field has no initializer, so a newly constructed object returns Nothing here until
        ''' a value is set or a serialization hook has run.
        ''' </summary>
        <DataMember(Name:="UserAuthorityTable", EmitDefaultValue:=False)> _
        Private m_UserAuthorityTable As String

        <DataMember(Name:="UsersCompanyBranchDeptUserTypeID", EmitDefaultValue:=False)> _
        Private m_UsersCompanyBranchDeptUserTypeID As Integer = 0

#End Region

        Public Property AuthorityID() As Integer
            Get
                Return m_AuthorityID
            End Get
            Set(ByVal value As Integer)
                m_AuthorityID = value
            End Set
        End Property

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

        Public Property UserAuthorityTable() As String
            Get
                Return m_UserAuthorityTable
            End Get
            Set(ByVal value As String)
                m_UserAuthorityTable = value
            End Set
        End Property

        Public Property UsersCompanyBranchDeptUserTypeID As Integer
            Get
                Return m_UsersCompanyBranchDeptUserTypeID
            End Get
            Set(value As Integer)
                m_UsersCompanyBranchDeptUserTypeID = value
            End Set
        End Property

#Region " Data contract serialization hooks for serialization compatibility "

        ''' <summary>
        ''' Blank or whitespace-only text becomes Nothing before writing, and EmitDefaultValue False
        ''' then leaves the element out. For example, a value of "  " sends no UserAuthorityTable at
        ''' all.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_UserAuthorityTable) Then
                m_UserAuthorityTable = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and turns the Nothing set above into String.Empty. The sender's "  "
        ''' therefore ends up as String.Empty, not as its earlier value.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If String.IsNullOrEmpty(m_UserAuthorityTable) Then
                m_UserAuthorityTable = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A missing element leaves the field Nothing after reading, and this turns it into
        ''' String.Empty, so a received request never returns Nothing here.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If String.IsNullOrEmpty(m_UserAuthorityTable) Then
                m_UserAuthorityTable = String.Empty
            End If
        End Sub

#End Region

    End Class

    <DataContract(), _
     KnownType(GetType(GrantedAuthority))> _
Public Class ResponseData

        Inherits ResponseDataBase

#Region "Data Members"

        ''' <summary>
        ''' The As New initializer runs on normal construction only. On deserialization the field
        ''' stays Nothing if the message left it out, because the serializer skips initializers and
        ''' the member is omitted when it is Nothing.
        ''' </summary>
        <DataMember(Name:="GrantedAuthorityRecords", EmitDefaultValue:=False)> _
        Private m_GrantedAuthorityRecords As New InsCollection(Of GrantedAuthority)

#End Region

        ''' <summary>
        ''' Has a setter, so callers can replace the collection, including with Nothing.
        ''' </summary>
        Public Property GrantedAuthorityRecords() As InsCollection(Of GrantedAuthority)
            Get
                Return m_GrantedAuthorityRecords
            End Get
            Set(ByVal value As InsCollection(Of GrantedAuthority))
                m_GrantedAuthorityRecords = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Both ends must use this wrapper name.
    ''' </summary>
    <MessageContract(WrapperName:="LoadGrantedAuthority.Request")> _
Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadGrantedAuthority.Response")> _
Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
