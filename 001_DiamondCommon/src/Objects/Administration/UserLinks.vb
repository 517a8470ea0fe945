' Defines serializable data objects for user links to agencies, employees and clients, for user
' authority rows, and for report rows with their lob links, report level links and versions. Each
' class puts two attributes on the same protected field: a DataField naming a database column and
' a DataMember naming the serialized member. Where a class has a DataTable attribute, it names the
' connection, the table and a list of columns. Writable properties pass the field, the new value,
' the property name and True to the base class's SetFieldValue rather than assigning the field,
' except CompanyId and SelectedAgencyProducers. Every DataMember sets EmitDefaultValue to False,
' so a value of zero, False or Nothing is left out of serialized output. The classes with
' serialization callbacks use them to turn blank text into Nothing before writing, and back into
' String.Empty afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Lookup

Namespace Objects.Administration
''' <summary>
''' Shared base for the agency, employee and client link classes. It holds the users_id column that
''' each of them carries, and a UserCategory that each subclass overrides with a fixed value.
''' </summary>
< _
 Serializable(), _
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class UserLinkBase
   Inherits InsObject
#Region "Fields"
   ''' <summary>
   ''' Because EmitDefaultValue is False, a UsersID of 0 is not written, and an omitted member
   ''' deserializes as 0.
   ''' </summary>
   <DataField("users_id")> _
   <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
   Protected m_UsersID As Integer
#End Region
#Region "Constuctor"
#End Region
#Region "Properties"
   Public Property UsersID() As Integer
      Get
         Return m_UsersID
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_UsersID, value, "UsersID", True)
      End Set
   End Property
   ''' <summary>
   ''' With no body, this is an auto-implemented read-only property, and nothing in the base assigns
   ''' it. A plain UserLinkBase therefore reports the enum's default value, while each subclass
   ''' overrides it with a constant. It has neither DataField nor DataMember, so it is not one of
   ''' the stored or serialized members.
   ''' </summary>
   Public Overridable ReadOnly Property UserCategory As UserCategory

#End Region
End Class
< _
 Serializable(), _
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
 DataTable("Connection_Company", "UserAgencyLink", Nothing, "users_id", "agency_id"), _
 KnownType(GetType(GetProducersByAgency))> _
Partial Public Class UserAgencyLink
   Inherits UserLinkBase
#Region "Fields"
   ''' <summary>
   ''' agency_id and users_id are the two columns the DataTable attribute lists after the
   ''' UserAgencyLink table name. The KnownType attribute on the class lets the serializer accept
   ''' GetProducersByAgency items inside SelectedAgencyProducers.
   ''' </summary>
   <DataField("agency_id")> _
   <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
   Protected m_AgencyId As Integer

   ''' <summary>
   ''' This field is typed as the UserAgencyRelationType enum rather than Integer. An enum value
   ''' whose underlying number is 0 is omitted from output like any other default.
   ''' </summary>
   <DataField("useragencyrelationtype_id")> _
   <DataMember(Name:="UserAgencyRelationTypeId", EmitDefaultValue:=False)> _
   Protected m_UserAgencyRelationTypeId As UserAgencyRelationType

   <DataField("is_agency_admin")> _
   <DataMember(Name:="IsAgencyAdministrator", EmitDefaultValue:=False)> _
   Protected m_isAgencyAdmin As Boolean

   ''' <summary>
   ''' FromAgencyGroup, AgencyName and AgencyCode expose only getters. Outside this class and its
   ''' subclasses, these three fields change only through deserialization or through whatever fills
   ''' fields from their DataField columns.
   ''' </summary>
   <DataField("fromagencygroup", True)> _
   <DataMember(Name:="FromAgencyGroup", EmitDefaultValue:=False)> _
   Protected m_FromAgencyGroup As Boolean

   <DataField("commercial_name1", True)> _
   <DataMember(Name:="AgencyName", EmitDefaultValue:=False)> _
   Protected m_AgencyName As String

   <DataField("code", True)> _
   <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> _
   Protected m_AgencyCode As String
   ''' <summary>
   ''' This member has a DataMember but no DataField. It is serialized, but no column is named for
   ''' it, and when it is Nothing it is omitted from output.
   ''' </summary>
   <DataMember(Name:="SelectedAgencyProducers", EmitDefaultValue:=False)>
   Private m_SelectedAgencyProducers As InsCollection(Of GetProducersByAgency)
