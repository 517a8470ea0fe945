' Defines data-contract classes for a deployment and its related records. Deployment holds scalar
' deployment details plus collections and DataTables of versions, environments, web items, menus,
' forms and product extensions. CustomerEnvironment, DiamondMachine and CustomerCountry are
' smaller records. Every Deployment property backed by an InsCollection, a List(Of RuleVersion) or
' a DataTable field builds an empty instance on its first read. Before a Deployment is written,
' PrepareAllDataTablesForSerialization drops empty tables and names the others. Serialization
' callbacks turn a blank Description into Nothing while writing and into String.Empty afterward
' and after reading, and CustomerCountry does the same for its name and abbreviation.
#Region " Imports "
Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Web
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Composer.Objects.Rating
Imports Ralrolor.RuleEngine.Common.Objects.RuleData
Imports Diamond.Common.Composer.Objects.AddFormsVersion
Imports Diamond.Common.Composer.Objects.Form
Imports Diamond.Common.Composer.Objects.UnderwritingVersion
#End Region

Namespace Composer.Objects
#Region "Deployment"
    <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  Partial Public Class Deployment
    Inherits InsObject

        #Region "Properties"

    ''' <summary>
    ''' Each scalar field carries two tags: a DataMember for the data contract and a DataField with
    ''' a snake-case name. Because EmitDefaultValue is False, a zero id such as a Deployment not yet
    ''' assigned one is left out of the serialized output and reads back as 0.
    ''' </summary>
    <DataMember(Name:="DeploymentId", EmitDefaultValue:=False)>
    <DataField("deployment_id")>
    Private m_DeploymentId As Integer

    Public Property DeploymentId() As Integer
      Get
        Return m_DeploymentId
      End Get
      Set(value As Integer)
        m_DeploymentId = value
      End Set
    End Property

    ''' <summary>
    ''' CustomerId is a Short here but an Integer in several sibling records. A value above 32767
    ''' assigned through an Integer overflows the conversion, so widening it changes the contract
    ''' type.
    ''' </summary>
    <DataMember(Name:="CustomerId", EmitDefaultValue:=False)>
    <DataField("customer_id")>
    Private m_CustomerId As Short

    Public Property CustomerId() As Short
      Get
        Return m_CustomerId
      End Get
      Set(value As Short)
        m_CustomerId = value
      End Set
    End Property

    <DataMember(Name:="Description", EmitDefaultValue:=False)>
    <DataField("dscr")>
    Private m_Description As String

    Public Property Description() As String
      Get
        Return m_Description
      End Get
      Set(value As String)
        m_Description = value
      End Set
    End Property

    <DataMember(Name:="AddedByUserId", EmitDefaultValue:=False)>
    <DataField("added_by_user_id")>
    Private m_AddedByUserId As Integer

    Public Property AddedByUserId() As Integer
      Get
        Return m_AddedByUserId
      End Get
      Set(value As Integer)
        m_AddedByUserId = value
      End Set
    End Property

    <DataMember(Name:="AddedByUsersName", EmitDefaultValue:=False)>
    <DataField("added_by_user_users_name")>
    Private m_AddedByUsersName As String

    Public Property AddedByUsersName() As String
      Get
        Return m_AddedByUsersName
      End Get
      Set(value As String)
        m_AddedByUsersName = value
      End Set
    End Property

    ''' <summary>
    ''' The nullable date starts at a fixed date literal rather than Nothing. On a new object
    ''' HasValue is therefore True, so callers cannot use HasValue alone to tell "never set" from a
    ''' real date. This field is the only one whose DataField tag passes a second argument.
    ''' </summary>
    <DataMember(Name:="AddedDate", EmitDefaultValue:=False)>
    <DataField("pcadded_date", True)>
    Private m_AddedDate As Nullable(Of Date) = #1/1/1800#

    Public Property AddedDate() As Nullable(Of Date)
      Get
        Return m_AddedDate
      End Get
      Set(value As Nullable(Of Date))
        ' The three date setters go through the inherited SetFieldValue rather than assigning
        ' directly, as most of the other Deployment setters do. Any bookkeeping that method
        ' performs happens only for these dates.
        SetFieldValue(m_AddedDate, value, "AddedDate", False)
      End Set
    End Property

    <DataMember(Name:="ReleaseDate", EmitDefaultValue:=False)>
    <DataField("released_date")>
    Private m_ReleaseDate As Nullable(Of Date) = #1/1/1800#

    Public Property ReleaseDate() As Nullable(Of Date)
      Get
        Return m_ReleaseDate
      End Get
      Set(value As Nullable(Of Date))
        SetFieldValue(m_ReleaseDate, value, "ReleaseDate", False)
      End Set
    End Property

    <DataMember(Name:="PromoteDate", EmitDefaultValue:=False)>
    <DataField("promotion_date")>
    Private m_PromoteDate As Nullable(Of Date) = #1/1/1800#

    Public Property PromoteDate() As Nullable(Of Date)
      Get
        Return m_PromoteDate
      End Get
      Set(value As Nullable(Of Date))
        SetFieldValue(m_PromoteDate, value, "PromoteDate", False)
      End Set
    End Property

    ''' <summary>
    ''' StatusCodeId is typed as the StatusCode enum, so the serialized value is the enum member. An
    ''' enum value of zero is omitted on the wire because EmitDefaultValue is False.
    ''' </summary>
    <DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)>
    <DataField("statuscode_id")>
    Private m_StatusCodeId As StatusCode

    Public Property StatusCodeId() As StatusCode
      Get
        Return m_StatusCodeId
      End Get
      Set(value As StatusCode)
        m_StatusCodeId = value
      End Set
    End Property

    <DataMember(Name:="ContainsWorkspaceItems", EmitDefaultValue:=False)>
    <DataField("contains_workspace_items")>
    Private m_ContainsWorkspaceItems As Boolean

    Public Property ContainsWorkspaceItems() As Boolean
      Get
        Return m_ContainsWorkspaceItems
      End Get
      Set(value As Boolean)
        m_ContainsWorkspaceItems = value
      End Set
    End Property

    ''' <summary>
    ''' The collection and DataTable members have a DataMember but no DataField. Only the scalar
    ''' fields carry the snake-case field name.
    ''' </summary>
    <DataMember(Name:="WebVersions", EmitDefaultValue:=False)>
    Private m_WebVersions As InsCollection(Of WebVersion)

    Public Overloads Property WebVersions() As InsCollection(Of WebVersion)
      Get
        ' The getter creates an empty collection on first read, so callers can add items without a
        ' null check. The read itself changes state: a Deployment whose WebVersions was only read
        ' serializes an empty collection instead of omitting the member.
        If m_WebVersions Is Nothing Then
          m_WebVersions = New InsCollection(Of WebVersion)()
        End If

        Return m_WebVersions
      End Get
      Set(value As InsCollection(Of WebVersion))
        ' The setter accepts Nothing. The next read of the property replaces it with a fresh empty
        ' collection, so reading never returns Nothing.
        m_WebVersions = value
      End Set
    End Property

    <DataMember(Name:="RatingVersions", EmitDefaultValue:=False)>
    Private m_RatingVersions As InsCollection(Of RatingVersion)

    Public Overloads Property RatingVersions() As InsCollection(Of RatingVersion)
      Get
        If m_RatingVersions Is Nothing Then
          m_RatingVersions = New InsCollection(Of RatingVersion)()
        End If

        Return m_RatingVersions
      End Get
      Set(value As InsCollection(Of RatingVersion))
        m_RatingVersions = value
      End Set
    End Property

    <DataMember(Name:="AddFormsVersions", EmitDefaultValue:=False)>
    Private m_AddFormsVersions As InsCollection(Of AddFormsVersion.AddFormsVersion)

    Public Overloads Property AddFormsVersions() As InsCollection(Of AddFormsVersion.AddFormsVersion)
      Get
        If m_AddFormsVersions Is Nothing Then
          m_AddFormsVersions = New InsCollection(Of AddFormsVersion.AddFormsVersion)()
        End If

        Return m_AddFormsVersions
      End Get
      Set(value As InsCollection(Of AddFormsVersion.AddFormsVersion))
        m_AddFormsVersions = value
      End Set
    End Property

    <DataMember(Name:="UnderwritingVersions", EmitDefaultValue:=False)>
    Private m_UnderwritingVersions As InsCollection(Of UnderwritingVersion.UnderwritingVersion)

    Public Overloads Property UnderwritingVersions() As InsCollection(Of UnderwritingVersion.UnderwritingVersion)
      Get
        If m_UnderwritingVersions Is Nothing Then
          m_UnderwritingVersions = New InsCollection(Of UnderwritingVersion.UnderwritingVersion)()
        End If

        Return m_UnderwritingVersions
      End Get
      Set(value As InsCollection(Of UnderwritingVersion.UnderwritingVersion))
        m_UnderwritingVersions = value
      End Set
    End Property

    ''' <summary>
    ''' Unlike the InsCollection members, RuleVersions is a plain List of the rule-engine
    ''' RuleVersion type, with the same lazy creation on read.
    ''' </summary>
    <DataMember(Name:="RuleVersions", EmitDefaultValue:=False)>
    Private m_RuleVersions As List(Of RuleVersion)

    Public Property RuleVersions() As List(Of RuleVersion)
      Get
        If m_RuleVersions Is Nothing Then
          m_RuleVersions = New List(Of RuleVersion)()
        End If

        Return m_RuleVersions
      End Get
      Set(value As List(Of RuleVersion))
        m_RuleVersions = Value
      End Set
    End Property

    ''' <summary>
    ''' RuleVersionsTable and ChangeDisplay are the only tables whose getters name the table when
    ''' creating it. The other tables start with an empty TableName until
    ''' PrepareAllDataTablesForSerialization runs.
    ''' </summary>
    <DataMember(Name:="RuleVersionsTable", EmitDefaultValue:=False)>
    Private m_RuleVersionsTable As DataTable

    Public Property RuleVersionsTable() As DataTable
      Get
                ' The name given here matches the one PrepareAllDataTablesForSerialization
                ' assigns. A lazily created table keeps the same name whether or not the prepare
                ' step is called.
                If m_RuleVersionsTable Is Nothing Then
                    m_RuleVersionsTable = New DataTable With {
                        .TableName = "RuleVersionsTable"
                    }
                End If

                Return m_RuleVersionsTable
      End Get
      Set(value As DataTable)
        m_RuleVersionsTable = Value
      End Set
    End Property

    ''' <summary>
    ''' SystemRuleVersions and the remaining DataTable getters create an unnamed table. DataTable
    ''' XML serialization rejects a table without a TableName, so these depend on the prepare step
    ''' having named any table that has rows.
    ''' </summary>
    <DataMember(Name:="SystemRuleVersions", EmitDefaultValue:=False)>
    Private m_SystemRuleVersions As DataTable

    Public Property SystemRuleVersions() As DataTable
      Get
        If m_SystemRuleVersions Is Nothing Then
          m_SystemRuleVersions = New DataTable()
        End If

        Return m_SystemRuleVersions
      End Get
      Set(value As DataTable)
        m_SystemRuleVersions = value
      End Set
    End Property

    ''' <summary>
    ''' FormVersionKeys is an auto-property with no lazy creation, so it stays Nothing until
    ''' assigned and is then omitted from the output. Each element is a pair of Integers.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)> Public Property FormVersionKeys As List(Of Tuple(Of Integer, Integer))

    ''' <summary>
    ''' Environments holds CustomerEnvironment records, defined further down, with the same
    ''' create-on-read getter.
    ''' </summary>
    <DataMember(Name:="Environments", EmitDefaultValue:=False)>
    Private m_Environments As InsCollection(Of CustomerEnvironment)

    Public Overloads Property Environments() As InsCollection(Of CustomerEnvironment)
      Get
        If m_Environments Is Nothing Then
          m_Environments = New InsCollection(Of CustomerEnvironment)()
        End If

        Return m_Environments
      End Get
      Set(value As InsCollection(Of CustomerEnvironment))
        m_Environments = Value
      End Set
    End Property
    ''' <summary>
    ''' ChangeDisplay is a DataTable that the getter names on creation, in the same way as
    ''' RuleVersionsTable.
    ''' </summary>
    <DataMember(Name:="ChangeDisplay", EmitDefaultValue:=False)>
    Private m_ChangeDisplay As DataTable

    Public Property ChangeDisplay() As DataTable
      Get
                If m_ChangeDisplay Is Nothing Then
                    m_ChangeDisplay = New DataTable With {
                        .TableName = "ChangeDisplay"
                    }
                End If

                Return m_ChangeDisplay
      End Get
      Set(value As DataTable)
        m_ChangeDisplay = value
      End Set
    End Property

    <DataMember(Name:="FormVersions", EmitDefaultValue:=False)>
    Private m_FormVersions As InsCollection(Of Form.FormVersion)

    Public Overloads Property FormVersions() As InsCollection(Of Form.FormVersion)
      Get
        If m_FormVersions Is Nothing Then
          m_FormVersions = New InsCollection(Of Form.FormVersion)()
        End If

        Return m_FormVersions
      End Get
      Set(value As InsCollection(Of Form.FormVersion))
        m_FormVersions = value
      End Set
    End Property
    <DataMember(Name:="Versions", EmitDefaultValue:=False)>
    Private m_Versions As InsCollection(Of CustomerVersion)

    Public Overloads Property Versions() As InsCollection(Of CustomerVersion)
      Get
        If m_Versions Is Nothing Then
          m_Versions = New InsCollection(Of CustomerVersion)()
        End If

        Return m_Versions
      End Get
      Set(value As InsCollection(Of CustomerVersion))
        m_Versions = Value
      End Set
    End Property
    <DataMember(Name:="Controls", EmitDefaultValue:=False)>
    Private m_Controls As InsCollection(Of WebControl)

    Public Overloads Property Controls() As InsCollection(Of WebControl)
      Get
        If m_Controls Is Nothing Then
          m_Controls = New InsCollection(Of WebControl)()
        End If

        Return m_Controls
      End Get
      Set(value As InsCollection(Of WebControl))
        m_Controls = Value
      End Set
    End Property
    <DataMember(Name:="WebWorkflows", EmitDefaultValue:=False)>
    Private m_WebWorkflows As InsCollection(Of WebWorkflow)

    Public Overloads Property WebWorkflows() As InsCollection(Of WebWorkflow)
      Get
        If m_WebWorkflows Is Nothing Then
          m_WebWorkflows = New InsCollection(Of WebWorkflow)()
        End If

        Return m_WebWorkflows
      End Get
      Set(value As InsCollection(Of WebWorkflow))
        m_WebWorkflows = Value
      End Set
    End Property

    <DataMember(Name:="TypeVersions", EmitDefaultValue:=False)>
    Private m_TypeVersions As DataTable

    Public Property TypeVersions() As DataTable
      Get
        If m_TypeVersions Is Nothing Then
          m_TypeVersions = New DataTable()
        End If

        Return m_TypeVersions
      End Get
      Set(value As DataTable)
        m_TypeVersions = value
      End Set
    End Property

    <DataMember(Name:="Types", EmitDefaultValue:=False)>
    Private m_Types As DataTable

    Public Property Types() As DataTable
      Get
        If m_Types Is Nothing Then
          m_Types = New DataTable()
        End If

        Return m_Types
      End Get
      Set(value As DataTable)
        m_Types = value
      End Set
    End Property

    <DataMember(Name:="Sites", EmitDefaultValue:=False)>
    Private m_Sites As DataTable

    Public Property Sites() As DataTable
      Get
        If m_Sites Is Nothing Then
          m_Sites = New DataTable()
        End If

        Return m_Sites
      End Get
      Set(value As DataTable)
        m_Sites = value
      End Set
    End Property

    <DataMember(Name:="Menus", EmitDefaultValue:=False)>
    Private m_Menus As DataTable

    Public Property Menus() As DataTable
      Get
        If m_Menus Is Nothing Then
          m_Menus = New DataTable()
        End If

        Return m_Menus
      End Get
      Set(value As DataTable)
        m_Menus = value
      End Set
    End Property

    <DataMember(Name:="MenuItems", EmitDefaultValue:=False)>
    Private m_MenuItems As DataTable

    Public Property MenuItems() As DataTable
      Get
        If m_MenuItems Is Nothing Then
          m_MenuItems = New DataTable()
        End If

        Return m_MenuItems
      End Get
      Set(value As DataTable)
        m_MenuItems = value
      End Set
    End Property

    <DataMember(Name:="Themes", EmitDefaultValue:=False)>
    Private m_Themes As DataTable

    Public Property Themes() As DataTable
      Get
        If m_Themes Is Nothing Then
          m_Themes = New DataTable()
        End If

        Return m_Themes
      End Get
      Set(value As DataTable)
        m_Themes = value
      End Set
    End Property

    <DataMember(Name:="Forms", EmitDefaultValue:=False)>
    Private m_Forms As DataTable

    Public Property Forms() As DataTable
      Get
        If m_Forms Is Nothing Then
          m_Forms = New DataTable()
        End If

        Return m_Forms
      End Get
      Set(value As DataTable)
        m_Forms = value
      End Set
    End Property

    ''' <summary>
    ''' SystemGenerated, like the other Boolean members, is omitted from serialized output when
    ''' False because EmitDefaultValue is False. A reader gets False for a missing member either
    ''' way.
    ''' </summary>
    <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
    <DataField("system_generated")>
    Private m_SystemGenerated As Boolean

    Public Property SystemGenerated() As Boolean
      Get
        Return m_SystemGenerated
      End Get
      Set(value As Boolean)
        m_SystemGenerated = value
      End Set
    End Property

    <DataMember(Name:="TestingStatusId", EmitDefaultValue:=False)>
    <DataField("testingstatus_id")>
    Private m_TestingStatusId As Integer

    Public Property TestingStatusId() As Integer
      Get
        Return m_TestingStatusId
      End Get
      Set(value As Integer)
        m_TestingStatusId = value
      End Set
    End Property

    <DataMember(Name:="TestingStatus", EmitDefaultValue:=False)>
    <DataField("testingstatus")>
    Private m_TestingStatus As String

    Public Property TestingStatus() As String
      Get
        Return m_TestingStatus
      End Get
      Set(value As String)
        m_TestingStatus = value
      End Set
    End Property

    <DataMember(Name:="DeploymentTypeId", EmitDefaultValue:=False)>
    <DataField("deploymenttype_id")>
    Private m_DeploymentTypeId As Integer

    Public Property DeploymentTypeId() As Integer
      Get
        Return m_DeploymentTypeId
      End Get
      Set(value As Integer)
        m_DeploymentTypeId = value
      End Set
    End Property

    <DataMember(Name:="DeploymentTypeDescription", EmitDefaultValue:=False)>
    <DataField("deploymenttype_dscr")>
    Private m_DeploymentTypeDescription As String

    Public Property DeploymentTypeDescription() As String
      Get
        Return m_DeploymentTypeDescription
      End Get
      Set(value As String)
        m_DeploymentTypeDescription = value
      End Set
    End Property

    <DataMember(Name:="LastModifiedUsersId", EmitDefaultValue:=False)>
    <DataField("last_modified_users_id")>
    Private m_LastModifiedUsersId As Integer

    Public Property LastModifiedUsersId() As Integer
      Get
        Return m_LastModifiedUsersId
      End Get
      Set(value As Integer)
        m_LastModifiedUsersId = value
      End Set
    End Property

    ''' <summary>
    ''' The wire name for this member is spelled as given and differs from the property name
    ''' LastModifiedUser. Other parties exchanging this contract match on that exact spelling, so
    ''' changing the Name value breaks them.
    ''' </summary>
    <DataMember(Name:="LastModfiedUser", EmitDefaultValue:=False)>
    <DataField("last_modified_user")>
    Private m_LastModifiedUser As String

    Public Property LastModifiedUser() As String
      Get
        Return m_LastModifiedUser
      End Get
      Set(value As String)
        m_LastModifiedUser = value
      End Set
    End Property

    <DataMember(Name:="IsProductionDeployment", EmitDefaultValue:=False)>
    <DataField("is_production_deployment")>
    Private m_IsProductionDeployment As Boolean

    Public Property IsProductionDeployment() As Boolean
      Get
        Return m_IsProductionDeployment
      End Get
      Set(value As Boolean)
        m_IsProductionDeployment = value
      End Set
    End Property

    <DataMember(Name:="ProductTypeVersionId", EmitDefaultValue:=False)>
    <DataField("producttypeversion_id")>
    Private m_ProductTypeVersionId As Integer

    Public Property ProductTypeVersionId() As Integer
      Get
        Return m_ProductTypeVersionId
      End Get
      Set(value As Integer)
        m_ProductTypeVersionId = value
      End Set
    End Property

    <DataMember(Name:="DeployedToProduction", EmitDefaultValue:=False)>
    <DataField("deployed_to_production")>
    Private m_DeployedToProduction As Boolean

    Public Property DeployedToProduction() As Boolean
      Get
        Return m_DeployedToProduction
      End Get
      Set(value As Boolean)
        m_DeployedToProduction = value
      End Set
    End Property

    ''' <summary>
    ''' The six product-extension tables follow the same unnamed lazy-creation pattern. Each is
    ''' renamed to its property name by PrepareAllDataTablesForSerialization.
    ''' </summary>
    <DataMember(Name:="ProductExtensionAssemblies", EmitDefaultValue:=False)>
    Private m_ProductExtensionAssemblies As DataTable

    Public Property ProductExtensionAssemblies() As DataTable
      Get
        If m_ProductExtensionAssemblies Is Nothing Then
          m_ProductExtensionAssemblies = New DataTable()
        End If

        Return m_ProductExtensionAssemblies
      End Get
      Set(value As DataTable)
        m_ProductExtensionAssemblies = value
      End Set
    End Property

    <DataMember(Name:="ProductExtensionClasses", EmitDefaultValue:=False)>
    Private m_ProductExtensionClasses As DataTable

    Public Property ProductExtensionClasses() As DataTable
      Get
        If m_ProductExtensionClasses Is Nothing Then
          m_ProductExtensionClasses = New DataTable()
        End If

        Return m_ProductExtensionClasses
      End Get
      Set(value As DataTable)
        m_ProductExtensionClasses = value
      End Set
    End Property

    <DataMember(Name:="ProductExtensionMethods", EmitDefaultValue:=False)>
    Private m_ProductExtensionMethods As DataTable

    Public Property ProductExtensionMethods() As DataTable
      Get
        If m_ProductExtensionMethods Is Nothing Then
          m_ProductExtensionMethods = New DataTable()
        End If

        Return m_ProductExtensionMethods
      End Get
      Set(value As DataTable)
        m_ProductExtensionMethods = value
      End Set
    End Property

    <DataMember(Name:="ProductExtensionInterfaces", EmitDefaultValue:=False)>
    Private m_ProductExtensionInterfaces As DataTable

    Public Property ProductExtensionInterfaces() As DataTable
      Get
        If m_ProductExtensionInterfaces Is Nothing Then
          m_ProductExtensionInterfaces = New DataTable()
        End If

        Return m_ProductExtensionInterfaces
      End Get
      Set(value As DataTable)
        m_ProductExtensionInterfaces = value
      End Set
    End Property

    <DataMember(Name:="ProductExtensionReferences", EmitDefaultValue:=False)>
    Private m_ProductExtensionReferences As DataTable

    Public Property ProductExtensionReferences() As DataTable
      Get
        If m_ProductExtensionReferences Is Nothing Then
          m_ProductExtensionReferences = New DataTable()
        End If

        Return m_ProductExtensionReferences
      End Get
      Set(value As DataTable)
        m_ProductExtensionReferences = value
      End Set
    End Property

    <DataMember(Name:="ProductExtensionImports", EmitDefaultValue:=False)>
    Private m_ProductExtensionImports As DataTable

    Public Property ProductExtensionImports() As DataTable
      Get
        If m_ProductExtensionImports Is Nothing Then
          m_ProductExtensionImports = New DataTable()
        End If

        Return m_ProductExtensionImports
      End Get
      Set(value As DataTable)
        m_ProductExtensionImports = value
      End Set
    End Property

    <DataMember(Name:="ReleaseCandidateTestingComment", EmitDefaultValue:=False)>
    <DataField("release_candidate_testing_comment")>
    Private m_ReleaseCandidateTestingComment As String

    Public Property ReleaseCandidateTestingComment() As String
      Get
        Return m_ReleaseCandidateTestingComment
      End Get
      Set(value As String)
        m_ReleaseCandidateTestingComment = value
      End Set
    End Property

    <DataMember(Name:="TestingComment", EmitDefaultValue:=False)>
    <DataField("testing_comment")>
    Private m_TestingComment As String

    Public Property TestingComment() As String
      Get
        Return m_TestingComment
      End Get
      Set(value As String)
        m_TestingComment = value
      End Set
    End Property

    ''' <summary>
    ''' PatchNumber is a Short, so it holds values from -32768 to 32767. Zero is left out of the
    ''' serialized output.
    ''' </summary>
    <DataMember(Name:="PatchNumber", EmitDefaultValue:=False)>
    <DataField("patch_number")>
    Private m_PatchNumber As Short

    Public Property PatchNumber() As Short
      Get
            Return m_PatchNumber
      End Get
      Set(value As Short)
            m_PatchNumber = value
      End Set
    End Property

    ''' <summary>
    ''' DeploymentNum is a separate Integer from DeploymentId, with its own field tag.
    ''' </summary>
    <DataMember(Name:="DeploymentNum", EmitDefaultValue:=False)>
    <DataField("deployment_num")>
    Private m_DeploymentNum As Integer

    Public Property DeploymentNum() As Integer
      Get
            Return m_DeploymentNum
      End Get
      Set(value As Integer)
            m_DeploymentNum = value
      End Set
    End Property

    #End Region

        ''' <summary>
        ''' Clears an empty DataTable and otherwise sets its DataTable.TableName
        ''' </summary>
        Private Sub PrepareDataTablesForSerialization(ByRef dataTable As DataTable, tableName As String)
            ' The table is passed ByRef, so setting the parameter to Nothing clears the caller's
            ' backing field itself, not a copy of the reference. For example, if m_Sites has 0
            ' rows it becomes Nothing and, with EmitDefaultValue False, the Sites member is
            ' omitted from the output.
            If dataTable IsNot Nothing AndAlso dataTable.Rows.Count = 0 Then
                ' Because the getters recreate an empty unnamed table on their next read, any
                ' property read between this step and serialization brings the empty table back.
                dataTable = Nothing
            End If

            ' A table that had rows survives the first check and gets its name here. For example,
            ' a Sites table with 3 rows keeps its rows and gets TableName "Sites", replacing any
            ' earlier name.
            If dataTable IsNot Nothing Then
                dataTable.TableName = tableName
            End If
        End Sub

        ''' <summary>
        ''' Sets the value of DataTable.TableName for all DataTables in a Deployment.
        ''' Should be run prior to attempting to serialize a Deployment DataContract
        ''' </summary>
        Public Sub PrepareAllDataTablesForSerialization()
            ' Every DataTable field of the class, all sixteen of them, is passed here with its own
            ' property name. The calls are independent, so their order does not matter. A new
            ' DataTable member must be added to this list, or an empty one will be serialized
            ' unnamed.
            PrepareDataTablesForSerialization(m_RuleVersionsTable, "RuleVersionsTable")
            PrepareDataTablesForSerialization(m_SystemRuleVersions, "SystemRuleVersions")
            PrepareDataTablesForSerialization(m_ChangeDisplay, "ChangeDisplay")
            PrepareDataTablesForSerialization(m_TypeVersions, "TypeVersions")
            PrepareDataTablesForSerialization(m_Types, "Types")
            PrepareDataTablesForSerialization(m_Sites, "Sites")
            PrepareDataTablesForSerialization(m_Menus, "Menus")
            PrepareDataTablesForSerialization(m_MenuItems, "MenuItems")
            PrepareDataTablesForSerialization(m_Themes, "Themes")
            PrepareDataTablesForSerialization(m_Forms, "Forms")
            PrepareDataTablesForSerialization(m_ProductExtensionAssemblies, "ProductExtensionAssemblies")
            PrepareDataTablesForSerialization(m_ProductExtensionClasses, "ProductExtensionClasses")
            PrepareDataTablesForSerialization(m_ProductExtensionMethods, "ProductExtensionMethods")
            PrepareDataTablesForSerialization(m_ProductExtensionReferences, "ProductExtensionReferences")
            PrepareDataTablesForSerialization(m_ProductExtensionImports, "ProductExtensionImports")
            PrepareDataTablesForSerialization(m_ProductExtensionInterfaces, "ProductExtensionInterfaces")
        End Sub

