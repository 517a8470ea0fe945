' Holds a single user's id, display name, category id, login name and domain, active flag, email,
' code and NotifyUW flag as a data-contract object marked with IdField. Each backing field also
' carries a DataField attribute whose name differs from its DataMember name. All setters go
' through SetFieldValue with the property name and True. The five string fields are set to Nothing
' before writing when blank, and restored to String.Empty after writing and after reading. The
' Int32 and Boolean fields rely on EmitDefaultValue:=False alone.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Lookup
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <IdField()> _
    Public Class GetUser
        Inherits InsObject

#Region "Public Properties"

#Region "Property:  UsersId"
        Public Property UsersId As Int32
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property
        ''' <summary>
        ''' The two attributes give the same field different names, "users_id" and "UsersId";
        ''' renaming one does not change the other.
        ''' </summary>
        <DataField("users_id")> _
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Int32

#End Region

#Region "Property:  DisplayName"
        Public Property DisplayName As String
            Get
                Return m_DisplayName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_DisplayName, value, "DisplayName", True)
            End Set
        End Property
        <DataField("display_name")> _
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)> _
        Private m_DisplayName As String

#End Region

#Region "Property:  UserCategoryId"
        Public Property UserCategoryId As Int32
            Get
                Return m_UserCategoryId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_UserCategoryId, value, "UserCategoryId", True)
            End Set
        End Property
        <DataField("usercategory_id")> _
        <DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)> _
        Private m_UserCategoryId As Int32

#End Region

#Region "Property:  LoginName"
        Public Property LoginName As String
            Get
                Return m_LoginName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_LoginName, value, "LoginName", True)
            End Set
        End Property
        <DataField("login_name")> _
        <DataMember(Name:="LoginName", EmitDefaultValue:=False)> _
        Private m_LoginName As String

#End Region

#Region "Property:  LoginDomain"
        Public Property LoginDomain As String
            Get
                Return m_LoginDomain
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_LoginDomain, value, "LoginDomain", True)
            End Set
        End Property
        <DataField("login_domain")> _
        <DataMember(Name:="LoginDomain", EmitDefaultValue:=False)> _
        Private m_LoginDomain As String

#End Region

#Region "Property:  Active"
        Public Property Active As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_Active, value, "Active", True)
            End Set
        End Property
        ''' <summary>
        ''' Boolean False is the default value, so an inactive user is written without an Active
        ''' member and reads back as False.
        ''' </summary>
        <DataField("active")> _
        <DataMember(Name:="Active", EmitDefaultValue:=False)> _
        Private m_Active As Boolean

#End Region

#Region "Property:  EmailAddress"
        Public Property EmailAddress As String
            Get
                Return m_EmailAddress
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_EmailAddress, value, "EmailAddress", True)
            End Set
        End Property
        ''' <summary>
        ''' This DataField name, like "user_code" below, is not simply the property name in lower
        ''' case, so it cannot be derived from the property when searching or renaming.
        ''' </summary>
        <DataField("user_emailaddr")> _
        <DataMember(Name:="EmailAddress", EmitDefaultValue:=False)> _
        Private m_EmailAddress As String

#End Region

#Region "Property:  Code"
        Public Property Code As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Code, value, "Code", True)
            End Set
        End Property
        <DataField("user_code")> _
        <DataMember(Name:="Code", EmitDefaultValue:=False)> _
        Private m_Code As String

#End Region

#Region "Property:  NotifyUW"
        Public Property NotifyUW As Boolean
            Get
                Return m_NotifyUW
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_NotifyUW, value, "NotifyUW", True)
            End Set
        End Property
        ''' <summary>
        ''' As with Active, a False NotifyUW is omitted when writing and reads back as False.
        ''' </summary>
        <DataField("notifyuw")> _
        <DataMember(Name:="NotifyUW", EmitDefaultValue:=False)> _
        Private m_NotifyUW As Boolean

#End Region

#End Region

#Region "Constructors"

        Public Sub New()
            MyBase.New()

        End Sub

#End Region

#Region "Friend Methods"

#Region "Serialization Methods"

#Region "Method:  OnSerializingMethod"
        ''' <summary>
        ''' Only the five strings are normalized. For instance, LoginDomain "  " becomes Nothing and
        ''' is not written, while Active and NotifyUW are left to EmitDefaultValue.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
            If String.IsNullOrWhiteSpace(m_LoginDomain) Then m_LoginDomain = Nothing
            If String.IsNullOrWhiteSpace(m_EmailAddress) Then m_EmailAddress = Nothing
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
        End Sub
#End Region

#Region "Method:  OnSerializedMethod"
        ''' <summary>
        ''' Restores String.Empty for each string left Nothing, so after serializing the caller sees
        ''' "" wherever a blank or missing value was.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_LoginDomain Is Nothing Then m_LoginDomain = String.Empty
            If m_EmailAddress Is Nothing Then m_EmailAddress = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
        End Sub
#End Region

#Region "Method:  OnDeserializedMethod"
        ''' <summary>
        ''' Each of the five strings absent from the incoming data is set to String.Empty; the ids
        ''' and flags keep their defaults of 0 and False.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Respond to Deserialization of this hierarchy by setting instance 
            'variables to default values depending on how the class was initialized.
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_LoginDomain Is Nothing Then m_LoginDomain = String.Empty
            If m_EmailAddress Is Nothing Then m_EmailAddress = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
        End Sub
#End Region

#End Region

#End Region

    End Class
End Namespace