#End Region
#Region "Constuctor"
#End Region
#Region "Properties"
   ''' <summary>
   ''' Agency links always report UserCategory_Agency, whatever their field values are.
   ''' </summary>
   Public Overrides ReadOnly Property UserCategory As UserCategory
      Get
         Return UserCategory.UserCategory_Agency
      End Get
   End Property
   Public Property AgencyId() As Integer
      Get
         Return m_AgencyId
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_AgencyId, value, "AgencyId", True)
      End Set
   End Property
   Public Property UserAgencyRelationTypeId() As UserAgencyRelationType
      Get
         Return m_UserAgencyRelationTypeId
      End Get
      Set(ByVal value As UserAgencyRelationType)
         SetFieldValue(Of UserAgencyRelationType)(m_UserAgencyRelationTypeId, value, "UserAgencyRelationTypeId", True)
      End Set
   End Property
   Public Property IsAgencyAdministrator() As Boolean
      Get
         Return m_isAgencyAdmin
      End Get
      Set(ByVal value As Boolean)
         SetFieldValue(Of Boolean)(m_isAgencyAdmin, value, "IsAgencyAdministrator", True)
      End Set
   End Property
   ''' <summary>
   ''' This field describes if this entry comes from agency groups
   ''' </summary>
   Public ReadOnly Property FromAgencyGroup() As Boolean
      Get
         Return m_FromAgencyGroup
      End Get
   End Property
   Public ReadOnly Property AgencyName() As String
      Get
         Return m_AgencyName
      End Get
   End Property
   Public ReadOnly Property AgencyCode() As String
      Get
         Return m_AgencyCode
      End Get
   End Property
   ''' <summary>
   ''' When the field is Nothing, the getter creates an empty collection, so reading the property
   ''' never returns Nothing. For example, after deserializing a message that omitted
   ''' SelectedAgencyProducers, the field is Nothing, and the first read replaces it with a new
   ''' empty InsCollection. Once created, that empty collection is no longer the default value, so
   ''' the next serialization writes it instead of omitting it.
   ''' </summary>
   Public Property SelectedAgencyProducers() As InsCollection(Of GetProducersByAgency)
      Get
         If m_SelectedAgencyProducers Is Nothing Then m_SelectedAgencyProducers = New InsCollection(Of GetProducersByAgency)
         Return m_SelectedAgencyProducers
      End Get
      Set(ByVal value As InsCollection(Of GetProducersByAgency))
         ' Unlike the other setters here, this one calls SetFieldValue2. If Nothing is stored, the
         ' next read of the getter creates a fresh empty collection again.
         SetFieldValue2(Of InsCollection(Of GetProducersByAgency))(m_SelectedAgencyProducers, value, "SelectedAgencyProducers", True)
      End Set
   End Property

#End Region
End Class
''' <summary>
''' Links a user to an employee through users_id and employee_id, the two columns listed for the
''' UserEmployeeLink table. Its category is fixed to UserCategory_Employee.
''' </summary>
< _
 Serializable(), _
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
 DataTable("Connection_Company", "UserEmployeeLink", Nothing, "users_id", "employee_id")> _
Public Class UserEmployeeLink
   Inherits UserLinkBase
#Region "Fields"
   <DataField("employee_id")> _
   <DataMember(Name:="EmployeeId", EmitDefaultValue:=False)> _
   Protected m_EmployeeId As Integer
#End Region
#Region "Constuctor"
#End Region
#Region "Properties"
   Public Overrides ReadOnly Property UserCategory As UserCategory
      Get
         ' The Enums qualifier names the enum type explicitly, because inside this class
         ' UserCategory is also the name of the property being defined.
         Return Enums.UserCategory.UserCategory_Employee
      End Get
   End Property
   Public Property EmployeeId() As Integer
      Get
         Return m_EmployeeId
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_EmployeeId, value, "EmployeeId", True)
      End Set
   End Property
#End Region
End Class
''' <summary>
''' Links a user to a client through users_id and client_id, the two columns listed for the
''' UserClientLink table. Its category is fixed to UserCategory_Client.
''' </summary>
< _
 Serializable(), _
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
 DataTable("Connection_Company", "UserClientLink", Nothing, "users_id", "client_id")> _
Public Class UserClientLink
   Inherits UserLinkBase
#Region "Fields"
   <DataField("client_id")> _
   <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
   Protected m_ClientId As Integer
#End Region
#Region "Constuctor"
#End Region
#Region "Properties"
   Public Overrides ReadOnly Property UserCategory As UserCategory
      Get
         ' As in the employee link, the Enums qualifier separates the enum type from the property
         ' of the same name.
         Return Enums.UserCategory.UserCategory_Client
      End Get
   End Property
   Public Property ClientId() As Integer
      Get
         Return m_ClientId
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_ClientId, value, "ClientId", True)
      End Set
   End Property
#End Region
End Class
''' <summary>
''' Holds one authority entry for a user, with its amount, group, description, definition and two
''' flags. Unlike the link and UsersAuthority classes, it has no DataTable attribute. Its user
''' column is user_id rather than users_id.
''' </summary>
< _
 Serializable(), _
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class UsersAllAuthorities
   Inherits InsObject