#Region "XmlSerialization"

        ''' <summary>
        ''' Serialization Kludges
        ''' </summary>
        ''' <param name="context">Streaming Context</param>
        ''' <remarks>Tried to implement ISerializable, but for some reason these methods were being ignored. Now these methods are being called so we need to treat null values as empty strings</remarks>
        <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      'Deals with SOAP serialization's conversion of string.empty to null.
      If String.IsNullOrWhiteSpace(m_Description) Then
        ' IsNullOrWhiteSpace treats Nothing, "" and whitespace-only text alike. Each becomes
        ' Nothing so that EmitDefaultValue False omits Description from the output. A Description
        ' of three spaces is not written at all.
        m_Description = Nothing

      End If
    End Sub
    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      ' After writing finishes, a Nothing Description becomes String.Empty. A whitespace-only
      ' value does not come back: "   " goes to Nothing during writing and then to "" here.
      If m_Description Is Nothing Then
        m_Description = String.Empty

      End If
    End Sub
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      ' After reading, a Description that was omitted from the input, and so left Nothing, becomes
      ' String.Empty. A deserialized Deployment therefore never has a Nothing Description, though
      ' other string members such as TestingStatus can still be Nothing.
      If m_Description Is Nothing Then
        m_Description = String.Empty

      End If
    End Sub

#End Region

  End Class
#End Region
#Region "Environment"
    ''' <summary>
    ''' CustomerEnvironment is a serializable record of one environment, listed under
    ''' Deployment.Environments. Every setter goes through the inherited SetFieldValue, passing
    ''' True.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CustomerEnvironment
        Inherits ComposerRootObject

        ''' <summary>
        ''' The environment id starts at -1 rather than 0. Since -1 is not the Integer default,
        ''' EmitDefaultValue False still writes it, so an unset id appears on the wire as -1. The
        ''' wire name is spelled as given and must stay that way for matching clients.
        ''' </summary>
        <DataMember(Name:="EnvirontmentID", EmitDefaultValue:=False)>
        <DataField("environment_id")>
        Protected m_EnvironmentID As Integer = -1

        Public Property EnvironmentID() As Integer
            Get
                Return m_EnvironmentID
            End Get
            Set
                ' The setter has no parameter list and uses the implicit Value parameter, which
                ' has the property's type.
                SetFieldValue(m_EnvironmentID, Value, "EnvironmentID", True)
            End Set
        End Property

        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        <DataField("name")>
        Protected m_Name As String

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set
                SetFieldValue(m_Name, Value, "Name", True)
            End Set
        End Property
        <DataMember(Name:="IsProduction", EmitDefaultValue:=False)>
        <DataField("is_production")>
        Protected m_IsProduction As Boolean

        Public Property IsProduction() As Boolean
            Get
                Return m_IsProduction
            End Get
            Set
                SetFieldValue(m_IsProduction, Value, "IsProduction", True)
            End Set
        End Property

        <DataMember(Name:="AdapterAddress", EmitDefaultValue:=False)>
        <DataField("adapter_address")>
        Private m_AdapterAddress As String

        Public Property AdapterAddress() As String
            Get
                Return m_AdapterAddress
            End Get
            Set
                SetFieldValue(m_AdapterAddress, Value, "AdapterAddress", True)
            End Set
        End Property

        <DataMember(Name:="VersionDescription", EmitDefaultValue:=False)>
        <DataField("version_dscr")>
        Private m_VersionDescription As String

        Public Property VersionDescription() As String
            Get
                Return m_VersionDescription
            End Get
            Set
                SetFieldValue(m_VersionDescription, Value, "VersionDescription", True)
            End Set
        End Property

    End Class
