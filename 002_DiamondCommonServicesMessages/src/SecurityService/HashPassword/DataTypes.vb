Imports Diamond.Common.Enums.Security
Imports Diamond.Common.Interfaces
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.SecurityService
Imports Ins = Diamond.Common.Objects
Imports System.Runtime.Serialization


Namespace SecurityService.HashPassword

  ''' <summary>
  ''' Request to hash a plain password with a given salt and hash type. Blank strings are left off
  ''' the wire and arrive as empty strings, so service code never sees Nothing for Password or
  ''' PasswordSalt.
  ''' </summary>
  <DataContract()> <KnownType(GetType(PasswordHashType))>
  Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="Password", EmitDefaultValue:=false)> _
    Private m_Password As String
    '''<summary>
    '''The unencrypted text to be hashed and salted.
    '''</summary>
    Public Property Password As String
      Set(value As String)
        m_Password = value
      End Set
      Get
        Return m_Password
      End Get
    End Property

    ''' <summary>
    ''' With EmitDefaultValue:=False, the PasswordHashType member whose value is zero is never
    ''' written. The receiver still reads zero, because that is the field's default.
    ''' </summary>
    <DataMember(Name:="PasswordHashTypeId", EmitDefaultValue:=false)> _
    Protected m_PasswordHashTypeId As PasswordHashType
    '''<summary>
    '''Indicates which Type of Hash Algorithm is used.
    '''</summary>
    Public Property PasswordHashTypeId As PasswordHashType
      Set(ByVal value As PasswordHashType)
        m_PasswordHashTypeId = value
      End Set
      Get
        Return m_PasswordHashTypeId
      End Get
    End Property

    <DataMember(Name:="PasswordSalt", EmitDefaultValue:=false)> _
    Private m_PasswordSalt As String
    '''<summary>
    '''A random string prepended to the password before it is hashed.
    '''</summary>
    Public Property PasswordSalt As String
      Set(value As String)
        m_PasswordSalt = value
      End Set
      Get
        Return m_PasswordSalt
      End Get
    End Property

    ''' <summary>
    ''' Runs just before this object is written. It clears blank strings so that
    ''' EmitDefaultValue:=False drops them from the message. This changes the sending object itself,
    ''' which OnSerialized then repairs.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
      ' A whitespace-only value such as "   " becomes Nothing and is not sent, so the service
      ' receives an empty string, not the spaces.
      If String.IsNullOrWhiteSpace(m_Password) Then m_Password = Nothing
      If String.IsNullOrWhiteSpace(m_PasswordSalt) Then m_PasswordSalt = Nothing
    End Sub

    ''' <summary>
    ''' Runs only after serialization succeeds. It restores empty strings on the sender's copy so
    ''' callers keep seeing non-null values. Whitespace-only text is not restored; after a send it
    ''' reads as an empty string. If writing throws, this step is skipped and the fields stay
    ''' Nothing.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
      If m_Password Is Nothing Then m_Password = String.Empty
      If m_PasswordSalt Is Nothing Then m_PasswordSalt = String.Empty
    End Sub

    ''' <summary>
    ''' A member left out of the message leaves its field Nothing, because DataContractSerializer
    ''' runs no constructors or field initializers when it reads. This step turns those fields into
    ''' empty strings.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_Password Is Nothing Then m_Password = String.Empty
      If m_PasswordSalt Is Nothing Then m_PasswordSalt = String.Empty
    End Sub

  End Class


  <DataContract()> <KnownType(GetType(Ins.Password))>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' The whole Password object is sent, or it is omitted when Nothing. It gets no string
    ''' normalization here, so a missing one arrives as Nothing.
    ''' </summary>
    <DataMember(Name:="Password", EmitDefaultValue:=false)> _
    Private m_Password As Ins.Password
    '''<summary>
    '''A collection of attributes that encapsulate the hashed password, password hash type and password salt.
    '''</summary>
    Public Property Password As Ins.Password
      Set(value As Ins.Password)
        m_Password = value
      End Set
      Get
        Return m_Password
      End Get
    End Property

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As StreamingContext)
    End Sub

  End Class


  ''' <summary>
  ''' Diamond.Common.Services.Messages.SecurityService.HashPassword Request
  ''' </summary>
  <MessageContract(WrapperName:="HashPassword.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)
    '''<summary>
    '''A parameterless constructor is needed to support the invocation of the service from within JavaScript.
    '''</summary>
    Public Sub New()
      MyBase.New
    End Sub
  End Class


  ''' <summary>
  ''' Diamond.Common.Services.Messages.SecurityService.HashPassword Response
  ''' </summary>
  <MessageContract(WrapperName:="HashPassword.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
    '''<summary>
    '''A parameterless constructor is needed to support the invocation of the service from within JavaScript.
    '''</summary>
    Public Sub New()
      MyBase.New
    End Sub
  End Class