#Region "Fields"

   <DataField("user_id")> _
   <DataMember(Name:="UserID", EmitDefaultValue:=False)> _
   Protected m_UserID As Integer

   <DataField("usertype_id")> _
   <DataMember(Name:="UserTypeID", EmitDefaultValue:=False)> _
   Protected m_UserTypeID As Integer

   <DataField("amount")> _
   <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
   Protected m_Amount As Decimal

   ''' <summary>
   ''' The serialized name authorityid is lower case and differs from the property name AuthorityID.
   ''' Data contract member names are case sensitive, so a payload must use authorityid exactly.
   ''' </summary>
   <DataField("authority_id")> _
   <DataMember(Name:="authorityid", EmitDefaultValue:=False)> _
   Protected m_AuthorityID As Integer


   <DataField("authoritygroup_id")> _
   <DataMember(Name:="AuthorityGroupID", EmitDefaultValue:=False)> _
   Protected m_AuthorityGroupID As Integer

   <DataField("description")> _
   <DataMember(Name:="Description", EmitDefaultValue:=False)> _
   Protected m_Description As String

   ''' <summary>
   ''' AmountFlag and Cselected are Booleans, so a False value is never written and reads back as
   ''' False when absent.
   ''' </summary>
   <DataField("amountflag")> _
   <DataMember(Name:="AmountFlag", EmitDefaultValue:=False)> _
   Protected m_AmountFlag As Boolean

   <DataField("cselected")> _
   <DataMember(Name:="Cselected", EmitDefaultValue:=False)> _
   Protected m_Cselected As Boolean

#End Region

