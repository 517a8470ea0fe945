' Defines the WCF messages for listing available authorities. RequestData carries four integer
' identifiers and a UserAuthorityTable string. Its serialization callbacks normalise that string
' around each write and read. ResponseData returns the matching Authority records under the
' "LoadAvailableAuthority" wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace AdministrationService.LoadAvailableAuthority

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()

        End Sub

        ''' <summary>
        ''' This and the other integer members omit 0 from the message. A receiver still gets 0,
        ''' because that is the default of the field the serializer leaves untouched.
        ''' </summary>
        <DataMember(Name:="AuthorityID", EmitDefaultValue:=False)>
        Private m_AuthorityID As Integer = 0
        Public Property AuthorityID() As Integer
            Get
                Return m_AuthorityID
            End Get
            Set(ByVal Value As Integer)
                m_AuthorityID = Value
            End Set
        End Property

        <DataMember(Name:="AuthorityGroupID", EmitDefaultValue:=False)>
        Private m_AuthorityGroupID As Integer = 0
        Public Property AuthorityGroupID() As Integer
            Get
                Return m_AuthorityGroupID
            End Get
            Set(ByVal Value As Integer)
                m_AuthorityGroupID = Value
            End Set
        End Property

        <DataMember(Name:="UserID", EmitDefaultValue:=False)>
        Private m_UserID As Integer = 0
        Public Property UserID() As Integer
            Get
                Return m_UserID
            End Get
            Set(ByVal Value As Integer)
                m_UserID = Value
            End Set
        End Property

        ''' <summary>
        ''' There is no initializer, so a new RequestData holds Nothing here until the caller
        ''' assigns a value or the object is serialized once.
        ''' </summary>
        <DataMember(Name:="UserAuthorityTable", EmitDefaultValue:=False)>
        Private m_UserAuthorityTable As String
        Public Property UserAuthorityTable() As String
            Get
                Return m_UserAuthorityTable
            End Get
            Set(ByVal Value As String)
                m_UserAuthorityTable = Value
            End Set
        End Property

        <DataMember(Name:="UsersCompanyBranchDeptUserTypeID", EmitDefaultValue:=False)>
        Private m_UsersCompanyBranchDeptUserTypeID As Integer = 0
        Public Property UsersCompanyBranchDeptUserTypeID() As Integer
            Get
                Return m_UsersCompanyBranchDeptUserTypeID
            End Get
            Set(ByVal Value As Integer)
                m_UsersCompanyBranchDeptUserTypeID = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before serialization. It turns an empty or whitespace-only table name into
        ''' Nothing so that EmitDefaultValue drops the member. For example, "  " becomes Nothing and
        ''' is not sent at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_UserAuthorityTable) Then
                m_UserAuthorityTable = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Runs after serialization and replaces the Nothing set above with String.Empty. The
        ''' sender's object therefore reads "" afterwards, not the original whitespace, and not
        ''' Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_UserAuthorityTable Is Nothing Then
                m_UserAuthorityTable = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' When the member was omitted, deserialization leaves the field Nothing, and this callback
        ''' replaces it with String.Empty. As a result, a received request never reports Nothing for
        ''' UserAuthorityTable.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_UserAuthorityTable Is Nothing Then
                m_UserAuthorityTable = String.Empty
            End If
        End Sub
    End Class

    <DataContract()>
    <KnownType(GetType(Authority))>
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()

        End Sub

        ''' <summary>
        ''' A received response reads Nothing here if the sender set the collection to Nothing,
        ''' since the initializer does not run on deserialization.
        ''' </summary>
        <DataMember(Name:="AuthorityRecords", EmitDefaultValue:=False)>
        Private m_AuthorityRecords As New InsCollection(Of Authority)
        Public Property AuthorityRecords() As InsCollection(Of Authority)
            Get
                Return m_AuthorityRecords
            End Get

            Set(ByVal value As InsCollection(Of Authority))
                m_AuthorityRecords = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadAvailableAuthority.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAvailableAuthority.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