End Namespace


Namespace SecurityService.ChangeUserPassword

  ''' <summary>
  ''' Request to change a user's password, given the old password and the new one typed twice. Blank
  ''' strings are sent as absent and read back as empty.
  ''' </summary>
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="LoginName", EmitDefaultValue:=false)> _
    Private m_LoginName As String
    '''<summary>
    '''The LoginName for the User whose password is being changed.
    '''</summary>
    Public Property LoginName As String
      Set(value As String)
        m_LoginName = value
      End Set
      Get
        Return m_LoginName
      End Get
    End Property

    ''' <summary>
    ''' A UsersId of zero is not written, and the receiver reads zero either way.
    ''' </summary>
    <DataMember(Name:="UsersId", EmitDefaultValue:=false)> _
    Private m_UsersId As Integer
    '''<summary>
    '''The UsersId of the User whose password is being changed.
    '''</summary>
    Public Property UsersId As Integer
      Set(value As Integer)
        m_UsersId = value
      End Set
      Get
        Return m_UsersId
      End Get
    End Property

    <DataMember(Name:="OldPassword", EmitDefaultValue:=false)> _
    Private m_OldPassword As String
    '''<summary>
    '''The User's existing password. This value will correspond to this property's value
    '''passed to the VerifyUserPassword message.
    '''</summary>
    Public Property OldPassword As String
      Set(value As String)
        m_OldPassword = value
      End Set
      Get
        Return m_OldPassword
      End Get
    End Property

    <DataMember(Name:="NewPassword1", EmitDefaultValue:=False)> _
    Private m_NewPassword1 As String
    '''<summary>
    '''User's new password and the first of two attempts to enter the new password.
    '''</summary>
    Public Property NewPassword1 As String
      Set(value As String)
        m_NewPassword1 = value
      End Set
      Get
        Return m_NewPassword1
      End Get
    End Property

    <DataMember(Name:="NewPassword2", EmitDefaultValue:=false)> _
    Private m_NewPassword2 As String
    '''<summary>
    '''User's new password and the second of two attempts to enter the new password.
    '''It should match 'NewPassword1'.
    '''</summary>
    Public Property NewPassword2 As String
      Set(value As String)
        m_NewPassword2 = value
      End Set
      Get
        Return m_NewPassword2
      End Get
    End Property

    ''' <summary>
    ''' False is never sent. A missing member and an explicit False look the same to the receiver.
    ''' </summary>
    <DataMember(Name:="ForComposer", EmitDefaultValue:=false)> _
    Private m_ForComposer As Boolean
    '''<summary>
    '''Boolean indicating whether or not this change password request is be message is an integration call from composer web.
    '''</summary>
    Public Property ForComposer As Boolean
      Get
        Return Me.m_ForComposer
      End Get
      Set(value As Boolean)
        Me.m_ForComposer = value
      End Set
    End Property

    ''' <summary>
    ''' This auto-property takes its wire name from the property name. It is not handled by the
    ''' hooks below, so whitespace is sent as written and an absent token arrives as Nothing, not as
    ''' an empty string.
    ''' </summary>
    <DataMember(EmitDefaultValue:=false)> _
    Public Property TemporaryUserPasswordIntegrationToken As String

    ''' <summary>
    ''' Only the four password and login strings are cleared here. UsersId, ForComposer and the
    ''' token go out as they are.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
      If String.IsNullOrWhiteSpace(m_OldPassword) Then m_OldPassword = Nothing
      If String.IsNullOrWhiteSpace(m_NewPassword1) Then m_NewPassword1 = Nothing
      If String.IsNullOrWhiteSpace(m_NewPassword2) Then m_NewPassword2 = Nothing
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
      If m_LoginName Is Nothing Then m_LoginName = String.Empty
      If m_OldPassword Is Nothing Then m_OldPassword = String.Empty
      If m_NewPassword1 Is Nothing Then m_NewPassword1 = String.Empty
      If m_NewPassword2 Is Nothing Then m_NewPassword2 = String.Empty
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_LoginName Is Nothing Then m_LoginName = String.Empty
      If m_OldPassword Is Nothing Then m_OldPassword = String.Empty
      If m_NewPassword1 Is Nothing Then m_NewPassword1 = String.Empty
      If m_NewPassword2 Is Nothing Then m_NewPassword2 = String.Empty
    End Sub
  End Class


  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' False is omitted, so a reply with no Success member reads as False.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=false)> _
    Private m_Success As Boolean
    Public Property Success As Boolean
      Set(value As Boolean)
        m_Success = value
      End Set
      Get
        Return m_Success
      End Get
    End Property

  End Class

  ''' <summary>
  ''' Clients bind to the wrapper name, not to the class or namespace. Renaming it changes the wire
  ''' contract.
  ''' </summary>
  <MessageContract(WrapperName:="ChangeUserPassword.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
    Public Sub New()
      MyBase.New()
    End Sub
  End Class

  <MessageContract(WrapperName:="ChangeUserPassword.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
    Public Sub New()
      MyBase.New()
    End Sub
  End Class
End Namespace


Namespace SecurityService.CheckPasswordComplexity
  ''' <summary>
  ''' Request to check one candidate password against the complexity rules.
  ''' </summary>
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="NewPassword", EmitDefaultValue:=false)> _
    Private m_NewPassword As String
    '''<summary>
    '''User's new password entered as the first attempt.
    '''</summary>
    Public Property NewPassword As String
      Set(value As String)
        m_NewPassword = value
      End Set
      Get
        Return m_NewPassword
      End Get
    End Property

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_NewPassword) Then m_NewPassword = Nothing
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
      If m_NewPassword Is Nothing Then m_NewPassword = String.Empty
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_NewPassword Is Nothing Then m_NewPassword = String.Empty
    End Sub

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' False is not written, so a reply without this member reads as not valid.
    ''' </summary>
    <DataMember(Name:="PasswordIsValid", EmitDefaultValue:=false)> _
    Private m_PasswordIsValid As Boolean
    '''<summary>
    '''Boolean indicating whether or not the complexity requirements has been met.
    '''</summary>
    Public Property PasswordIsValid As Boolean
      Set(value As Boolean)
        m_PasswordIsValid = value
      End Set
      Get
        Return m_PasswordIsValid
      End Get
    End Property

  End Class

  <MessageContract(WrapperName:="CheckPasswordComplexity.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)
    Public Sub New()
      MyBase.New()
    End Sub
  End Class

  <MessageContract(WrapperName:="CheckPasswordComplexity.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
    Public Sub New()
      MyBase.New()
    End Sub
  End Class
End Namespace


Namespace SecurityService.DecryptMultipleItems
  ''' <summary>
  ''' Request carrying encrypted items to be decrypted. DataItem is declared as a known type so the
  ''' serializer accepts it inside the collection.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(DataItem))>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' A Nothing collection is left out. An empty collection is still written, and reading Items
    ''' before sending creates one.
    ''' </summary>
    <DataMember(Name:="Items", EmitDefaultValue:=False)>
    Private m_Items As InsCollection(Of DataItem)
    ''' <summary>
    ''' Never returns Nothing. After reading a message with no Items, the field stays Nothing until
    ''' this getter is first called.
    ''' </summary>
    Public ReadOnly Property Items As InsCollection(Of DataItem)
      Get
        If m_Items Is Nothing Then m_Items = New InsCollection(Of DataItem)()
        Return m_Items
      End Get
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

  ''' <summary>
  ''' Decrypted items returned to the caller. The same lazy getter means Items is never Nothing when
  ''' read.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(DataItem))>
  Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="Items", EmitDefaultValue:=False)>
    Private m_Items As InsCollection(Of DataItem)
    Public ReadOnly Property Items As InsCollection(Of DataItem)
      Get
        If m_Items Is Nothing Then m_Items = New InsCollection(Of DataItem)()
        Return m_Items
      End Get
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

  <MessageContract(WrapperName:="DecryptMultipleItems.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
    Public Sub New()
      MyBase.New()
    End Sub
  End Class

  <MessageContract(WrapperName:="DecryptMultipleItems.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
    Public Sub New()
      MyBase.New()
    End Sub
  End Class
End Namespace

Namespace SecurityService
  ''' <summary>
  ''' One value to encrypt or decrypt. The EncryptMultipleItems and DecryptMultipleItems messages
  ''' share this type in both directions.
  ''' </summary>
  <DataContract()>
  Public Class DataItem
    Inherits Ins.InsObject

    ''' <summary>
    ''' EncryptionId zero and the zero EncryptionKeyType value are omitted, and they read back as
    ''' zero.
    ''' </summary>
    <DataMember(Name:="EncryptionId", EmitDefaultValue:=False)>
    Private m_EncryptionId As Integer
    Public Property EncryptionId As Integer
      Get
        Return m_EncryptionId
      End Get
      Set(value As Integer)
        m_EncryptionId = value
      End Set
    End Property

    <DataMember(Name:="EncryptionKeyType", EmitDefaultValue:=False)>
    Private m_EncryptionKeyType As EncryptionKeyType
    Public Property EncryptionKeyType As EncryptionKeyType
      Get
        Return m_EncryptionKeyType
      End Get
      Set(value As EncryptionKeyType)
        m_EncryptionKeyType = value
      End Set
    End Property

    <DataMember(Name:="EncryptedText", EmitDefaultValue:=False)>
    Private m_EncryptedText As String
    Public Property EncryptedText As String
      Get
        Return m_EncryptedText
      End Get
      Set(value As String)
        m_EncryptedText = value
      End Set
    End Property

    ''' <summary>
    ''' PlainText and EncryptedText are cleared when blank before sending, and they arrive as empty
    ''' strings, never Nothing.
    ''' </summary>
    <DataMember(Name:="PlainText", EmitDefaultValue:=False)>
    Private m_PlainText As String
    Public Property PlainText As String
      Get
        Return m_PlainText
      End Get
      Set(value As String)
        m_PlainText = value
      End Set
    End Property

    <DataMember(Name:="DataType", EmitDefaultValue:=False)>
    Private m_DataType As DataElementType
    Public Property DataType As DataElementType
      Get
        Return m_DataType
      End Get
      Set(value As DataElementType)
        m_DataType = value
      End Set
    End Property

    <DataMember(Name:="UniqueIdentifier", EmitDefaultValue:=False)>
    Private m_UniqueIdentifier As String
    Public Property UniqueIdentifier As String
      Get
        Return m_UniqueIdentifier
      End Get
      Set(value As String)
        m_UniqueIdentifier = value
      End Set
    End Property

    ''' <summary>
    ''' A False AlwaysMask is not sent.
    ''' </summary>
    <DataMember(Name:="AlwaysMask", EmitDefaultValue:=False)>
    Private m_AlwaysMask As Boolean
    Public Property AlwaysMask As Boolean
      Get
        Return m_AlwaysMask
      End Get
      Set(value As Boolean)
        m_AlwaysMask = value
      End Set
    End Property

    ''' <summary>
    ''' EmitDefaultValue:=True writes False explicitly. This matters because a message without this
    ''' member deserializes to False, not True: the initializer below does not run on read.
    ''' </summary>
    <DataMember(Name:="CheckAuthority", EmitDefaultValue:=True)>
    Private m_CheckAuthority As Boolean = True
    Public Property CheckAuthority As Boolean
      Get
        Return m_CheckAuthority
      End Get
      Set(value As Boolean)
        m_CheckAuthority = value
      End Set
    End Property

    ''' <summary>
    ''' Only the three string fields are cleared. The enum, integer and boolean members go out
    ''' unchanged.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_EncryptedText) Then m_EncryptedText = Nothing
      If String.IsNullOrWhiteSpace(m_PlainText) Then m_PlainText = Nothing
      If String.IsNullOrWhiteSpace(m_UniqueIdentifier) Then m_UniqueIdentifier = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      If m_EncryptedText Is Nothing Then m_EncryptedText = String.Empty
      If m_PlainText Is Nothing Then m_PlainText = String.Empty
      If m_UniqueIdentifier Is Nothing Then m_UniqueIdentifier = String.Empty
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_EncryptedText Is Nothing Then m_EncryptedText = String.Empty
      If m_PlainText Is Nothing Then m_PlainText = String.Empty
      If m_UniqueIdentifier Is Nothing Then m_UniqueIdentifier = String.Empty
    End Sub

  End Class

End Namespace

Namespace SecurityService.DoesLoginAndDomainExist

  ''' <summary>
  ''' Request asking whether a login name and domain pair exists. Both strings are sent as absent
  ''' when blank and arrive as empty strings.
  ''' </summary>
  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="LoginName", EmitDefaultValue:=false)> _
    Private m_LoginName As String
    '''<summary>
    '''User's specified username
    '''</summary>
    Public Property LoginName As String
      Set(value As String)
        m_LoginName = value
      End Set
      Get
        Return m_LoginName
      End Get
    End Property

    <DataMember(Name:="LoginDomain", EmitDefaultValue:=false)> _
    Private m_LoginDomain As String
    '''<summary>
    '''User's iAgency specified domain
    '''</summary>
    Public Property LoginDomain As String
      Set(value As String)
        m_LoginDomain = value
      End Set
      Get
        Return m_LoginDomain
      End Get
    End Property

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
      If String.IsNullOrWhiteSpace(m_LoginDomain) Then m_LoginDomain = Nothing
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
      If m_LoginName Is Nothing Then m_LoginName = String.Empty
      If m_LoginDomain Is Nothing Then m_LoginDomain = String.Empty
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_LoginName Is Nothing Then m_LoginName = String.Empty
      If m_LoginDomain Is Nothing Then m_LoginDomain = String.Empty
    End Sub

  End Class

  ''' <summary>
  ''' Diamond.Common.Services.Messages.SecurityService.DoesLoginAndDomainExist Response
  ''' </summary>
  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' A missing Success member reads as False, the same as not found.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=false)> _
    Private m_Success As Boolean
    '''<summary>
    '''Boolean indicating whether or not the Login/Domain successfully found in the Users table.
    '''</summary>
    Public Property Success As Boolean
      Set(value As Boolean)
        m_Success = value
      End Set
      Get
        Return m_Success
      End Get
    End Property

  End Class


  ''' <summary>
  ''' Diamond.Common.Services.Messages.SecurityService.DoesLoginAndDomainExist Request 
  ''' </summary>
  <MessageContract(WrapperName:="DoesLoginAndDomainExist.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)
    '''<summary>
    '''A parameterless constructor is needed to support the invocation of the service from within JavaScript.
    '''</summary>
    Public Sub New()
      MyBase.New
    End Sub
  End Class


  ''' <summary>
  ''' Diamond.Common.Services.Messages.SecurityService.DoesLoginAndDomainExist Response
  ''' </summary>
  <MessageContract(WrapperName:="DoesLoginAndDomainExist.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
    '''<summary>
    '''A parameterless constructor is needed to support the invocation of the service from within JavaScript.
    '''</summary>
    Public Sub New()
      MyBase.New
    End Sub
  End Class

End Namespace


Namespace SecurityService.EncryptMultipleItems
  ''' <summary>
  ''' This is the same contract shape as DecryptMultipleItems, written with fully qualified
  ''' attribute names. The items are the shared DataItem type.
  ''' </summary>
  <System.Runtime.Serialization.DataContract()>
  <System.Runtime.Serialization.KnownType(GetType(DataItem))>
  Public Class RequestData
    Inherits RequestDataBase

    <System.Runtime.Serialization.DataMember(Name:="Items", EmitDefaultValue:=False)>
    Private m_Items As Common.Objects.InsCollection(Of DataItem)
    Public ReadOnly Property Items As Common.Objects.InsCollection(Of DataItem)
      Get
        If m_Items Is Nothing Then m_Items = New Common.Objects.InsCollection(Of DataItem)()
        Return m_Items
      End Get
    End Property

    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
    End Sub

    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
    End Sub

    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
    End Sub

  End Class

  <System.Runtime.Serialization.DataContract()>
  <System.Runtime.Serialization.KnownType(GetType(DataItem))>
  Public Class ResponseData
    Inherits ResponseDataBase

    <System.Runtime.Serialization.DataMember(Name:="Items", EmitDefaultValue:=False)>
    Private m_Items As Common.Objects.InsCollection(Of DataItem)
    ''' <summary>
    ''' Lazily created, so Items is never Nothing to callers even when the reply carried none.
    ''' </summary>
    Public ReadOnly Property Items As Common.Objects.InsCollection(Of DataItem)
      Get
        If m_Items Is Nothing Then m_Items = New Common.Objects.InsCollection(Of DataItem)()
        Return m_Items
      End Get
    End Property

    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
    End Sub

    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
    End Sub

    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
    End Sub

  End Class

  ''' <summary>
  ''' The wrapper name is the wire identity of this request. It must stay the same for existing
  ''' clients.
  ''' </summary>
  <System.ServiceModel.MessageContract(WrapperName:="EncryptMultipleItems.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
    Public Sub New()
      MyBase.New()
    End Sub
  End Class

  <System.ServiceModel.MessageContract(WrapperName:="EncryptMultipleItems.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
    Public Sub New()
      MyBase.New()
    End Sub
  End Class
End Namespace


Namespace SecurityService.GenerateTemporaryPassword
  ''' <summary>
  ''' 'Get Temporary Password | Request
  ''' </summary>
  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Login name of the user who needs a temporary password. A blank value is sent as absent and
    ''' read back as an empty string.
    ''' </summary>
    <DataMember(Name:="LoginName", EmitDefaultValue:=false)> _
    Private m_LoginName As String
    '''<summary>
    '''The LoginName for the User whose ForgotPassword service is being called.
    '''</summary>
    Public Property LoginName As String
      Set(value As String)
        m_LoginName = value
      End Set
      Get
        Return m_LoginName
      End Get
    End Property

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
      If m_LoginName Is Nothing Then m_LoginName = String.Empty
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_LoginName Is Nothing Then m_LoginName = String.Empty
    End Sub

  End Class

  ''' <summary>
  ''' 'Get Temporary Password | Response
  ''' </summary>
  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' A blank or missing temporary password reaches the caller as an empty string, not Nothing.
    ''' </summary>
    <DataMember(Name:="Password", EmitDefaultValue:=false)> _
    Private m_Password As String
    '''<summary>
    '''Temporary password value.
    '''</summary>
    Public Property Password As String
      Set(value As String)
        m_Password = value
      End Set
      Get
        Return m_Password
      End Get
    End Property

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_Password) Then m_Password = Nothing
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
      If m_Password Is Nothing Then m_Password = String.Empty
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_Password Is Nothing Then m_Password = String.Empty
    End Sub

  End Class
  ''' <summary>
  ''' Diamond.Common.Services.Messages.SecurityService.GetTemporaryPassword Request
  ''' </summary>
  <MessageContract(WrapperName:="GetTemporaryPassword.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)
    '''<summary>
    '''A parameterless constructor is needed to support the invocation of the service from within JavaScript.
    '''</summary>
    Public Sub New()
      ' The wrapper names on these classes are GetTemporaryPassword.Request and
      ' GetTemporaryPassword.Response, not the namespace name. Clients match on those wrapper
      ' names.
      MyBase.New
    End Sub
  End Class

  ''' <summary>
  ''' Diamond.Common.Services.Messages.SecurityService.GetTemporaryPassword Response
  ''' </summary>
  <MessageContract(WrapperName:="GetTemporaryPassword.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
    '''<summary>
    '''A parameterless constructor is needed to support the invocation of the service from within JavaScript.
    '''</summary>
    Public Sub New()
      MyBase.New
    End Sub
  End Class