#Region "Constructor"
   ''' <summary>
   ''' Cselected starts False when the object is constructed. Deserialization with the data contract
   ''' serializer does not run this constructor, so a deserialized instance has False only because
   ''' an omitted Boolean member keeps its default.
   ''' </summary>
   Public Sub New()
      m_Cselected = False
   End Sub
#End Region
   ''' <summary>
   ''' Definition reads the authority_definition column. The serialization callbacks below normalize
   ''' it together with Description.
   ''' </summary>
   <DataField("authority_definition", True)> _
   <DataMember(Name:="Definition", EmitDefaultValue:=False)> _
   Protected m_Definition As String

#Region "Properties"

   Public Property UserID() As Integer
      Get
         Return m_UserID
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_UserID, value, "UserID", True)
      End Set
   End Property
   Public Property UserTypeID() As Integer
      Get
         Return m_UserTypeID
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_UserTypeID, value, "UserTypeID", True)
      End Set
   End Property
   Public Property Amount() As Decimal
      Get
         Return m_Amount
      End Get
      Set(ByVal value As Decimal)
         SetFieldValue(Of Decimal)(m_Amount, value, "Amount", True)
      End Set
   End Property
   Public Property AuthorityID() As Integer
      Get
         Return m_AuthorityID
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_AuthorityID, value, "AuthorityID", True)
      End Set
   End Property
   Public Property AuthorityGroupID() As Integer
      Get
         Return m_AuthorityGroupID
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_AuthorityGroupID, value, "AuthorityGroupID", True)
      End Set
   End Property

   Public Property Description() As String
      Get
         Return m_Description
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_Description, value, "Description", True)
      End Set
   End Property

   Public Property AmountFlag() As Boolean
      Get
         Return m_AmountFlag
      End Get
      Set(ByVal value As Boolean)
         SetFieldValue(Of Boolean)(m_AmountFlag, value, "AmountFlag", True)
      End Set
   End Property

   Public Property Cselected() As Boolean
      Get
         Return m_Cselected
      End Get
      Set(ByVal value As Boolean)
         SetFieldValue(Of Boolean)(m_Cselected, value, "Cselected", True)
      End Set
   End Property

   Public Property Definition() As String
      Get
         Return m_Definition
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_Definition, value, "Definition", True)
      End Set
   End Property

#End Region

#Region "Serialization"
   ''' <summary>
   ''' Runs just before the serializer writes the object. Description and Definition are set to
   ''' Nothing when they are null, empty or whitespace, so EmitDefaultValue drops them instead of
   ''' writing blank text. For example, a Description of three spaces becomes Nothing, and no
   ''' Description member is written.
   ''' </summary>
   <OnSerializing()> _
   Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
      If String.IsNullOrWhiteSpace(m_Definition) Then m_Definition = Nothing
   End Sub
   ''' <summary>
   ''' Runs after writing and puts String.Empty back into either field left Nothing. The original
   ''' whitespace is not restored, so a Description of three spaces ends as String.Empty on the live
   ''' object.
   ''' </summary>
   <OnSerialized()> _
   Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If m_Description Is Nothing Then m_Description = String.Empty
      If m_Definition Is Nothing Then m_Definition = String.Empty
   End Sub
   ''' <summary>
   ''' Omitted string members arrive as Nothing after deserialization. This turns them into
   ''' String.Empty, so right after deserializing, Description and Definition are never Nothing.
   ''' </summary>
   <OnDeserialized()> _
   Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If m_Description Is Nothing Then m_Description = String.Empty
      If m_Definition Is Nothing Then m_Definition = String.Empty
   End Sub
#End Region

End Class
''' <summary>
''' Row of the UsersAuthority table. Its DataTable attribute lists four columns: users_id,
''' userscompanybranchdeptusertype_id, authoritygroup_id and authority_id. Each of them has a
''' settable field below. The three description and definition strings go through the same
''' blank-to-Nothing serialization callbacks as the other classes.
''' </summary>
<Serializable(),
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
 DataTable("Connection_Company", "UsersAuthority", Nothing, "users_id", "userscompanybranchdeptusertype_id", "authoritygroup_id", "authority_id")>
Public Class UsersAuthority
   Inherits InsObject

#Region "Fields"
   ''' <summary>
   ''' CompanyId is the only Private field in this class, so subclasses cannot reach it directly and
   ''' must use the property.
   ''' </summary>
   <DataField("company_id", True)> _
   <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
    Private m_CompanyId As Integer
   <DataField("users_id")> _
   <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
   Protected m_UsersId As Integer
   <DataField("userscompanybranchdeptusertype_id")> _
   <DataMember(Name:="UsersCompanyBranchDeptUserTypeId", EmitDefaultValue:=False)> _
   Protected m_UsersCompanyBranchDeptUserTypeId As Integer
   <DataField("authoritygroup_id")> _
   <DataMember(Name:="AuthorityGroupId", EmitDefaultValue:=False)> _
   Protected m_AuthorityGroupId As Integer
   <DataField("authority_id")> _
   <DataMember(Name:="AuthorityId", EmitDefaultValue:=False)> _
   Protected m_AuthorityId As Integer
   <DataField("amount")> _
   <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
   Protected m_Amount As Decimal
   ''' <summary>
   ''' The user category is held here as a plain Integer, not as the UserCategory enum that the link
   ''' classes return.
   ''' </summary>
   <DataField("usercategory_id", True)> _
   <DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)> _
   Protected m_UserCategoryId As Integer
   <DataField("active", True)> _
   <DataMember(Name:="Active", EmitDefaultValue:=False)> _
   Protected m_Active As Boolean
   <DataField("authority_description", True)> _
   <DataMember(Name:="AuthorityDescription", EmitDefaultValue:=False)> _
   Protected m_AuthorityDescription As String
   <DataField("authoritygroup_description", True)> _
   <DataMember(Name:="AuthorityGroupDescription", EmitDefaultValue:=False)> _
   Protected m_AuthorityGroupDescription As String
   <DataField("authority_definition", True)> _
   <DataMember(Name:="Definition", EmitDefaultValue:=False)> _
   Protected m_Definition As String