#End Region
#Region "DiamondMachine"
    ''' <summary>
    ''' DiamondMachine records one machine tied to an environment id. All of its setters except the
    ''' one for DiamondMachineId go through SetFieldValue.
    ''' </summary>
    <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  Public Class DiamondMachine
    Inherits ComposerRootObject

    ''' <summary>
    ''' Unlike CustomerEnvironment, this environment id starts at 0, so an unset value is omitted
    ''' from the serialized output. The wire name shares the same spelling as in
    ''' CustomerEnvironment.
    ''' </summary>
    <DataMember(Name:="EnvirontmentID", EmitDefaultValue:=False)>
    <DataField("environment_id")>
    Protected m_EnvironmentID As Integer

    Public Property EnvironmentID() As Integer
      Get
        Return m_EnvironmentID
      End Get
      Set(value As Integer)
        SetFieldValue(m_EnvironmentID, value, "EnvironmentID", True)
      End Set
    End Property

    <DataMember(Name:="MachineName", EmitDefaultValue:=False)>
    <DataField("machine_name")>
    Protected m_MachineName As String

    Public Property MachineName() As String
      Get
        Return m_MachineName
      End Get
      Set(value As String)
        SetFieldValue(m_MachineName, value, "MachineName", True)
      End Set
    End Property

    <DataMember(Name:="Address", EmitDefaultValue:=False)>
    <DataField("address")>
    Private m_Address As String

    Public Property Address() As String
      Get
        Return m_Address
      End Get
      Set(value As String)
        SetFieldValue(m_Address, value, "Address", True)
      End Set
    End Property

    <DataMember(Name:="IsProduction", EmitDefaultValue:=False)>
    <DataField("is_production")>
    Protected m_IsProduction As Boolean

    Public Property IsProduction() As Boolean
      Get
        Return m_IsProduction
      End Get
      Set(value As Boolean)
        SetFieldValue(m_IsProduction, value, "IsProduction", True)
      End Set
    End Property

    ''' <summary>
    ''' The DataField name for DiamondMachineId differs from the property name. Renaming either side
    ''' leaves the other unchanged.
    ''' </summary>
    <DataMember(Name:="DiamondMachineId", EmitDefaultValue:=False)>
    <DataField("webserver_id")>
    Private m_DiamondMachineId As Integer

    Public Property DiamondMachineId() As Integer
      Get
        Return m_DiamondMachineId
      End Get
      Set(value As Integer)
        ' The setter assigns the field directly, bypassing SetFieldValue, unlike every other
        ' setter in this class.
        m_DiamondMachineId = value
      End Set
    End Property

  End Class
#End Region

  ''' <summary>
  ''' CustomerCountry links a customer id to a country id with its name and abbreviation. Every
  ''' setter passes through SetFieldValue with True.
  ''' </summary>
  <Serializable()> _
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class CustomerCountry
    Inherits InsObject

#Region " Fields "
#End Region

#Region " Properties "

    ''' <summary>
    ''' The customer id is an Int16, the same type as the Short CustomerId in Deployment.
    ''' </summary>
    <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
    <DataField("customer_id")> _
    Protected m_CustomerId As Int16

    ''' <summary>
    ''' Customer id property of Country
    ''' </summary>
    ''' <returns>System.Int16</returns>
    Public Property CustomerId() As Int16
      Get
        Return m_CustomerId
      End Get
      Set(ByVal Value As Int16)
        SetFieldValue(m_CustomerId, Value, "CustomerId", True)
      End Set
    End Property

    <DataMember(Name:="CountryId", EmitDefaultValue:=False)> _
    <DataField("country_id")> _
    Protected m_CountryId As Integer

    ''' <summary>
    ''' Country id property of Country
    ''' </summary>
    ''' <returns>System.Int32</returns>
    Public Property CountryId() As Integer
      Get
        Return m_CountryId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_CountryId, Value, "CountryId", True)
      End Set
    End Property

    <DataMember(Name:="CountryName", EmitDefaultValue:=False)> _
    <DataField("countryname")> _
    Protected m_CountryName As String

    ''' <summary>
    ''' Name property of Country
    ''' </summary>
    ''' <returns>System.String</returns>
    Public Property CountryName() As String
      Get
        Return m_CountryName
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_CountryName, Value, "CountryName", True)
      End Set
    End Property

    <DataMember(Name:="CountryAbbr", EmitDefaultValue:=False)> _
    <DataField("countryabbr")> _
    Protected m_CountryAbbr As String

    ''' <summary>
    ''' Abbreviation property of Country
    ''' </summary>
    ''' <returns>System.String</returns>
    Public Property CountryAbbr() As String
      Get
        Return m_CountryAbbr
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_CountryAbbr, Value, "CountryAbbr", True)
      End Set
    End Property