End Namespace


Namespace SecurityService.GetUserRegistrationClientId
  ''' <summary>
  ''' GetUserRegistrationClientId Request
  ''' </summary>
  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' PolicyNumber, ZipCode and LastName are the only fields cleared when blank. The other strings
    ''' here are sent as written.
    ''' </summary>
    <DataMember(Name:="PolicyNumber", EmitDefaultValue:=false)> _
    Private m_PolicyNumber As String
    '''<summary>
    '''(Nullable) The PolicyNumber corresponding to the PolicyId which will used to get the ClientId
    '''</summary>
    Public Property PolicyNumber As String
      Set(value As String)
        m_PolicyNumber = value
      End Set
      Get
        Return m_PolicyNumber
      End Get
    End Property

    <DataMember(Name:="ZipCode", EmitDefaultValue:=false)> _
    Private m_ZipCode As String
    '''<summary>
    '''(Nullable) Used to confirm any of the following for retrieving the ClientId, if provided:
    '''The Client is employed at the business with this ZipCode
    '''Business is at a location that has this ZipCode
    '''The property to be insurance is located in this ZipCode
    '''The vehicle to be insured is garaged in this ZipCode
    ''' </summary>
    Public Property ZipCode As String
      Set(value As String)
        m_ZipCode = value
      End Set
      Get
        Return m_ZipCode
      End Get
    End Property

    ''' <summary>
    ''' False is omitted, and a missing member reads as False.
    ''' </summary>
    <DataMember(Name:="IncludeLastName", EmitDefaultValue:=false)> _
    Private m_IncludeLastName As Boolean
    Public Property IncludeLastName As Boolean
      Set(value As Boolean)
        m_IncludeLastName = value
      End Set
      Get
        Return m_IncludeLastName
      End Get
    End Property

    <DataMember(Name:="LastName", EmitDefaultValue:=false)> _
    Private m_LastName As String
    '''<summary>
    '''(Nullable) Used to confirm any of the following for retrieving the ClientId, if provided:
    '''Policy belongs to the Client with this LastName
    '''The Client is employed by this business
    '''The property with the policy was built or be purchased by this Client / LastName
    '''The vehicle with the policy is registered or financed by this Client / LastName
    ''' </summary>
    Public Property LastName As String
      Set(value As String)
        m_LastName = value
      End Set
      Get
        Return m_LastName
      End Get
    End Property

    <DataMember(Name:="IncludeBirthDate", EmitDefaultValue:=false)> _
    Private m_IncludeBirthDate As Boolean
    Public Property IncludeBirthDate As Boolean
      Set(value As Boolean)
        m_IncludeBirthDate = value
      End Set
      Get
        Return m_IncludeBirthDate
      End Get
    End Property

    <DataMember(Name:="AllowCommercialNamesToRegister", EmitDefaultValue:=false)> _
    Private m_AllowCommercialNamesToRegister As Boolean
    Public Property AllowCommercialNamesToRegister As Boolean
      Set(value As Boolean)
        m_AllowCommercialNamesToRegister = value
      End Set
      Get
        Return m_AllowCommercialNamesToRegister
      End Get
    End Property

    ''' <summary>
    ''' This auto-property's wire name is its property name. False is never written.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)>
    Public Property AllowExternalPoliciesToRegister As Boolean

    ''' <summary>
    ''' The data member name is the wire name, so it must stay as spelled. Only False is omitted, so
    ''' True is always written, and False is carried by absence. A missing member reads as False
    ''' because the True initializer does not run on deserialization.
    ''' </summary>
    <DataMember(Name:="AlllowExpiredCanceledPoliciesToRegister", EmitDefaultValue:=false)> _
    Private m_AlllowExpiredCanceledPoliciesToRegister As Boolean = true
    '''<summary>
    '''(Nullable) Flag used to allow users with expired or canceled policies to register
    ''' </summary>
    Public Property AlllowExpiredCanceledPoliciesToRegister As Boolean
      Set(value As Boolean)
        m_AlllowExpiredCanceledPoliciesToRegister = value
      End Set
      Get
        Return m_AlllowExpiredCanceledPoliciesToRegister
      End Get
    End Property

    ''' <summary>
    ''' The initial value differs from the Date default, so it is written unless the caller sets
    ''' Date.MinValue. If BirthDate is absent, the receiver gets Date.MinValue, not this initial
    ''' value.
    ''' </summary>
    <DataMember(Name:="BirthDate", EmitDefaultValue:=false)> _
    Private m_BirthDate As Date = New Date(567709344000000000)
    '''<summary>
    '''(Nullable) Used to confirm any of the following for retrieving the ClientId, if provided:
    '''Matches the business president’s birth date as entered on the page
    ''' </summary>
    Public Property BirthDate As Date
      Set(value As Date)
        m_BirthDate = value
      End Set
      Get
        Return m_BirthDate
      End Get
    End Property

    ''' <summary>
    ''' A CompanyId of zero is not written.
    ''' </summary>
    <DataMember(Name:="CompanyId", EmitDefaultValue:=false)> _
    Private m_CompanyId As Integer
    Public Property CompanyId As Integer
      Set(value As Integer)
        m_CompanyId = value
      End Set
      Get
        Return m_CompanyId
      End Get
    End Property

    ''' <summary>
    ''' This field is not normalized. Whitespace is sent as written, and an absent address arrives
    ''' as Nothing.
    ''' </summary>
    <DataMember(Name:="ForgotPasswordEmailAddress", EmitDefaultValue:=false)> _
    Private m_ForgotPasswordEmailAddress As String
    Public Property ForgotPasswordEmailAddress As String
      Set(value As String)
        m_ForgotPasswordEmailAddress = value
      End Set
      Get
        Return m_ForgotPasswordEmailAddress
      End Get
    End Property

    <DataMember(Name:="DisplayMessageForCancelledPolicies", EmitDefaultValue:=false)> _
    Private m_DisplayMessageForCancelledPolicies As Boolean
    '''<summary>
    '''Used from Portal side to display customized message when cancelled policies are allowed to register on any of the self service modules.
    ''' </summary>
    Public Property DisplayMessageForCancelledPolicies As Boolean
      Set(value As Boolean)
        m_DisplayMessageForCancelledPolicies = value
      End Set
      Get
        Return m_DisplayMessageForCancelledPolicies
      End Get
    End Property

    ''' <summary>
    ''' IncludeLastName and IncludeBirthDate go out unchanged. They are separate from whether
    ''' LastName or BirthDate hold values.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
      If String.IsNullOrWhiteSpace(m_ZipCode) Then m_ZipCode = Nothing
      If String.IsNullOrWhiteSpace(m_LastName) Then m_LastName = Nothing
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
      If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
      If m_ZipCode Is Nothing Then m_ZipCode = String.Empty
      If m_LastName Is Nothing Then m_LastName = String.Empty
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
      If m_ZipCode Is Nothing Then m_ZipCode = String.Empty
      If m_LastName Is Nothing Then m_LastName = String.Empty
    End Sub

  End Class

  ''' <summary>
  ''' GetUserRegistrationClientId Response
  ''' </summary>
  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' A zero ClientId is not written and reads back as zero.
    ''' </summary>
    <DataMember(Name:="ClientId", EmitDefaultValue:=false)> _
    Private m_ClientId As Integer
    '''<summary>
    '''The ClientId retrieved, if one was found
    '''</summary>
    Public Property ClientId As Integer
      Set(value As Integer)
        m_ClientId = value
      End Set
      Get
        Return m_ClientId
      End Get
    End Property

    ''' <summary>
    ''' A zero PolicyId is likewise omitted and reads back as zero.
    ''' </summary>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=false)> _
    Private m_PolicyId As Integer
    '''<summary>
    '''The LastExpiredCanceledPolicyId retrieved, if one was found
    '''</summary>
    Public Property PolicyId As Integer
      Set(value As Integer)
        m_PolicyId = value
      End Set
      Get
        Return m_PolicyId
      End Get
    End Property

    ''' <summary>
    ''' False is omitted, so a reply with no Success member reads as a failed match.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=false)> _
    Private m_Success As Boolean
    '''<summary>
    '''This is false when Something input values cannot be mapped to a user_account
    '''Ex: The user enters a Policy Number and LastName that is in the PortalAddress table but cannot match that pair to a client
    '''</summary>
    Public Property Success As Boolean
      Set(value As Boolean)
        m_Success = value
      End Set
      Get
        Return m_Success
      End Get
    End Property

  End Class

  ''' <summary>
  ''' GetUserRegistrationClientId Request
  ''' </summary>
  <MessageContract(WrapperName:="GetUserRegistrationClientId.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)
    '''<summary>
    '''A parameterless constructor is needed to support the invocation of the service from within JavaScript.
    '''</summary>
    Public Sub New()
      MyBase.New
    End Sub
  End Class

  ''' <summary>
  ''' GetUserRegistrationClientId Response
  ''' </summary>
  <MessageContract(WrapperName:="GetUserRegistrationClientId.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
    '''<summary>
    '''A parameterless constructor is needed to support the invocation of the service from within JavaScript.
    '''</summary>
    Public Sub New()
      MyBase.New
    End Sub
  End Class
End Namespace

Namespace SecurityService.LoadPasswordPolicy
  ''' <summary>
  ''' Carries only the members of RequestDataBase. The policy to load is not chosen by any field
  ''' here.
  ''' </summary>
  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' Omitted when Nothing, and the receiver then gets Nothing, not an empty policy.
    ''' </summary>
    <DataMember(Name:="PasswordPolicy", EmitDefaultValue:=false)> _
    Private m_PasswordPolicy As Ins.PasswordPolicy
    Public Property PasswordPolicy As Ins.PasswordPolicy
      Set(value As Ins.PasswordPolicy)
        m_PasswordPolicy = value
      End Set
      Get
        Return m_PasswordPolicy
      End Get
    End Property

  End Class
End Namespace