#End Region

#Region "Constructor"
#End Region

#Region "Properties"
   Public Property CompanyId() As Integer
      Get
         Return m_CompanyId
      End Get
      Set(value As Integer)
         ' This setter assigns the field directly instead of calling SetFieldValue with the
         ' property name. Whatever SetFieldValue does for the other properties is therefore not
         ' done when CompanyId changes.
         m_CompanyId = value
      End Set
   End Property
   Public Property UsersId() As Integer
      Get
         Return m_UsersId
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_UsersId, value, "UsersId", True)
      End Set
   End Property
   Public Property UsersCompanyBranchDeptUserTypeId() As Integer
      Get
         Return m_UsersCompanyBranchDeptUserTypeId
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_UsersCompanyBranchDeptUserTypeId, value, "UsersCompanyBranchDeptUserTypeId", True)
      End Set
   End Property
   Public Property AuthorityGroupId() As Integer
      Get
         Return m_AuthorityGroupId
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_AuthorityGroupId, value, "AuthorityGroupId", True)
      End Set
   End Property
   Public Property AuthorityId() As Integer
      Get
         Return m_AuthorityId
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_AuthorityId, value, "AuthorityId", True)
      End Set
   End Property
   Public Property Amount() As Decimal
      Get
         Return m_Amount
      End Get
      Set(ByVal value As Decimal)
         SetFieldValue(Of Decimal)(m_Amount, value, "Amount", True)
      End Set
   End Property
   Public Property UserCategoryId() As Integer
      Get
         Return m_UserCategoryId
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_UserCategoryId, value, "UserCategoryId", True)
      End Set
   End Property
   Public Property Active() As Boolean
      Get
         Return m_Active
      End Get
      Set(ByVal value As Boolean)
         SetFieldValue(Of Boolean)(m_Active, value, "Active", True)
      End Set
   End Property
   Public Property AuthorityDescription() As String
      Get
         Return m_AuthorityDescription
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_AuthorityDescription, value, "AuthorityDescription", True)
      End Set
   End Property
   Public Property AuthorityGroupDescription() As String
      Get
         Return m_AuthorityGroupDescription
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_AuthorityGroupDescription, value, "AuthorityGroupDescription", True)
      End Set
   End Property
   Public Property Definition() As String
      Get
         Return m_Definition
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_Definition, value, "Definition", True)
      End Set
   End Property
#End Region

#Region "Serialization"
   ''' <summary>
   ''' Before writing, each of the three description and definition strings becomes Nothing when it
   ''' is blank or whitespace, so it is left out of the output.
   ''' </summary>
   <OnSerializing()> _
   Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_AuthorityDescription) Then m_AuthorityDescription = Nothing
      If String.IsNullOrWhiteSpace(m_AuthorityGroupDescription) Then m_AuthorityGroupDescription = Nothing
      If String.IsNullOrWhiteSpace(m_Definition) Then m_Definition = Nothing
   End Sub
   ''' <summary>
   ''' After writing, any of the three fields left Nothing is set back to String.Empty.
   ''' Whitespace-only text does not come back.
   ''' </summary>
   <OnSerialized()> _
   Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If m_AuthorityDescription Is Nothing Then m_AuthorityDescription = String.Empty
      If m_AuthorityGroupDescription Is Nothing Then m_AuthorityGroupDescription = String.Empty
      If m_Definition Is Nothing Then m_Definition = String.Empty
   End Sub
   ''' <summary>
   ''' Members that were omitted from the payload arrive as Nothing, and here they are set to
   ''' String.Empty.
   ''' </summary>
   <OnDeserialized()> _
   Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If m_AuthorityDescription Is Nothing Then m_AuthorityDescription = String.Empty
      If m_AuthorityGroupDescription Is Nothing Then m_AuthorityGroupDescription = String.Empty
      If m_Definition Is Nothing Then m_Definition = String.Empty
   End Sub
