' Extends User with a display name, first and last names and a description mapped to the Users
' table. It can also be built from a Users object by copying that object's id, login, active flag,
' domain and name fields. The three string properties declared here write through SetFieldValue,
' so copying into them behaves like an ordinary edit. The wire names are the column names rather
' than the property names. The hooks also handle the inherited login name and domain fields.
Imports System.Runtime.Serialization
Imports System.Runtime.CompilerServices

Imports Diamond.Common.Attributes

Namespace Objects.Administration

<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Company", "Users", "users_id", "users_id")> _
Public Class DiamondUsers
    Inherits User

    Public Sub New()

    End Sub
    ''' <summary>
    ''' A Nothing user leaves the object exactly as the parameterless constructor made it. That
    ''' constructor sets nothing, so the strings declared here stay Nothing. Description is never
    ''' copied from the source user.
    ''' </summary>
    Public Sub New(user As Users)
        Me.New()
        If user Is Nothing Then Exit Sub

        Me.UsersId = user.UsersId
        Me.LoginName = user.LoginName
        Me.Active = user.Active
        Me.LoginDomain = user.LoginDomain
        Me.DisplayName = user.DisplayName
        ' First and last names are copied only when user.Name is present; otherwise they keep
        ' their current values.
        If user.Name IsNot Nothing Then
            Me.LastName = user.Name.LastName
            Me.FirstName = user.Name.FirstName
        End If

    End Sub

    ''' <summary>
    ''' The wire name display_name, like first_name, last_name and description below, differs from
    ''' the property name. Serialized consumers see these column-style names, not DisplayName.
    ''' </summary>
    <DataField("display_name")>
    <DataMember(Name:="display_name", EmitDefaultValue:=False)> _
    Protected m_DisplayName As String
    Public Property DisplayName As String
        Get
            Return m_DisplayName
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_DisplayName, value, "DisplayName", True)
        End Set
    End Property

    <DataField("first_name")>
    <DataMember(Name:="first_name", EmitDefaultValue:=False)> _
    Protected m_FirstName As String
    Public Property FirstName As String
        Get
            Return m_FirstName
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_FirstName, value, "FirstName", True)
        End Set
    End Property

    <DataField("last_name")>
    <DataMember(Name:="last_name", EmitDefaultValue:=False)> _
    Protected m_LastName As String
    Public Property LastName As String
        Get
            Return m_LastName
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_LastName, value, "LastName", True)
        End Set
    End Property

    <DataField("description")>
    <DataMember(Name:="description", EmitDefaultValue:=False)> _
    Protected m_Description As String
    Public Property Description As String
        Get
            Return m_Description
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_Description, value, "Description", True)
        End Set
    End Property

    <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
        ' This method also blanks the inherited m_LoginName and m_LoginDomain, so those base-class
        ' fields must stay reachable from this class.
        If (String.IsNullOrWhiteSpace(m_LoginName)) Then m_LoginName = Nothing
        If (String.IsNullOrWhiteSpace(m_LoginDomain)) Then m_LoginDomain = Nothing
        If (String.IsNullOrWhiteSpace(m_DisplayName)) Then m_DisplayName = Nothing
        If (String.IsNullOrWhiteSpace(m_LastName)) Then m_LastName = Nothing
        If (String.IsNullOrWhiteSpace(m_FirstName)) Then m_FirstName = Nothing
        If (String.IsNullOrWhiteSpace(m_Description)) Then m_Description = Nothing
    End Sub
    <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
        ' Strings that were Nothing before serializing, as they are after Sub New(), become empty
        ' strings here. Serializing the object therefore changes Nothing to String.Empty.
        If (m_LoginName Is Nothing) Then m_LoginName = String.Empty
        If (m_LoginDomain Is Nothing) Then m_LoginDomain = String.Empty
        If (m_DisplayName Is Nothing) Then m_DisplayName = String.Empty
        If (m_LastName Is Nothing) Then m_LastName = String.Empty
        If (m_FirstName Is Nothing) Then m_FirstName = String.Empty
        If (m_Description Is Nothing) Then m_Description = String.Empty
    End Sub
    <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
        ' Deserialization does not run either constructor, so fields missing from the payload are
        ' set to empty strings here.
        If (m_LoginName Is Nothing) Then m_LoginName = String.Empty
        If (m_LoginDomain Is Nothing) Then m_LoginDomain = String.Empty
        If (m_DisplayName Is Nothing) Then m_DisplayName = String.Empty
        If (m_LastName Is Nothing) Then m_LastName = String.Empty
        If (m_FirstName Is Nothing) Then m_FirstName = String.Empty
        If (m_Description Is Nothing) Then m_Description = String.Empty
    End Sub

End Class

End Namespace
