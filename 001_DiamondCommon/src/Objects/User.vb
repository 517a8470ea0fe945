Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Security

Namespace Objects


    ' ************************************************************************************************
    ''' <summary>
    ''' This is the class to hold user data.
    ''' </summary>
    ' ************************************************************************************************
    <DataContract(Name:="User", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    <KnownType(GetType(UserType))>
    <KnownType(GetType(Administration.DiamondUsers))>
    <KnownType(GetType(Administration.Users))>
    <KnownType(GetType(Composer.Objects.ComposerUser))>
    <KnownType(GetType(Enums.Security.PasswordHashType))>
    Partial Public Class User
        Inherits InsTableObject

#Region "Private Fields"

        ''' <summary>
        ''' The KnownType list on the class names the types the serializer accepts where a User is
        ''' expected; an unlisted subclass sent as a User fails to serialize. Every member here uses
        ''' EmitDefaultValue False, so 0, False and Nothing values are left out of the message.
        ''' </summary>
        <DataField("usercategory_id"), DataMember(Name:="UsercategoryId", EmitDefaultValue:=False)>
        Protected m_UserCategoryId As Integer

        ''' <summary>
        ''' Has no DataField, so no column loads or saves this value; it exists only in memory and
        ''' on the wire. The Obsolete property over it points to Password.
        ''' </summary>
        <DataMember(Name:="Userpassword", EmitDefaultValue:=False)>
        Protected m_Userpassword As String = String.Empty

        <DataMember(Name:="PasswordMustBeChanged", EmitDefaultValue:=False), DataField("password_must_be_changed")>
        Protected m_PasswordMustBeChanged As Boolean

        <DataField("active"), DataMember(Name:="Active", EmitDefaultValue:=False)>
        Protected m_Active As Boolean

        <DataField("supervisor"), DataMember(Name:="Supervisor", EmitDefaultValue:=False)>
        Protected m_Supervisor As Boolean

        <DataField("login_name"), DataMember(Name:="LoginName", EmitDefaultValue:=False)>
        Protected m_LoginName As String = String.Empty

        <DataField("display_name"), DataMember(Name:="FullName", EmitDefaultValue:=False)>
        Protected m_FullName As String = String.Empty

        ''' <summary>
        ''' SortName has no setter in this class. Outside the class, its value comes only from
        ''' loading or from a received message.
        ''' </summary>
        <DataField("sort_name", True), DataMember(Name:="SortName", EmitDefaultValue:=False)>
        Protected m_SortName As String = String.Empty

        <DataField("login_domain"), DataMember(Name:="LoginDomain", EmitDefaultValue:=False)>
        Protected m_LoginDomain As String = String.Empty

        <DataField("user_emailaddr"), DataMember(Name:="UserEmailAddr", EmitDefaultValue:=False)>
        Protected m_UserEmailAddr As String = String.Empty

        ''' <summary>
        ''' A UsersId of 0 is not sent, so a receiver sees 0 whether the sender held 0 or left the
        ''' member out.
        ''' </summary>
        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Integer

        <DataField("suid"), DataMember(Name:="SUId", EmitDefaultValue:=False)>
        Protected m_SUId As String

        ''' <summary>
        ''' Password and PasswordSalt both go through the serialization hooks below. Blank values
        ''' are sent as missing and come back as empty text.
        ''' </summary>
        <DataField("password"), DataMember(Name:="Password", EmitDefaultValue:=False)>
        Protected m_Password As String

        ''' <summary>
        ''' An enum member whose value is 0 is omitted like any other default. PasswordHashType is
        ''' listed as a known type on the class.
        ''' </summary>
        <DataField("passwordhashtype_id"), DataMember(Name:="PasswordHashTypeId", EmitDefaultValue:=False)>
        Protected m_PasswordHashTypeId As PasswordHashType

        <DataField("password_salt"), DataMember(Name:="PasswordSalt", EmitDefaultValue:=False)>
        Protected m_PasswordSalt As String

        <DataField("initials", True), DataMember(Name:="Initials", EmitDefaultValue:=False)>
        Protected m_Initials As String

        <DataField("name_id"), DataMember(Name:="NameId", EmitDefaultValue:=False)>
        Protected m_NameId As Integer

        <DataField("claimsdashboardtemplate_id"), DataMember(Name:="ClaimsDashboardTemplateId", EmitDefaultValue:=False)>
        Protected m_ClaimsDashboardTemplateId As Integer

        <DataField("is_external_user"), DataMember(Name:="IsExternalUser", EmitDefaultValue:=False)>
        Protected m_IsExternalUser As Boolean

        <DataField("use_claimsdashboard_as_startup"), DataMember(Name:="UseClaimsDashboardAsStartup", EmitDefaultValue:=False)>
        Protected m_UseClaimsDashboardAsStartup As Boolean

        ''' <summary>
        ''' Not serialized. After deserialization the field is Nothing, and the Children property
        ''' rebuilds it on first read.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of User)

        ''' <summary>
        ''' The lockout fields below have read-only properties. This class offers no way to change
        ''' the count, the lock flag or the login dates, so they reflect only what was loaded or
        ''' received.
        ''' </summary>
        <DataField("failed_login_attempt_count"), DataMember(Name:="FailedLoginAttemptCount", EmitDefaultValue:=False)>
        Protected m_FailedLoginAttemptCount As Integer

        <DataField("is_locked"), DataMember(Name:="IsLocked", EmitDefaultValue:=False)>
        Protected m_IsLocked As Boolean

        ''' <summary>
        ''' 1 Jan 1800 is the default for objects built in code. It is not Date's default value, so
        ''' EmitDefaultValue False still writes it. A deserialized object whose message lacks this
        ''' member holds Date.MinValue (1 Jan 0001) instead, because field initializers do not run
        ''' during deserialization.
        ''' </summary>
        <DataField("last_failed_login_date"), DataMember(Name:="LastFailedLoginDate", EmitDefaultValue:=False)>
        Protected m_LastFailedLoginDate As Date = New Date(1800, 1, 1)

        <DataField("last_successful_login_date"), DataMember(Name:="LastSuccessfulLoginDate", EmitDefaultValue:=False)>
        Protected m_LastSuccessfulLoginDate As Date = New Date(1800, 1, 1)

        ''' <summary>
        ''' Uses the same 1800 default as the login dates, and the same Date.MinValue rule applies
        ''' on receipt. Unlike those dates, this one has a setter.
        ''' </summary>
        <DataField("password_expires_date"), DataMember(Name:="PasswordExpiresDate", EmitDefaultValue:=False)>
        Protected m_PasswordExpiresDate As Date = New Date(1800, 1, 1)

        <DataField("acd_adjuster_code"), DataMember(Name:="ACDAdjusterCode", EmitDefaultValue:=False)>
        Protected m_ACDAdjusterCode As String

        <DataField("mitchell_adjuster_code"), DataMember(Name:="MitchellAdjusterCode", EmitDefaultValue:=False)>
        Protected m_MitchellAdjusterCode As String

        <DataField("xactware_user_identifier"), DataMember(Name:="XactwareUserID", EmitDefaultValue:=False)>
        Protected m_XactwareUserID As String

        ''' <summary>
        ''' This flag and PasswordNeverExpires default to False, so they are only sent when True.
        ''' </summary>
        <DataField("associate_user_with_all_agencies"), DataMember(Name:="AssociateUserWithAllAgencies", EmitDefaultValue:=False)>
        Protected m_AssociateUserWithAllAgencies As Boolean

        <DataField("password_never_expires"), DataMember(Name:="PasswordNeverExpires", EmitDefaultValue:=False)>
        Protected m_PasswordNeverExpires As Boolean

        ''' <summary>
        ''' The HasIPAddressRestrictions property below is read-only, so this class never changes
        ''' the value after loading.
        ''' </summary>
        <DataField("has_ip_address_restrictions", True), DataMember(Name:="HasIPAddressRestrictions", EmitDefaultValue:=False)>
        Protected m_HasIPAddressRestrictions As Boolean

        <DataField("digital_payment_user_identifier", True), DataMember(Name:="DigitalPaymentUserIdentifier", EmitDefaultValue:=False)>
        Protected m_DigitalPaymentUserIdentifier As String

        ''' <summary>
        ''' FirstName and LastName start as empty text and are Overridable. The serialization hooks
        ''' below work on these fields directly, not through the properties.
        ''' </summary>
        <DataField("first_name", True), DataMember(Name:="FirstName", EmitDefaultValue:=False)>
        Protected m_FirstName As String = String.Empty

        <DataField("last_name", True), DataMember(Name:="LastName", EmitDefaultValue:=False)>
        Protected m_LastName As String = String.Empty

#End Region

#Region "Public Properties"

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Usercategory_Id field value.
        ''' </summary>
        ''' <value>The UsercategoryId value.</value>
        ' ************************************************************************************************
        Public Property UsercategoryId As Integer
            Get
                Return m_UserCategoryId
            End Get

            Set(value As Integer)
                SetFieldValue(m_UserCategoryId, value, "UsercategoryId")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Userpassword field value.
        ''' </summary>
        ''' <value>The Userpassword value.</value>
        ' ************************************************************************************************
        <Obsolete("Use the Password property instead.")>
        Public Property Userpassword As String
            Get
                Return m_Userpassword
            End Get

            Set(value As String)
                SetFieldValue(m_Userpassword, value, "Userpassword")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the PasswordMustBeChanged field value.
        ''' </summary>
        ''' <value>True/False</value>
        ' ************************************************************************************************
        Public Property PasswordMustBeChanged As Boolean
            Get
                Return m_PasswordMustBeChanged
            End Get

            Set(value As Boolean)
                SetFieldValue(m_PasswordMustBeChanged, value, "PasswordMustBeChanged")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Active field value.
        ''' </summary>
        ''' <value>The Active value.</value>
        ' ************************************************************************************************
        Public Property Active As Boolean
            Get
                Return m_Active
            End Get

            Set(value As Boolean)
                SetFieldValue(m_Active, value, "Active")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Supervisor field value.
        ''' </summary>
        ''' <value>The Supervisor value.</value>
        ' ************************************************************************************************
        Public Property Supervisor As Boolean
            Get
                Return m_Supervisor
            End Get

            Set(value As Boolean)
                SetFieldValue(m_Supervisor, value, "Supervisor")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Login Name Field.
        ''' If this is SUID then changing SUID will replace this field as well as adding 
        ''' a the new SUID will replace this one if this is set to SUID at that time.
        ''' </summary>
        ''' <value>The Login Name.</value>
        ' ************************************************************************************************
        Public Property LoginName As String
            Get
                Return m_LoginName
            End Get

            Set(value As String)
                SetFieldValue(m_LoginName, value, "LoginName")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Full_Name field value.
        ''' </summary>
        ''' <value>The Full_Name value.</value>
        ' ************************************************************************************************
        Public Overridable Property FullName As String
            Get
                Return m_FullName
            End Get
            Set(value As String)
                SetFieldValue(m_FullName, value, "FullName")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets the sort name for displaying in a list.
        ''' </summary>
        ''' <value>The SortName value.</value>
        ' ************************************************************************************************
        Public ReadOnly Property SortName As String
            Get
                Return m_SortName
            End Get
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Login_Domain field value.
        ''' </summary>
        ''' <value>The Login_Domain value.</value>
        ' ************************************************************************************************
        Public Property LoginDomain As String
            Get
                Return m_LoginDomain
            End Get

            Set(value As String)
                SetFieldValue(m_LoginDomain, value, "LoginDomain")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the User_Emailaddr field value.
        ''' </summary>
        ''' <value>The User_Emailaddr value.</value>
        ' ************************************************************************************************
        Public Property UserEmailAddr As String
            Get
                Return m_UserEmailAddr
            End Get

            Set(value As String)
                SetFieldValue(m_UserEmailAddr, value, "UserEmailAddr")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the UsersId field value.
        ''' </summary>
        ''' <value>The UsersId value.</value>
        ' ************************************************************************************************
        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the User's SUID.  This will be kept as the UsersId property will be used as a 
        ''' concurrency property as the Users table is replicated and we have no control over that.
        ''' </summary>
        ''' <value>The SUId value.</value>
        ' ************************************************************************************************
        Public Property SUId As String
            Get
                Return m_SUId
            End Get
            Set(value As String)
                SetFieldValue(m_SUId, value, "SUId")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Password field value.
        ''' </summary>
        ''' <value>The Password value.</value>
        ' ************************************************************************************************
        Public Property Password As String
            Get
                Return m_Password
            End Get
            Set(value As String)
                SetFieldValue(m_Password, value, "Password")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Password Hash Type field value.
        ''' </summary>
        ''' <value>The User Password Hash Type.</value>
        ' ************************************************************************************************
        Public Property PasswordHashTypeId As PasswordHashType
            Get
                Return m_PasswordHashTypeId
            End Get
            Set(value As PasswordHashType)
                SetFieldValue(m_PasswordHashTypeId, value, "PasswordHashTypeId")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Password Salt field value.
        ''' </summary>
        ''' <value>The User Password Salt.</value>
        ' ************************************************************************************************
        Public Property PasswordSalt As String
            Get
                Return m_PasswordSalt
            End Get
            Set(value As String)
                SetFieldValue(m_PasswordSalt, value, "PasswordSalt")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the INITIALS field value.
        ''' </summary>
        ''' <value>The INITIALS value.</value>
        ' ************************************************************************************************
        Public Property Initials As String
            Get
                Return m_Initials
            End Get
            Set(value As String)
                SetFieldValue(m_Initials, value, "Initials")
            End Set
        End Property


        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the NameId field value.
        ''' </summary>
        ''' <value>The NameId value.</value>
        ' ************************************************************************************************
        Public Property NameId As Integer
            Get
                Return m_NameId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NameId, value, "NameId")
            End Set
        End Property


        <DataMember(Name:="UserTypes", EmitDefaultValue:=False)>
        Protected m_UserTypes As InsCollection(Of UserType)

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Users_UserTypes Dummy Holder collection.
        ''' </summary>
        ''' <value>The UserTypes value.</value>
        ' ************************************************************************************************
        Public Property UserTypes As InsCollection(Of UserType)
            Get
                ' Created on first read, so this getter never returns Nothing.
                If m_UserTypes Is Nothing Then
                    m_UserTypes = New InsCollection(Of UserType)
                End If
                Return m_UserTypes
            End Get
            Set(value As InsCollection(Of UserType))
                SetFieldValue(m_UserTypes, value, "UserTypes", False)
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the ClaimsDashboardTemplateId field value.
        ''' </summary>
        ''' <value>The ClaimsDashboardTemplateId value.</value>
        ' ************************************************************************************************
        Public Property ClaimsDashboardTemplateId As Integer
            Get
                Return m_ClaimsDashboardTemplateId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimsDashboardTemplateId, value, "ClaimsDashboardTemplateId")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the IsExternalUser field value.
        ''' </summary>
        ''' <value>The IsExternalUser value.</value>
        ' ************************************************************************************************
        Public Property IsExternalUser As Boolean
            Get
                Return m_IsExternalUser
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsExternalUser, value, "IsExternalUser")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the UseClaimsDashboardAsStartup field value.
        ''' </summary>
        ''' <value>The UseClaimsDashboardAsStartup value.</value>
        ' ************************************************************************************************
        Public Property UseClaimsDashboardAsStartup As Boolean
            Get
                Return m_UseClaimsDashboardAsStartup
            End Get
            Set(value As Boolean)
                SetFieldValue(m_UseClaimsDashboardAsStartup, value, "UseClaimsDashboardAsStartup")
            End Set
        End Property

        <DataMember(Name:="Phones", EmitDefaultValue:=False)>
        Protected m_Phones As InsCollection(Of Phone)

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Phones collection.
        ''' </summary>
        ''' <value>The Phones value.</value>
        ' ************************************************************************************************
        Public Property Phones As InsCollection(Of Phone)
            Get
                ' The setter stores the value as given, including Nothing. The next read then
                ' creates a new empty collection.
                If m_Phones Is Nothing Then
                    m_Phones = New InsCollection(Of Phone)
                End If
                Return m_Phones
            End Get
            Set(value As InsCollection(Of Phone))
                m_Phones = value
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Failed Login Attempt Count (read-only)
        ''' </summary>
        ' ************************************************************************************************
        Public ReadOnly Property FailedLoginAttemptCount As Integer
            Get
                Return m_FailedLoginAttemptCount
            End Get
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets a value indicating whether the user is marked as being locked (read-only)
        ''' </summary>
        ' ************************************************************************************************
        Public ReadOnly Property IsLocked As Boolean
            Get
                Return m_IsLocked
            End Get
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the date of the last failed login (read-only)
        ''' </summary>
        ' ************************************************************************************************
        Public ReadOnly Property LastFailedLoginDate As Date
            Get
                ' Returns 1 Jan 1800 when no failed login was loaded. It returns Date.MinValue
                ' when the member was missing from a received message.
                Return m_LastFailedLoginDate
            End Get
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the date of the last successful login (read-only)
        ''' </summary>
        ' ************************************************************************************************
        Public ReadOnly Property LastSuccessfulLoginDate As Date
            Get
                Return m_LastSuccessfulLoginDate
            End Get
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the date that the password expires
        ''' </summary>
        ' ************************************************************************************************
        Public Property PasswordExpiresDate As Date
            Get
                ' Holds 1 Jan 1800 on a new object unless set. On a received object whose message
                ' lacked the member, it holds Date.MinValue.
                Return m_PasswordExpiresDate
            End Get
            Set(value As Date)
                SetFieldValue(m_PasswordExpiresDate, value, "PasswordExpiresDate")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the ACD adjuster code value.
        ''' </summary>
        ''' <value>The ACD adjuster code value.</value>
        ' ************************************************************************************************
        Public Property ACDAdjusterCode As String
            Get
                Return m_ACDAdjusterCode
            End Get
            Set(value As String)
                SetFieldValue(m_ACDAdjusterCode, value, "ACDAdjusterCode")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Mitchell adjuster code value.
        ''' </summary>
        ''' <value>The Mitchell adjuster code value.</value>
        ' ************************************************************************************************
        Public Property MitchellAdjusterCode As String
            Get
                Return m_MitchellAdjusterCode
            End Get
            Set(value As String)
                SetFieldValue(m_MitchellAdjusterCode, value, "MitchellAdjusterCode")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Xactware User ID value.
        ''' </summary>
        ''' <value>The Xactware User ID value.</value>
        ' ************************************************************************************************
        Public Property XactwareUserID As String
            Get
                Return m_XactwareUserID
            End Get
            Set(value As String)
                SetFieldValue(m_XactwareUserID, value, "XactwareUserID")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the AssociateUserWithAllAgencies value.
        ''' Intentionally didn't map to the base object because the property is handling
        ''' something and when setting the value on a child object that handling code doesn't
        ''' want to be executed.
        ''' </summary>
        ''' <value>The AssociateUserWithAllAgencies value.</value>
        ' ************************************************************************************************
        Public Property AssociateUserWithAllAgencies As Boolean
            Get
                Return m_AssociateUserWithAllAgencies
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_AssociateUserWithAllAgencies, value, "AssociateUserWithAllAgencies")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the PasswordNeverExpires value.
        ''' Intentionally didn't map to the base object because the property is handling
        ''' something and when setting the value on a child object that handling code doesn't
        ''' want to be executed.
        ''' </summary>
        ''' <value>The PasswordNeverExpires value.</value>
        ' ************************************************************************************************
        Public Property PasswordNeverExpires As Boolean
            Get
                Return m_PasswordNeverExpires
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_PasswordNeverExpires, value, "PasswordNeverExpires")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the HasIPAddressRestrictions value.
        ''' </summary>
        ''' <value>The HasIPAddressRestrictions value.</value>
        ' ************************************************************************************************
        Public ReadOnly Property HasIPAddressRestrictions As Boolean
            Get
                Return m_HasIPAddressRestrictions
            End Get
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the DigitalPaymentUserIdentifier value.
        ''' </summary>
        ''' <value>The DigitalPaymentUserIdentifier value.</value>
        ' ************************************************************************************************
        Public Property DigitalPaymentUserIdentifier As String
            Get
                Return m_DigitalPaymentUserIdentifier
            End Get
            Set(value As String)
                SetFieldValue(m_DigitalPaymentUserIdentifier, value, "DigitalPaymentUserIdentifier")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the User FirstName value.
        ''' </summary>
        ''' <value>The User First Name.</value>
        ' ************************************************************************************************
        Public Overridable Property FirstName As String
            Get
                Return m_FirstName
            End Get
            Set(value As String)
                SetFieldValue(m_FirstName, value, "FirstName")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the User LastName value.
        ''' </summary>
        ''' <value>The User Last Name.</value>
        ' ************************************************************************************************
        Public Overridable Property LastName As String
            Get
                Return m_LastName
            End Get
            Set(value As String)
                SetFieldValue(m_LastName, value, "LastName")
            End Set
        End Property

        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built once per instance and then cached. It wraps the base class's children and
                ' adds UserTypes. Because m_Children is not serialized, a received User builds it
                ' again on first use.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of User)(MyBase.Children)
                    ' The getter and setter lambdas go through the UserTypes property, so the lazy
                    ' creation in that getter applies when the entry is read.
                    m_Children.Add(Of InsCollection(Of UserType))("UserTypes", Function(x) x.UserTypes, Sub(x, y) x.UserTypes = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region "Overrides"

        ' ************************************************************************************************
        ''' <summary>
        ''' Handles the initializing method.
        ''' </summary>
        ''' <param name="context">The context.</param>
        ' ************************************************************************************************
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            'Handles the property.  This is done so that the property can be correctly determined to be missing
            'or filled in or not on the client.
            If String.IsNullOrWhiteSpace(m_Userpassword) Then
                ' Runs before the write. Each text field that is Nothing, empty or only whitespace
                ' is set to Nothing so that EmitDefaultValue False leaves it out and the receiver
                ' treats it as missing. For example, a LoginDomain of two spaces is not written at
                ' all.
                m_Userpassword = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_LoginName) Then
                m_LoginName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FullName) Then
                m_FullName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_SortName) Then
                m_SortName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_LoginDomain) Then
                m_LoginDomain = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_UserEmailAddr) Then
                m_UserEmailAddr = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_SUId) Then
                m_SUId = Nothing
            End If

            ' A Password or PasswordSalt made only of spaces is sent as missing, the same as no
            ' value.
            If String.IsNullOrWhiteSpace(m_Password) Then
                m_Password = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Initials) Then
                m_Initials = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ACDAdjusterCode) Then
                m_ACDAdjusterCode = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_PasswordSalt) Then
                m_PasswordSalt = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_XactwareUserID) Then
                m_XactwareUserID = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_DigitalPaymentUserIdentifier) Then
                m_DigitalPaymentUserIdentifier = Nothing
            End If

            ' These hooks read the fields, not the Overridable properties. An override of
            ' FirstName or LastName therefore does not change what is sent.
            If String.IsNullOrWhiteSpace(m_FirstName) Then
                m_FirstName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_LastName) Then
                m_LastName = Nothing
            End If
        End Sub

        ' ************************************************************************************************
        ''' <summary>
        ''' Handles the initializing method.
        ''' </summary>
        ''' <param name="context">The context.</param>
        ' ************************************************************************************************
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            'Handles the property.  This is done so that the property can be correctly determined to be missing
            'or filled in or not on the client.
            If m_Userpassword Is Nothing Then
                ' Runs after the write and restores empty text, so code on the sending side does
                ' not see Nothing here. Fields that held only whitespace or Nothing before the
                ' write are now String.Empty, and the original spacing is not kept.
                m_Userpassword = String.Empty
            End If

            If m_LoginName Is Nothing Then
                m_LoginName = String.Empty
            End If

            If m_FullName Is Nothing Then
                m_FullName = String.Empty
            End If

            If m_SortName Is Nothing Then
                m_SortName = String.Empty
            End If

            If m_LoginDomain Is Nothing Then
                m_LoginDomain = String.Empty
            End If

            If m_UserEmailAddr Is Nothing Then
                m_UserEmailAddr = String.Empty
            End If

            If m_SUId Is Nothing Then
                m_SUId = String.Empty
            End If

            If m_Password Is Nothing Then
                m_Password = String.Empty
            End If

            If m_Initials Is Nothing Then
                m_Initials = String.Empty
            End If

            If m_ACDAdjusterCode Is Nothing Then
                m_ACDAdjusterCode = String.Empty
            End If

            If m_PasswordSalt Is Nothing Then
                m_PasswordSalt = String.Empty
            End If

            If m_XactwareUserID Is Nothing Then
                m_XactwareUserID = String.Empty
            End If

            If m_DigitalPaymentUserIdentifier Is Nothing Then
                m_DigitalPaymentUserIdentifier = String.Empty
            End If

            If m_FirstName Is Nothing Then
                m_FirstName = String.Empty
            End If

            If m_LastName Is Nothing Then
                m_LastName = String.Empty
            End If
        End Sub

        ' ************************************************************************************************
        ''' <summary>
        ''' Handles the initializing method.
        ''' </summary>
        ''' <param name="context">The context.</param>
        ' ************************************************************************************************
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            'Handles the property.  This is done so that the property can be correctly determined to be missing
            'or filled in or not on the client.
            If m_Userpassword Is Nothing Then
                ' Fields the sender left out arrive as Nothing, and the String.Empty initializers
                ' do not run during deserialization, so each text field is set to empty here.
                ' After this, none of these fifteen fields is Nothing on a received User.
                m_Userpassword = String.Empty
            End If

            If m_LoginName Is Nothing Then
                m_LoginName = String.Empty
            End If

            If m_FullName Is Nothing Then
                m_FullName = String.Empty
            End If

            If m_SortName Is Nothing Then
                m_SortName = String.Empty
            End If

            If m_LoginDomain Is Nothing Then
                m_LoginDomain = String.Empty
            End If

            If m_UserEmailAddr Is Nothing Then
                m_UserEmailAddr = String.Empty
            End If

            If m_SUId Is Nothing Then
                m_SUId = String.Empty
            End If

            If m_Password Is Nothing Then
                m_Password = String.Empty
            End If

            If m_Initials Is Nothing Then
                m_Initials = String.Empty
            End If

            If m_ACDAdjusterCode Is Nothing Then
                m_ACDAdjusterCode = String.Empty
            End If

            If m_PasswordSalt Is Nothing Then
                m_PasswordSalt = String.Empty
            End If

            If m_XactwareUserID Is Nothing Then
                m_XactwareUserID = String.Empty
            End If

            If m_DigitalPaymentUserIdentifier Is Nothing Then
                m_DigitalPaymentUserIdentifier = String.Empty
            End If

            If m_FirstName Is Nothing Then
                m_FirstName = String.Empty
            End If

            If m_LastName Is Nothing Then
                m_LastName = String.Empty
            End If
        End Sub

#End Region
    End Class
End Namespace