#End Region

End Class
''' <summary>
''' Report row whose properties all have only getters, so its values come from loading or
''' deserialization and not from callers. In its DataTable attribute, report_id is passed both as
''' the third argument and as the column listed after it, where the link tables pass Nothing as the
''' third argument.
''' </summary>
<Serializable(), _
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
 DataTable("Connection_Company", "Report", "report_id", "report_id"), _
 DataFieldMissing("pcadded_date", "added_date")> _
Public Class ReportList
   Inherits InsObject

#Region "Fields"
   <DataField("report_id", True)> _
   <DataMember(Name:="ReportId", EmitDefaultValue:=False)> _
   Protected m_ReportId As Integer
   ''' <summary>
   ''' ReportDisplayName, ReportFolder and ReportLevelName start as String.Empty through
   ''' initializers. ReportServerTypeDescription has no initializer and is Nothing on a new instance
   ''' until a callback runs. Initializers run only on construction, so deserialized instances rely
   ''' on OnDeserializedMethod to replace Nothing.
   ''' </summary>
   <DataField("report_display_name", True)> _
   <DataMember(Name:="ReportDisplayName", EmitDefaultValue:=False)> _
   Protected m_ReportDisplayName As String = String.Empty
   <DataField("report_folder", True)> _
   <DataMember(Name:="ReportFolder", EmitDefaultValue:=False)> _
   Protected m_ReportFolder As String = String.Empty
   ''' <summary>
   ''' ReportLevelName is read from the dscr column, not from a column with a matching name.
   ''' </summary>
   <DataField("dscr", True)> _
   <DataMember(Name:="ReportLevelName", EmitDefaultValue:=False)> _
   Protected m_ReportLevelName As String = String.Empty
   <DataField("enabled", True)> _
   <DataMember(Name:="Enabled", EmitDefaultValue:=False)> _
   Protected m_Enabled As Boolean
   <DataField("parent_reportlevel_id", True)> _
   <DataMember(Name:="ParentReportLevelId", EmitDefaultValue:=False)> _
   Protected m_ParentReportLevelId As Integer
   <DataField("reportservertype_id")> _
   <DataMember(Name:="ReportServerTypeId", EmitDefaultValue:=False)> _
   Protected m_ReportServerTypeId As Integer
   <DataField("reportservertype_dscr", True)> _
   <DataMember(Name:="ReportServerTypeDescription", EmitDefaultValue:=False)> _
   Protected m_ReportServerTypeDescription As String
#End Region

#Region "Constructor"
#End Region

#Region "Properties"
   Public ReadOnly Property ReportId() As Integer
      Get
         Return m_ReportId
      End Get
   End Property
   Public ReadOnly Property ReportDisplayName() As String
      Get
         Return m_ReportDisplayName
      End Get
   End Property
   Public ReadOnly Property ReportFolder() As String
      Get
         Return m_ReportFolder
      End Get
   End Property
   Public ReadOnly Property ReportLevelName() As String
      Get
         Return m_ReportLevelName
      End Get
   End Property
   Public ReadOnly Property Enabled() As Boolean
      Get
         Return m_Enabled
      End Get
   End Property
   Public ReadOnly Property ParentReportLevelId() As Integer
      Get
         Return m_ParentReportLevelId
      End Get
   End Property
   Public ReadOnly Property ReportServerTypeId() As Integer
      Get
         Return m_ReportServerTypeId
      End Get
   End Property
   Public ReadOnly Property ReportServerTypeDescription() As String
      Get
         Return m_ReportServerTypeDescription
      End Get
   End Property
#End Region

#Region "Serialization"
   ''' <summary>
   ''' The four string fields become Nothing when blank or whitespace, so they are omitted from the
   ''' output. For example, a ReportFolder of an empty string is not written at all.
   ''' </summary>
   <OnSerializing()> _
   Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_ReportDisplayName) Then m_ReportDisplayName = Nothing
      If String.IsNullOrWhiteSpace(m_ReportFolder) Then m_ReportFolder = Nothing
      If String.IsNullOrWhiteSpace(m_ReportLevelName) Then m_ReportLevelName = Nothing
      If String.IsNullOrWhiteSpace(m_ReportServerTypeDescription) Then m_ReportServerTypeDescription = Nothing
   End Sub
   ''' <summary>
   ''' After writing, the four strings get String.Empty wherever they were left Nothing. This
   ''' includes ReportServerTypeDescription, so serializing a new instance changes it from Nothing
   ''' to String.Empty.
   ''' </summary>
   <OnSerialized()> _
   Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If m_ReportDisplayName Is Nothing Then m_ReportDisplayName = String.Empty
      If m_ReportFolder Is Nothing Then m_ReportFolder = String.Empty
      If m_ReportLevelName Is Nothing Then m_ReportLevelName = String.Empty
      If m_ReportServerTypeDescription Is Nothing Then m_ReportServerTypeDescription = String.Empty
   End Sub
   ''' <summary>
   ''' The four strings get String.Empty in place of Nothing after deserialization, since the field
   ''' initializers did not run.
   ''' </summary>
   <OnDeserialized()> _
   Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If m_ReportDisplayName Is Nothing Then m_ReportDisplayName = String.Empty
      If m_ReportFolder Is Nothing Then m_ReportFolder = String.Empty
      If m_ReportLevelName Is Nothing Then m_ReportLevelName = String.Empty
      If m_ReportServerTypeDescription Is Nothing Then m_ReportServerTypeDescription = String.Empty
   End Sub