#End Region

#Region " Public Methods "
    ''' <summary>
    ''' An explicit parameterless constructor is needed because declaring the copy constructor below
    ''' removes the implicit one, and callers that construct with New() rely on it.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(customerCountry As CustomerCountry)
      ' The copy constructor hands the source object to the inherited Fill with False. Which
      ' members get copied, and how a Nothing source is treated, depend on Fill.
      Fill(customerCountry, False)

    End Sub

#End Region
#Region "XmlSerialization"

    Public Overrides Function ToString() As String
      ' The text lists all four values in order. For example, ids 3 and 40 with "Canada" and "CA"
      ' give "CustomerId(3), CountryId(40), CountryName(Canada), CountryAbbr(CA)". A Nothing name
      ' appears as empty parentheses.
      Return String.Format("CustomerId({0}), CountryId({1}), CountryName({2}), CountryAbbr({3})", CustomerId, CountryId, CountryName, CountryAbbr)
    End Function

        ''' <summary>
        ''' Serialization Kludges
        ''' </summary>
        ''' <param name="context">Streaming Context</param>
        ''' <remarks>Tried to implement ISerializable, but for some reason these methods were being ignored. Now these methods are being called so we need to treat null values as empty strings</remarks>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            'Deals with SOAP serialization's conversion of string.empty to null.
            If String.IsNullOrWhiteSpace(m_CountryName) Then
                ' As in Deployment, a blank or whitespace-only name becomes Nothing so that it is
                ' omitted from the output. The abbreviation is handled the same way,
                ' independently.
                m_CountryName = Nothing

            End If
            ' Each string is checked separately, so a blank abbreviation is dropped even when the
            ' name has text.
            If String.IsNullOrWhiteSpace(m_CountryAbbr) Then
                m_CountryAbbr = Nothing

            End If
        End Sub
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' After writing, both strings that were set to Nothing become String.Empty.
            ' Whitespace-only originals are not restored.
            If m_CountryName Is Nothing Then
                m_CountryName = String.Empty

            End If
            If m_CountryAbbr Is Nothing Then
                m_CountryAbbr = String.Empty

            End If
        End Sub
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' After reading, a missing name or abbreviation becomes String.Empty, so neither is
            ' Nothing on a deserialized CustomerCountry.
            If m_CountryName Is Nothing Then
                m_CountryName = String.Empty

            End If
            If m_CountryAbbr Is Nothing Then
                m_CountryAbbr = String.Empty

            End If
        End Sub

#End Region
  End Class
End Namespace
