Imports Diamond.Common.Services.Messages
Imports System.Runtime.Serialization
Imports System.Runtime.Remoting.Messaging

Namespace Global.Diamond.Common.Services
#Region "Class DiamondSecurityToken"

''' <summary>
''' Contains the Diamond Security Token. We moved the class from 
''' Diamond.Business.Common.Security.DiamondSecurityToken.vb 
''' </summary>
''' <remarks></remarks>
<Serializable(),
 DataContract()>
Public Class DiamondSecurityToken
  Inherits Objects.InsObject
  Implements ILogicalThreadAffinative

#Region "Properties"

#Region "Id"
  ' Global attribute to identify object within data store
  ''' <summary>
  ''' Gets the Id used as primary key for the Diamond Security Token.
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public ReadOnly Property Id() As String
    Get
      ' An id missing from the serialized data comes back as an empty string rather than Nothing.
      Return m_Id
    End Get
  End Property
#End Region

#Region "DiamUserId"
  ''' <summary>
  ''' Gets the unique user identifier.
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public ReadOnly Property DiamUserId() As Integer
    Get
      Return m_DiamUserId
    End Get

  End Property
#End Region

#Region "UserTypeId"
  ''' <summary>
  ''' Gets the <see cref="DiamUserType">user type</see>.
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public ReadOnly Property UserTypeId() As Integer
    Get
      Return m_UserTypeId
    End Get
  End Property
#End Region

#Region "UserCategoryId"
  ''' <summary>
  ''' Gets the <see cref="UserCategory">user category</see>.
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public ReadOnly Property UserCategoryId() As Integer
    Get
      Return m_UserCategoryId
    End Get
  End Property
#End Region

#Region "DigitalSignature"
  ''' <summary>
  ''' Gets/sets the Diamond <see cref="Crypto.DiamondSigner">digital signature
  ''' </see> used to validate the Diamond Trusted Security Token.
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Property DigitalSignature() As String
    Get
      Return m_DigitalSignature
    End Get
    Set(ByVal Value As String)
      ' This is the only settable member. No constructor assigns it, so it stays Nothing until set
      ' here.
      m_DigitalSignature = Value
    End Set
  End Property
#End Region

#Region "ValidFrom"
  ''' <summary>
  ''' Gets the security token valid from date.
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public ReadOnly Property ValidFrom() As DateTime
    Get
      ' DateTime.MinValue is the default, so a token with no start date leaves ValidFrom out when
      ' serialized and reads it back as MinValue.
      Return m_ValidFrom
    End Get
  End Property
#End Region

#Region "ValidTo"
  ''' <summary>
  ''' Gets the security token valid to date.
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public ReadOnly Property ValidTo() As DateTime
    Get
      ' A ValidTo of DateTime.MaxValue is still written, because only the default value is left
      ' out.
      Return m_ValidTo
    End Get
  End Property
#End Region