#End Region
End Class
''' <summary>
''' Links a report to a lob through report_id and lob_id, the two columns listed for the
''' ReportLobLink table. The class carries the same DataFieldMissing attribute as ReportList.
''' </summary>
<Serializable(), _
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
 DataTable("Connection_Company", "ReportLobLink", Nothing, "report_id", "lob_id"), _
 DataFieldMissing("pcadded_date", "added_date")> _
Public Class ReportLobLink
   Inherits InsObject

#Region "Fields"
   <DataField("report_id")> _
   <DataMember(Name:="ReportId", EmitDefaultValue:=False)> _
   Protected m_ReportId As Integer
   <DataField("lob_id")> _
   <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
   Protected m_LobId As Integer
   ''' <summary>
   ''' LobName and VntKey read the columns vntText and vntKey, so their property names differ from
   ''' their column names. ReportReportLevelLink maps the same two columns to Dscr and VntKey.
   ''' </summary>
   <DataField("vntText", True)> _
   <DataMember(Name:="LobName", EmitDefaultValue:=False)> _
   Protected m_LobName As String
   <DataField("vntKey", True)> _
   <DataMember(Name:="VntKey", EmitDefaultValue:=False)> _
   Protected m_VntKey As Integer
#End Region

#Region "Constructor"
#End Region

#Region "Properties"
   Public Property ReportId() As Integer
      Get
         Return m_ReportId
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_ReportId, value, "ReportId", True)
      End Set
   End Property
   Public Property LobId() As Integer
      Get
         Return m_LobId
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_LobId, value, "LobId", True)
      End Set
   End Property
   Public Property LobName() As String
      Get
         Return m_LobName
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_LobName, value, "LobName", True)
      End Set
   End Property
   Public Property VntKey() As Integer
      Get
         Return m_VntKey
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_VntKey, value, "VntKey", True)
      End Set
   End Property
#End Region

#Region "Serialization"
   ''' <summary>
   ''' LobName is the only string here, so it is the only field normalized. An empty or whitespace
   ''' LobName becomes Nothing and is omitted.
   ''' </summary>
   <OnSerializing()> _
   Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_LobName) Then m_LobName = Nothing
   End Sub
   ''' <summary>
   ''' Puts String.Empty back into LobName when the serializing step left it Nothing.
   ''' </summary>
   <OnSerialized()> _
   Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If m_LobName Is Nothing Then m_LobName = String.Empty
   End Sub
   ''' <summary>
   ''' An omitted LobName deserializes as Nothing and is set to String.Empty here.
   ''' </summary>
   <OnDeserialized()> _
   Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If m_LobName Is Nothing Then m_LobName = String.Empty
   End Sub