#Region "BusinessInterfaceSource"
  ''' <summary>
  ''' Gets the <see cref="Enums.Security.BusinessInterfaceSourceType">business 
  ''' interface source</see>.
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public ReadOnly Property BusinessInterfaceSourceId() _
      As Enums.Security.BusinessInterfaceSourceType
    Get
      Return m_BusinessInterfaceSourceId
    End Get
  End Property
#End Region

#End Region

#Region "Variables"

  ''' <summary>The id for the security token.  This can be a reference point to a token persisted to the database.</summary>
  <DataMember(Name:="Id", EmitDefaultValue:=False)>
  Private m_Id As String

  ''' <summary>The user id.</summary>
  <DataMember(Name:="DiamUserId", EmitDefaultValue:=False)>
  Private m_DiamUserId As Integer

  ''' <summary>The type of user.  External users may have fewer rights than internal users.</summary>
  <DataMember(Name:="UserTypeId", EmitDefaultValue:=False)>
  Private m_UserTypeId As Integer

  ''' <summary>
  ''' Specifies which user group the user is being assigned to (e.g. Agent, Adjuster, etc.).
  ''' </summary>
  <DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)>
  Private m_UserCategoryId As Integer

  ''' <summary>The human digital signature.  This may be used to confirm the appropriate user is interacting with the system.</summary>
  <DataMember(Name:="DigitalSignature", EmitDefaultValue:=False)>
  Private m_DigitalSignature As String

  ''' <summary>The date from which the token is valid.  Set to DateTime.Min if not needed.</summary>
  <DataMember(Name:="ValidFrom", EmitDefaultValue:=False)>
  Private m_ValidFrom As DateTime

  ''' <summary>The date until which the token is valid.  Set to DateTime.Max if not needed.</summary>
  <DataMember(Name:="ValidTo", EmitDefaultValue:=False)>
  Private m_ValidTo As DateTime

  ''' <summary>This represents the outside interface through which this call comes in.</summary>
  <DataMember(Name:="BusinessInterfaceSourceId", EmitDefaultValue:=False)>
  Private m_BusinessInterfaceSourceId As Enums.Security.BusinessInterfaceSourceType

#End Region

#Region "Constructor"

  ''' <summary>
  ''' Default constructor.
  ''' </summary>
  Public Sub New()

  End Sub

  ''' <summary>
  ''' Constructor with rights to claims info.
  ''' </summary>
  ''' <param name="id"></param>
  ''' <param name="diamUserId"></param>
  ''' <param name="userTypeId"></param>
  ''' <param name="userCategoryId"></param>
  Public Sub New(ByVal id As String, ByVal diamUserId As Integer, ByVal userTypeId As Integer, ByVal userCategoryId As Integer, ByVal validFrom As DateTime, ByVal validTo As DateTime)
    ' No source interface is given, so BusinessInterfaceSourceType.NotAssigned is recorded.
    Me.New(id, diamUserId, userTypeId, userCategoryId, validFrom, validTo, Enums.Security.BusinessInterfaceSourceType.NotAssigned)

  End Sub

  ''' <summary>
  ''' Constructor without rights to claims info.
  ''' </summary>
  ''' <param name="id"></param>
  ''' <param name="diamUserId"></param>
  ''' <param name="userTypeId"></param>
  Public Sub New(ByVal id As String, ByVal diamUserId As Integer, ByVal userTypeId As Integer, ByVal validFrom As DateTime, ByVal validTo As DateTime)
    ' Without a category, this chain ends with UserCategoryId 0, a value EmitDefaultValue leaves
    ' out when serializing.
    Me.New(id, diamUserId, userTypeId, validFrom, validTo, Enums.Security.BusinessInterfaceSourceType.NotAssigned)

  End Sub

  ''' <summary>
  ''' Constructor without rights to claims info.
  ''' </summary>
  ''' <param name="id"></param>
  ''' <param name="diamUserId"></param>
  ''' <param name="userTypeId"></param>
  Public Sub New(ByVal id As String, ByVal diamUserId As Integer, ByVal userTypeId As Integer, ByVal validFrom As DateTime, ByVal validTo As DateTime, ByVal businessInterfaceSourceId As Enums.Security.BusinessInterfaceSourceType)
    ' UserCategoryId is fixed at 0 here.
    Me.New(id, diamUserId, userTypeId, 0, validFrom, validTo, businessInterfaceSourceId)

  End Sub

  ''' <summary>
  ''' Constructor with rights to claims info.
  ''' </summary>
  ''' <param name="id"></param>
  ''' <param name="diamUserId"></param>
  ''' <param name="userTypeId"></param>
  ''' <param name="userCategoryId"></param>
  ''' <param name="validFrom"></param>
  ''' <param name="validTo"></param>
  ''' <param name="businessInterfaceSourceId"></param>
  ''' <remarks></remarks>
  Public Sub New(ByVal id As String, ByVal diamUserId As Integer, ByVal userTypeId As Integer, ByVal userCategoryId As Integer, ByVal validFrom As DateTime, ByVal validTo As DateTime, ByVal businessInterfaceSourceId As Enums.Security.BusinessInterfaceSourceType)

    'Load the objects constructed private attributes.
    m_Id = id
    m_DiamUserId = diamUserId
    m_UserTypeId = userTypeId
    m_UserCategoryId = userCategoryId
    m_ValidFrom = validFrom
    m_ValidTo = validTo
    m_BusinessInterfaceSourceId = businessInterfaceSourceId

  End Sub

#End Region

#Region "Serialization"

  ''' <summary>
  ''' Clears an empty id before serializing.
  ''' </summary>
  ''' <param name="context">The streaming context.</param>
  <OnSerializing()>
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    ' EmitDefaultValue False leaves out only Nothing, so a blank id is turned into Nothing to keep
    ' it off the wire; e.g. "  " is not written.
    If String.IsNullOrWhiteSpace(m_Id) Then m_Id = Nothing
  End Sub

  ''' <summary>
  ''' Restores an empty id after serializing.
  ''' </summary>
  ''' <param name="context">The streaming context.</param>
  <OnSerialized()>
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    ' Puts the in-memory object back to an empty string. A whitespace-only id therefore becomes an
    ' empty string after serialization, not its earlier value.
    If m_Id Is Nothing Then m_Id = String.Empty
  End Sub

  ''' <summary>
  ''' Restores an empty id after deserializing.
  ''' </summary>
  ''' <param name="context">The streaming context.</param>
  <OnDeserialized()>
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    ' An id omitted from the stream deserializes as Nothing; this makes it empty, matching the
    ' sender's side.
    If m_Id Is Nothing Then m_Id = String.Empty
  End Sub

#End Region


End Class

#End Region
End Namespace