#End Region
End Class
''' <summary>
''' Links a report to a report level through report_id and reportlevel_id, the two columns listed
''' for the ReportReportLevelLink table. It carries the same DataFieldMissing attribute as
''' ReportList and ReportLobLink.
''' </summary>
<Serializable(), _
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
 DataTable("Connection_Company", "ReportReportLevelLink", Nothing, "report_id", "reportlevel_id"), _
 DataFieldMissing("pcadded_date", "added_date")> _
Public Class ReportReportLevelLink
   Inherits InsObject

#Region "Fields"
   <DataField("report_id")> _
   <DataMember(Name:="ReportId", EmitDefaultValue:=False)> _
   Protected m_ReportId As Integer
   <DataField("reportlevel_id")> _
   <DataMember(Name:="ReportLevelId", EmitDefaultValue:=False)> _
   Protected m_ReportLevelId As Integer
   ''' <summary>
   ''' The vntText column is serialized under the name Dscr.
   ''' </summary>
   <DataField("vntText", True)> _
   <DataMember(Name:="Dscr", EmitDefaultValue:=False)> _
   Protected m_Dscr As String
   <DataField("vntKey", True)> _
   <DataMember(Name:="VntKey", EmitDefaultValue:=False)> _
   Protected m_VntKey As Integer
#End Region

#Region "Constructor"
#End Region

#Region "Properties"
   Public Property ReportId() As Integer
      Get
         Return m_ReportId
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_ReportId, value, "ReportId", True)
      End Set
   End Property
   Public Property ReportLevelId() As Integer
      Get
         Return m_ReportLevelId
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_ReportLevelId, value, "ReportLevelId", True)
      End Set
   End Property
   Public Property Dscr() As String
      Get
         Return m_Dscr
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_Dscr, value, "Dscr", True)
      End Set
   End Property
   Public Property VntKey() As Integer
      Get
         Return m_VntKey
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_VntKey, value, "VntKey", True)
      End Set
   End Property
#End Region

#Region "Serialization"
   ''' <summary>
   ''' A blank or whitespace Dscr becomes Nothing before writing, so it is omitted.
   ''' </summary>
   <OnSerializing()> _
   Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
   End Sub
   ''' <summary>
   ''' Dscr is set back to String.Empty after writing if it was left Nothing.
   ''' </summary>
   <OnSerialized()> _
   Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If m_Dscr Is Nothing Then m_Dscr = String.Empty
   End Sub
   ''' <summary>
   ''' An omitted Dscr arrives as Nothing and becomes String.Empty.
   ''' </summary>
   <OnDeserialized()> _
   Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If m_Dscr Is Nothing Then m_Dscr = String.Empty
   End Sub
#End Region
End Class
''' <summary>
''' Lob information for a row of the vVersion table, whose DataTable attribute lists version_id. It
''' inherits from InsTableObject instead of InsObject, and the only fields it declares are lob_id
''' and lobname.
''' </summary>
<Serializable(), _
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
 DataTable("Connection_Company", "vVersion", Nothing, "version_id")> _
 Public Class ReportVersion
   Inherits InsTableObject
#Region "Fields"
   <DataField("lob_id", True)> _
   <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
   Protected m_LobId As Integer
   <DataField("lobname", True)> _
   <DataMember(Name:="LobName", EmitDefaultValue:=False)> _
   Protected m_LobName As String
#End Region

#Region "Constructor"
#End Region

#Region "Properties"
   Public Property LobId() As Integer
      Get
         Return m_LobId
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_LobId, value, "LobId", True)
      End Set
   End Property

   Public Property LobName() As String
      Get
         Return m_LobName
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_LobName, value, "LobName", True)
      End Set
   End Property
#End Region

#Region "Serialization"
   ''' <summary>
   ''' A blank or whitespace LobName becomes Nothing before writing, so it is omitted.
   ''' </summary>
   <OnSerializing()> _
   Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_LobName) Then m_LobName = Nothing
   End Sub
   ''' <summary>
   ''' LobName is set back to String.Empty after writing if it was left Nothing.
   ''' </summary>
   <OnSerialized()> _
   Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If m_LobName Is Nothing Then m_LobName = String.Empty
   End Sub
   ''' <summary>
   ''' An omitted LobName deserializes as Nothing and becomes String.Empty here.
   ''' </summary>
   <OnDeserialized()> _
   Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If m_LobName Is Nothing Then m_LobName = String.Empty
   End Sub
#End Region

End Class
End Namespace
