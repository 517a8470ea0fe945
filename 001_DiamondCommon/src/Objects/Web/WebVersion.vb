' Represents one versioned web configuration record that is mapped to a data table and serialized
' as a data contract. It carries typed properties over persisted columns, a name-keyed attribute
' dictionary, child workflows, per-company/state/LOB configuration rows and an agency view config.
' Most setters go through the base SetFieldValue, while the user category and workflow controller
' type are kept in the attribute dictionary, with their fields used only as fallbacks.
' Availability checks require the version's date range to cover the requested range and the
' company/state/LOB/site to match, using configuration rows when there are any and the version's
' own columns otherwise. Compare builds an ordered change list against an earlier version,
' ToXElement renders XML either from the stored attributes or rebuilt from the properties, and the
' serialization callbacks turn blank values into Nothing and back.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Objects.Interfaces.Web
Imports Diamond.Common.Enums.Web
Imports Ralrolor.RuleEngine.Common
Imports System.ComponentModel
Imports System.Xml.Linq
Imports System.Linq.Expressions

Namespace Objects.Web
    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Table("Connection_Diamond", "WebVersion", Nothing, "cx.WebVersion", "WebVersion", New String() {"webversion_id"}), KnownType(GetType(WebVersionConfig))>
    Partial Public Class WebVersion
        Inherits ComponentBase
        Implements Interfaces.Web.IWorkflowContainer

#Region "Private Variables"

        ''' <summary>
        ''' Key column of the WebVersion table, since the Table attribute names webversion_id as its
        ''' key, and ComponentId reads and writes it. With EmitDefaultValue False, a zero id is left
        ''' out of the serialized contract.
        ''' </summary>
        <DataField("webversion_id"), DataMember(Name:="WebVersionId", EmitDefaultValue:=False)>
        Protected m_WebVersionId As Integer = 0
        ''' <summary>
        ''' Check-in number, surfaced to the base class through CheckInNum.
        ''' </summary>
        <DataField("webversion_num"), DataMember(Name:="WebVersionNum", EmitDefaultValue:=False)>
        Protected m_WebVersionNum As Integer = 0
        <DataField("customerwebversiondata_id"), DataMember(Name:="CustomerWebVersionDataId", EmitDefaultValue:=False)>
        Protected m_CustomerWebVersionDataId As Integer = 0
        <DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer = 0
        <DataField("state_id"), DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer = 0
        <DataField("lob_id"), DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As Integer = 0
        <DataField("effective_date"), DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime
        <DataField("expiration_date"), DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Protected m_ExpirationDate As InsDateTime
        <DataField("renewal_effective_date"), DataMember(Name:="RenewalEffectiveDate", EmitDefaultValue:=False)>
        Protected m_RenewalEffectiveDate As InsDateTime
        <DataField("renewal_expiration_date"), DataMember(Name:="RenewalExpirationDate", EmitDefaultValue:=False)>
        Protected m_RenewalExpirationDate As InsDateTime
        ''' <summary>
        ''' Empty or whitespace-only text is sent as Nothing during serialization and turned back
        ''' into String.Empty by the callbacks at the end of the class.
        ''' </summary>
        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty
        <DataField("is_headquarters_workflow"), DataMember(Name:="IsHeadquartersWorkflow", EmitDefaultValue:=False)>
        Protected m_IsHeadquartersWorkflow As Boolean = False
        <DataMember(Name:="Attributes", EmitDefaultValue:=False)>
        Protected WithEvents m_Attributes As WebAttributeDictionary
        <DataField("workflowcontrollertype_id"), DataMember(Name:="WorkflowControllerTypeId", EmitDefaultValue:=False)>
        Protected m_WorkflowControllerTypeId As Enums.Web.WorkflowControllerType
        <DataField("usercategory_id"), DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)>
        Protected m_UserCategoryId As Enums.UserCategory
        <DataField("last_modified_user_id"), DataMember(Name:="LastModifiedUserId", EmitDefaultValue:=False)>
        Protected m_LastModifiedUserId As Integer = 0
        ''' <summary>
        ''' UpdateWebAttributesForObjectProperties does not copy this into Attributes, and
        ''' ToXElement does not emit it; it travels only as a data field and a contract member.
        ''' </summary>
        <DataField("xml_document"), DataMember(Name:="XMLDocument", EmitDefaultValue:=False)>
        Private m_XMLDocument As String = String.Empty
        ''' <summary>
        ''' Compare does not look at this field.
        ''' </summary>
        <DataField("previouswebversion_id"), DataMember(Name:="PreviousWebVersionId", EmitDefaultValue:=False)> Protected m_PreviousWebVersionId As Integer = 0
        ''' <summary>
        ''' Has no column mapping, so it reaches storage only through the contract and through
        ''' Children. Read it through the property, which creates a default instance when the field
        ''' is empty.
        ''' </summary>
        <DataMember(Name:="AgencyViewConfig", EmitDefaultValue:=False)> Protected m_AgencyViewConfig As AgencyViewConfig
        <DataMember(Name:="ControlOverridesHandled", EmitDefaultValue:=False)> Protected m_ControlOverridesHandled As Boolean
        ''' <summary>
        ''' Loaded from the site_id column but exposed as RouteId. Compare reports a difference here
        ''' as a site change using the caller's site name, and the availability checks match a
        ''' supplied siteId against this value.
        ''' </summary>
        <DataField("site_id"), DataMember(Name:="RouteId", EmitDefaultValue:=False)> Protected m_RouteId As Integer
        ''' <summary>
        ''' Child workflows. CanCheckInAllChildren, IsConfiguredForWorkflowTypeId and ToXElement all
        ''' walk this list, and CanCheckInAllChildren treats a Nothing list as success.
        ''' </summary>
        <DataMember(Name:="Workflows", EmitDefaultValue:=False)> Protected m_WebWorkflow As InsCollection(Of WebWorkflow)
        ''' <summary>
        ''' Per company/state/LOB configuration rows. When this list has entries, they take the
        ''' place of the version's own CompanyId, StateId and LobId, both in the availability match
        ''' and in Compare.
        ''' </summary>
        <DataMember(Name:="Configurations", EmitDefaultValue:=False)> Protected m_Configurations As InsCollection(Of WebVersionConfig)

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Runs the dictionary's validity check when the object is built; the Attributes setter
        ''' applies the same check to any replacement dictionary.
        ''' </summary>
        Public Sub New()
            Attributes.EnsureValid()
        End Sub

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Maps the base class identity onto WebVersionId, so base code that reads or assigns
        ''' ComponentId changes the webversion_id field through the same SetFieldValue path.
        ''' </summary>
        Public Overrides Property ComponentId As Integer
            Get
                Return WebVersionId
            End Get
            Set(value As Integer)
                WebVersionId = value
            End Set
        End Property

        ''' <summary>
        ''' Maps the base class check-in number onto WebVersionNum in the same way as ComponentId.
        ''' </summary>
        Public Overrides Property CheckInNum As Integer
            Get
                Return WebVersionNum
            End Get
            Set(value As Integer)
                WebVersionNum = value
            End Set
        End Property


        <DefaultValue(0)>
        Public Property WebVersionId() As Integer
            Get
                Return m_WebVersionId
            End Get
            Set(value As Integer)
                ' SetFieldValue receives the field together with the property name. The scalar
                ' setters pass True as the last argument, while Workflows, Attributes and
                ' XMLDocument pass False.
                SetFieldValue(m_WebVersionId, value, "WebVersionId", True)
            End Set
        End Property

        <DefaultValue(0)>
        Public Property WebVersionNum() As Integer
            Get
                Return m_WebVersionNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_WebVersionNum, value, "WebVersionNum", True)
            End Set
        End Property

        <DefaultValue(0)>
        Public Property CustomerWebVersionDataId() As Integer
            Get
                Return m_CustomerWebVersionDataId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CustomerWebVersionDataId, value, "CustomerWebVersionDataId", True)
            End Set
        End Property

        <DefaultValue(0)>
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        <DefaultValue(0)>
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property

        <DefaultValue(0)>
        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LobId, value, "LobId", True)
            End Set
        End Property

        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property

        Public Property ExpirationDate() As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property

        Public Property RenewalEffectiveDate() As InsDateTime
            Get
                Return m_RenewalEffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_RenewalEffectiveDate, value, "RenewalEffectiveDate", True)
            End Set
        End Property

        Public Property RenewalExpirationDate() As InsDateTime
            Get
                Return m_RenewalExpirationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_RenewalExpirationDate, value, "RenewalExpirationDate", True)
            End Set
        End Property

        <DefaultValue("")>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        <DefaultValue(False)>
        Public Property IsHeadquartersWorkflow() As Boolean
            Get
                Return m_IsHeadquartersWorkflow
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsHeadquartersWorkflow, value, "IsHeadquartersWorkflow", True)
            End Set
        End Property

        Public Property Workflows() As InsCollection(Of WebWorkflow)
            Get
                Return m_WebWorkflow
            End Get
            Set(value As InsCollection(Of WebWorkflow))
                ' The name passed here is WebWorkFlows, which matches the key that Children
                ' registers for this collection rather than the property name.
                SetFieldValue(m_WebWorkflow, value, "WebWorkFlows", False)
            End Set
        End Property

        Public Property Attributes() As WebAttributeDictionary
            Get
                Return m_Attributes
            End Get
            Set(value As WebAttributeDictionary)
                ' Validates the incoming dictionary before SetFieldValue stores it.
                value.EnsureValid()
                SetFieldValue(m_Attributes, value, "Attributes", False)
            End Set
        End Property

        Public Property WorkflowControllerTypeId As Enums.Web.WorkflowControllerType
            Get
                ' The attribute takes precedence, and the column-backed field is returned only
                ' when the attribute is missing or cannot be parsed (see GetEnumerationValue).
                Return GetEnumerationValue(Of Enums.Web.WorkflowControllerType)(Attributes, "WorkflowControllerTypeId", m_WorkflowControllerTypeId)
            End Get
            Set(value As Enums.Web.WorkflowControllerType)
                ' Writes the member name into the attribute, creating the attribute if needed. The
                ' backing field keeps its old value, but the getter now prefers the attribute.
                SetEnumerationValue(Of Enums.Web.WorkflowControllerType)(Attributes, "WorkflowControllerTypeId", value)
            End Set
        End Property

        Public Property UserCategoryId As Enums.UserCategory
            Get
                ' Same attribute-first lookup as WorkflowControllerTypeId, with m_UserCategoryId
                ' as the fallback.
                Return GetEnumerationValue(Of Enums.UserCategory)(Attributes, "UserCategoryId", m_UserCategoryId)
            End Get
            Set(value As Enums.UserCategory)
                SetEnumerationValue(Of Enums.UserCategory)(Attributes, "UserCategoryId", value)
            End Set
        End Property

        Public Property LastModifiedUserId As Integer
            Get
                Return m_LastModifiedUserId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LastModifiedUserId, value, "LastModifiedUserId", True)
            End Set
        End Property

        Public Property XMLDocument As String
            Get
                Return m_XMLDocument
            End Get
            Set(value As String)
                SetFieldValue(m_XMLDocument, value, "XMLDocument", False)
            End Set
        End Property


        Public Property PreviousWebVersionId As Integer
            Get
                Return m_PreviousWebVersionId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PreviousWebVersionId, value, "PreviousWebVersionId", True)
            End Set
        End Property


        Public Property AgencyViewConfig As AgencyViewConfig
            Get
                ' On a read that finds the field empty, creates and stores a default instance, so
                ' callers of the property get an object. IsControllerConfigNeeded reads the field
                ' instead to avoid this.
                If m_AgencyViewConfig Is Nothing Then SetFieldValue(m_AgencyViewConfig, New AgencyViewConfig, "AgencyViewConfig", True)
                Return m_AgencyViewConfig
            End Get
            Set(value As AgencyViewConfig)
                SetFieldValue(m_AgencyViewConfig, value, "AgencyViewConfig", True)
            End Set
        End Property

        <DefaultValue(False)>
        Public Property ControlOverridesHandled As Boolean
            Get
                Return m_ControlOverridesHandled
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ControlOverridesHandled, value, "ControlOverridesHandled", True)
            End Set
        End Property

        <DefaultValue(0)>
        Public Property RouteId As Integer
            Get
                Return m_RouteId
            End Get
            Set(value As Integer)
                ' Assigns the field directly instead of through SetFieldValue, unlike the other
                ' setters in this class.
                m_RouteId = value
            End Set
        End Property

#End Region

#Region "Public Methods"

        ''' <summary>
        ''' Copies the typed properties into Attributes under their property names, so the
        ''' dictionary mirrors the object. Enum values are stored by member name through
        ''' Enum.GetName, which matches what SetEnumerationValue writes and what GetEnumerationValue
        ''' parses back. WebVersionId and RouteId pass False as the third argument where the others
        ''' pass True.
        ''' </summary>
        Public Sub UpdateWebAttributesForObjectProperties()
            Attributes.SetAttributeValue("Description", Description, True, True, 1)
            Attributes.SetAttributeValue("WebVersionId", WebVersionId.ToString(), False, True, 1)
            Attributes.SetAttributeValue("CompanyId", CompanyId.ToString(), True, True, 1)
            Attributes.SetAttributeValue("StateId", StateId.ToString(), True, True, 1)
            Attributes.SetAttributeValue("LobId", LobId.ToString(), True, True, 1)
            Attributes.SetAttributeValue("EffectiveDate", EffectiveDate, True, True, 1)
            Attributes.SetAttributeValue("ExpirationDate", ExpirationDate, True, True, 1)
            Attributes.SetAttributeValue("RenewalEffectiveDate", RenewalEffectiveDate, True, True, 1)
            Attributes.SetAttributeValue("RenewalExpirationDate", RenewalExpirationDate, True, True, 1)
            ' Writing UserCategoryId back is a round trip, because its getter already reads this
            ' same attribute and falls back to the field.
            Attributes.SetAttributeValue("UserCategoryId", [Enum].GetName(GetType(Enums.UserCategory), UserCategoryId), True, True, 1)
            Attributes.SetAttributeValue("WorkflowControllerTypeId", [Enum].GetName(GetType(Enums.Web.WorkflowControllerType), WorkflowControllerTypeId), True, True, 1)
            ' StatusCode comes from the base class. Its name is stored under the key StatusCodeId,
            ' the same key ToXElement uses in composer mode.
            Attributes.SetAttributeValue("StatusCodeId", [Enum].GetName(GetType(Enums.StatusCode), StatusCode), True, True, 1)
            Attributes.SetAttributeValue("RouteId", RouteId.ToString(), False, True, 1)
        End Sub

        Public Overrides Function ToString() As String
            ' Builds a one-line summary: the description, the id, the headquarters flag,
            ' company/state/LOB as CSL, then the new-business (NB) and renewal (REN) date ranges
            ' as short dates. For id 5, company 1, state 2 and LOB 3 it reads like "Name /
            ' VersionId(5) / HQ? False / CSL 1,2,3 / NB d1-d2 / REN d3-d4".
            ToString = String.Format("{0} / VersionId({1}) / HQ? {2} / CSL {3},{4},{5} / NB {6}-{7} / REN {8}-{9}", Description, WebVersionId, IsHeadquartersWorkflow, CompanyId, StateId, LobId, EffectiveDate.DateTime.ToShortDateString, ExpirationDate.DateTime.ToShortDateString, RenewalEffectiveDate.DateTime.ToShortDateString, RenewalExpirationDate.DateTime.ToShortDateString)
        End Function

        ''' <summary>
        ''' Lists the differences between this version (the newer state) and otherVersion (the
        ''' earlier one) as ComponentChanges rows. Each row is tagged with the property name, the
        ''' new value and a sort number, from 0 for headers up to 12. The name lookup delegates turn
        ''' ids into readable text and are called only for values that differ; siteName is used as
        ''' given when RouteId differs.
        ''' </summary>
        Public Function Compare(otherVersion As WebVersion, getCompanyName As Func(Of Integer, String), getStateName As Func(Of Integer, String), getLobName As Func(Of Integer, String), siteName As String) As List(Of ComponentChanges)
            Dim compChanges As New List(Of ComponentChanges)
            ' When there is no previous version, or its id is -1, the result is a single Created
            ' header and nothing else is compared.
            If otherVersion Is Nothing OrElse otherVersion.WebVersionId = -1 Then
                AddComponentChangesToList(compChanges, "The web version (" & WebVersionId & ")" & Description & " was created.", "Header", "Created", 0, Nothing, 0)
                Return compChanges
            End If
            ' This header is always added, so a compared result has at least one row even when
            ' nothing changed.
            AddComponentChangesToList(compChanges, "Changes to the web version (" & otherVersion.WebVersionId & ")" & otherVersion.Description & ": ", "Header", "Changed", 0, Nothing, 0)
            '-- Description ------------------------------------------------------------------------------------------
            If Description <> otherVersion.Description Then AddComponentChangesToList(compChanges, "the description has been changed to " & Description, "Description", Description, 1, Nothing, 0)
            If WebVersionId <> otherVersion.WebVersionId Then AddComponentChangesToList(compChanges, "the web version has been changed to " & WebVersionId, "WebVersionId", WebVersionId, 2, Nothing, 0)

            '-- WebVersionConfigurations ------------------------------------------------------------------------
            If Configurations.SafeCount > 0 Then
                ' When this version has configuration rows, company/state/LOB differences come
                ' from each row's own Compare instead of the version columns. Rows are paired with
                ' the previous version's rows by WebVersionConfigId, and a row with no partner is
                ' compared against Nothing. Only rows on this version are visited.
                For Each cfg In Configurations
                    Dim otherCfg As WebVersionConfig
                    otherCfg = If(otherVersion.Configurations.SafeCount > 0, otherVersion.Configurations.FirstOrDefault(Function(x) x.WebVersionConfigId = cfg.WebVersionConfigId), Nothing)
                    Dim componentChanges = cfg.Compare(otherCfg, getCompanyName, getStateName, getLobName)
                    If componentChanges.SafeCount > 0 Then
                        ' If a row's change list does not already start with a Header entry, a
                        ' header naming the paired config id is inserted before it, so each config
                        ' block in the output starts with a header.
                        If componentChanges(0).PropertyChanged <> "Header" Then
                            AddComponentChangesToList(compChanges, $"Changes to the web version config {otherCfg.WebVersionConfigId}: ", "Header", "Changed", 0, Nothing, 0)
                        End If
                        compChanges.AddRange(componentChanges)
                    End If
                Next
            Else
                ' Without configuration rows the version's own columns are compared, and the
                ' delegates turn only the new ids into names.
                If CompanyId <> otherVersion.CompanyId Then AddComponentChangesToList(compChanges, "the company has been changed to " & getCompanyName.Invoke(CompanyId), "CompanyId", CompanyId, 3, Nothing, 0)
                If StateId <> otherVersion.StateId Then AddComponentChangesToList(compChanges, "the state has been changed to " & getStateName.Invoke(StateId), "StateId", StateId, 4, Nothing, 0)
                If LobId <> otherVersion.LobId Then AddComponentChangesToList(compChanges, "the line of business has been changed to " & getLobName.Invoke(LobId), "LobId", LobId, 5, Nothing, 0)
            End If

            '-- dates ------------------------------------------------------------------------------------------
            If EffectiveDate <> otherVersion.EffectiveDate Then AddComponentChangesToList(compChanges, "the effective date has been changed to " & EffectiveDate, "EffectiveDate", EffectiveDate, 6, Nothing, 0)
            If ExpirationDate <> otherVersion.ExpirationDate Then AddComponentChangesToList(compChanges, "the expiration date has been changed to " & ExpirationDate, "ExpirationDate", ExpirationDate, 7, Nothing, 0)
            ' A renewal date is reported only when it changed and also differs from the matching
            ' new-business date. So a renewal date that now equals the effective date is not
            ' listed a second time.
            If RenewalEffectiveDate <> otherVersion.RenewalEffectiveDate AndAlso RenewalEffectiveDate <> EffectiveDate Then AddComponentChangesToList(compChanges, "the renewal effective date has been changed to " & RenewalEffectiveDate, "RenewalEffectiveDate", RenewalEffectiveDate, 8, Nothing, 0)
            If RenewalExpirationDate <> otherVersion.RenewalExpirationDate AndAlso RenewalExpirationDate <> ExpirationDate Then AddComponentChangesToList(compChanges, "the renewal expiration date has been changed to " & RenewalExpirationDate, "RenewalExpirationDate", RenewalExpirationDate, 9, Nothing, 0)

            '-- other stuff -------------------------------------------------------------------------------------
            If UserCategoryId <> otherVersion.UserCategoryId Then
                AddComponentChangesToList(compChanges, "the user category has been changed to " & UserCategoryId.GetDescription(), "UserCategoryId", UserCategoryId, 10, Nothing, 0)
            End If
            If WorkflowControllerTypeId <> otherVersion.WorkflowControllerTypeId Then AddComponentChangesToList(compChanges, "the workflow controller type has been changed to " & WorkflowControllerTypeId.GetDescription(), "WorkflowControllerTypeId", WorkflowControllerTypeId, 11, Nothing, 0)
            ' The row is keyed as siteName and carries the supplied name as its value, not the
            ' numeric RouteId.
            If RouteId <> otherVersion.RouteId Then AddComponentChangesToList(compChanges, "the site has been changed to " & siteName, "siteName", siteName, 12, Nothing, 0)


            '-- AgencyViewConfig --------------------------------------------------------------------------------
            Dim configChanges As New List(Of ComponentChanges)
            ' Agency view differences are collected separately and added last, under their own
            ' header, and only when the nested Compare returned rows. Reading AgencyViewConfig
            ' here goes through the lazy getter on both versions.
            If AgencyViewConfig IsNot Nothing AndAlso otherVersion.AgencyViewConfig IsNot Nothing Then
                Dim agencyViewChanges = AgencyViewConfig.Compare(otherVersion.AgencyViewConfig)
                If agencyViewChanges.SafeCount > 0 Then
                    AddComponentChangesToList(configChanges, "Changes to agency view config:", "Header", "Changed", 0, Nothing, 0)
                    configChanges.AddRange(agencyViewChanges)
                End If
            End If
            compChanges.AddRange(configChanges)

            Return compChanges
        End Function


        ''' <summary>
        ''' Joins phrases into one sentence ending with a period, changing the list in place. For
        ''' ("A","B","C") the third item becomes " and C" and the second " B", which gives "A B and
        ''' C."; for ("A","B") the result is "A B.". With more than three items, the middle items
        ''' get a trailing comma and the last one gets " and ". A list with zero or one item gives
        ''' an empty string.
        ''' </summary>
        Protected Shared Function formatString(stringList As List(Of String)) As String
            Dim changes As String
            changes = ""
            Dim index As Integer
            If stringList.Count > 3 Then
                For index = 1 To stringList.Count - 2
                    stringList(index) = stringList(index) & ", "
                Next
                stringList(stringList.Count - 1) = " and " & stringList(stringList.Count - 1)
            ElseIf stringList.Count = 3 Then
                stringList(2) = " and " & stringList(2)
            End If
            If stringList.Count > 1 Then
                stringList(1) = " " & stringList(1)
            End If
            If stringList.Count > 1 Then
                For Each str As String In stringList
                    changes = changes & str
                Next
                changes = changes & "."
            End If
            Return changes
        End Function

        ''' <summary>
        ''' Returns defaultValue when the dictionary has no entries, when the named attribute is
        ''' absent or has no value, or when its text is neither a member name nor a numeric string
        ''' that Enum.TryParse accepts.
        ''' </summary>
        Private Function GetEnumerationValue(Of T As Structure)(attributeDictionary As WebAttributeDictionary, name As String, defaultValue As T) As T
            If attributeDictionary.SafeCount = 0 Then Return defaultValue

            Dim attr = attributeDictionary.GetAttribute(name)
            If attr IsNot Nothing AndAlso attr.Value IsNot Nothing Then
                ' Starts at the zero value of T and is overwritten only when parsing succeeds.
                Dim value = New T
                If [Enum].TryParse(attr.Value.ToString(), value) Then
                    Return value
                End If
            End If
            Return defaultValue
        End Function

        Private Sub SetEnumerationValue(Of T As Structure)(attributeDictionary As WebAttributeDictionary, name As String, value As T)
            ' Creates the attribute with a Nothing value when it is absent, so the first set on a
            ' fresh dictionary adds the entry.
            Dim attr = attributeDictionary.GetAttribute(name)

            If attr Is Nothing Then
                attr = New WebAttribute(name, Nothing)
                attributeDictionary.Add(attr)
            End If

            ' Enum.GetName returns Nothing for a number that is not a defined member. That leaves
            ' the attribute without a value, so GetEnumerationValue then falls back to the field.
            attr.Value = [Enum].GetName(GetType(T), value)
        End Sub

        Public Overrides Function CanCheckInHierarchy(usersId As Integer, Path As String, Optional ByRef CheckedOutItems As DataTable = Nothing) As Boolean
            ' The incoming Path is replaced by this version's Description, so the children receive
            ' the description as their path.
            Path = Description
            ' AndAlso skips the child checks when this version itself cannot be checked in.
            Return CanCheckIn(usersId, Path, CheckedOutItems) AndAlso CanCheckInAllChildren(usersId, Path, CheckedOutItems)
        End Function

        Public Function CanCheckInAllChildren(usersId As Integer, Path As String, Optional ByRef CheckedOutItems As DataTable = Nothing) As Boolean
            Dim Success As Boolean = True
            If Me.Workflows Is Nothing Then Return True
            For Each Workflow As WebWorkflow In Workflows
                If Not Workflow.CanCheckInHierarchy(usersId, Path, CheckedOutItems) Then
                    Success = False
                    ' Without a CheckedOutItems table, the first failing workflow ends the loop.
                    ' With a table, every workflow is still checked, and the same table is passed
                    ' to each one.
                    If CheckedOutItems Is Nothing Then Exit For
                End If
            Next

            Return Success
        End Function

        Public Overrides Function GetDescription() As String
            Return String.Format("{0} ({1}-{2})", Description, EffectiveDate.DateTime.ToShortDateString, ExpirationDate.DateTime.ToShortDateString)
        End Function

        ''' <summary>
        ''' The cache key is the same string as the workflow path.
        ''' </summary>
        Public Function GetWorkflowCacheKey(workflow As WebWorkflow) As String Implements Interfaces.Web.IWorkflowContainer.GetWorkflowCacheKey
            Return GetWorkflowPath(workflow)
        End Function

        Public Function GetWorkflowPath(workflow As WebWorkflow) As String Implements Interfaces.Web.IWorkflowContainer.GetWorkflowPath
            ' Combines this version's id and the workflow id; for example, version 12 and workflow
            ' 3 give "v12w3".
            Return String.Format("v{0}w{1}", WebVersionId, workflow.WebWorkflowId)
        End Function

        ''' <summary>
        ''' True when this version's date range covers the whole requested range and the
        ''' company/state/LOB/site match holds. Only the date parts are compared, so times are
        ''' ignored; a version covering days 1 to 365 accepts a request for days 10 to 200 but
        ''' rejects one for days 10 to 400. useRenewalDates switches to the renewal pair. An omitted
        ''' siteId is a Nullable with no value, which skips the site check.
        ''' </summary>
        Public Function IsAvailable(companyId As Integer, stateId As Integer, lobId As Integer, effectiveDate As DateTime, expirationDate As DateTime, useRenewalDates As Boolean, Optional siteId? As Integer = Nothing) As Boolean

            If useRenewalDates Then
                Return (Me.RenewalEffectiveDate.DateTime.Date <= effectiveDate.Date AndAlso
                        Me.RenewalExpirationDate.DateTime.Date >= expirationDate.Date) AndAlso
                    IsConfiguredForCompanyStateLobInternal(companyId, stateId, lobId, siteId)
            Else
                Return (Me.EffectiveDate.DateTime.Date <= effectiveDate.Date AndAlso
                        Me.ExpirationDate.DateTime.Date >= expirationDate.Date) AndAlso
                    IsConfiguredForCompanyStateLobInternal(companyId, stateId, lobId, siteId)
            End If
        End Function

        Public Function IsAvailableForWorkflowTypeId(companyId As Integer, stateId As Integer, lobId As Integer, effectiveDate As DateTime, expirationDate As DateTime, useRenewalDates As Boolean, siteId As Integer, workflowTypeId As Enums.Web.WorkflowTypes) As Boolean
            ' siteId is a plain Integer here, so it is always passed on and must equal RouteId.
            ' The workflow check then needs a workflow whose id equals the type value.
            Return (IsAvailable(companyId, stateId, lobId, effectiveDate, expirationDate, useRenewalDates, siteId) AndAlso IsConfiguredForWorkflowTypeId(workflowTypeId))
        End Function

        Public Function IsConfiguredForCompany(companyId As Integer, Optional siteId? As Integer = Nothing) As Boolean
            ' Nothing for state and LOB becomes a Nullable without a value, so those parts are not
            ' matched.
            Return IsConfiguredForCompanyStateLobInternal(companyId, Nothing, Nothing, siteId)
        End Function

        Public Function IsConfiguredForCompanyState(companyId As Integer, stateId As Integer, Optional siteId? As Integer = Nothing) As Boolean
            Return IsConfiguredForCompanyStateLobInternal(companyId, stateId, Nothing, siteId)
        End Function

        Public Function IsConfiguredForCompanyStateLob(companyId As Integer, stateId As Integer, lobId As Integer, Optional siteId? As Integer = Nothing) As Boolean
            Return IsConfiguredForCompanyStateLobInternal(companyId, stateId, lobId, siteId)
        End Function

        ''' <summary>
        ''' With configuration rows, a row matches when its CompanyId equals forCompanyId and, for
        ''' each of state and LOB that was supplied, its value matches too; the scan stops at the
        ''' first match. A row with CompanyId -1 counts for all companies, but only its LOB is
        ''' checked, not its state. Example: with a single row {company -1, LOB 7}, a query for
        ''' company 4, state 2, LOB 7 finds no exact row, sees the -1 row and returns True before
        ''' the site check; with LOB 8 it returns False.
        ''' </summary>
        Private Function IsConfiguredForCompanyStateLobInternal(forCompanyId As Integer, forStateId? As Integer, forLobId? As Integer, siteId? As Integer) As Boolean
            Dim foundIt As Boolean
            Dim foundCompanyAll As Boolean
            If Configurations.SafeCount > 0 Then
                Dim i As Integer
                While i <= Configurations.Count - 1 AndAlso Not foundIt
                    Dim cfg As WebVersionConfig = Configurations(i)
                    foundIt = cfg.CompanyId = forCompanyId
                    If foundIt Then foundIt = Not forStateId.HasValue OrElse cfg.StateId = forStateId.Value
                    If foundIt Then foundIt = Not forLobId.HasValue OrElse cfg.LobId = forLobId.Value
                    If cfg.CompanyId = -1 AndAlso (Not forLobId.HasValue OrElse cfg.LobId = forLobId.Value) Then foundCompanyAll = True
                    i += 1
                End While
                If Not foundIt AndAlso foundCompanyAll Then foundIt = True
            Else
                ' Without rows the version's own columns are used, and a CompanyId of -1 matches
                ' every query whatever the state and LOB.
                foundIt = CompanyId = forCompanyId
                If foundIt Then foundIt = Not forStateId.HasValue OrElse StateId = forStateId.Value
                If foundIt Then foundIt = Not forLobId.HasValue OrElse LobId = forLobId.Value
                If Not foundIt Then
                    If CompanyId = -1 Then foundIt = True
                End If
            End If
            ' The site filter runs after either path and only when siteId has a value; it compares
            ' against RouteId.
            If foundIt Then foundIt = Not siteId.HasValue OrElse RouteId = siteId.Value
            Return foundIt
        End Function

        Public Function IsConfiguredForWorkflowTypeId(workflowTypeId As Enums.Web.WorkflowTypes) As Boolean
            If Workflows.SafeCount > 0 Then
                ' A workflow counts when its WebWorkflowId equals the numeric value of the
                ' requested workflow type. An empty list gives False.
                Return Workflows.FirstOrDefault(Function(x) x.WebWorkflowId = workflowTypeId) IsNot Nothing
            End If
            Return False
        End Function

        Public Function IsControllerConfigNeeded() As Boolean
            ' Reads the field rather than the property, so no default config is created, and when
            ' the field is Nothing the function returns False by default. Otherwise it compares
            ' against the default AgencyViewConfig that a fresh WebVersion creates on first read,
            ' and returns True when IsEqualTo reports a difference.
            If m_AgencyViewConfig IsNot Nothing Then
                Dim newWebVersion As New WebVersion()
                IsControllerConfigNeeded = Not m_AgencyViewConfig.IsEqualTo(newWebVersion.AgencyViewConfig)
            End If
        End Function

        Public Function IsInquiryOnly() As Boolean
            ' A version with no workflows, or with none of the quote, application and pending
            ' types, counts as inquiry-only.
            Return Not IsConfiguredForWorkflowTypeId(WorkflowTypes.Quote) AndAlso
                   Not IsConfiguredForWorkflowTypeId(WorkflowTypes.Application) AndAlso
                   Not IsConfiguredForWorkflowTypeId(WorkflowTypes.Pending)
        End Function

        ''' <summary>
        ''' Builds a WebVersion element whose attributes come from one of two sources, then adds one
        ''' child element per workflow in list order. In composer mode the attributes are rebuilt
        ''' from the typed properties, skipping those at their default, and the agency view config
        ''' is nested inside. Otherwise the stored Attributes dictionary is written as it stands and
        ''' no agency view element is added.
        ''' </summary>
        Public Overloads Function ToXElement(Optional fromComposer As Boolean = False) As XElement
            Dim webVersionElement = New XElement("WebVersion")

            If fromComposer Then
                Dim newAttributes As New WebAttributeDictionary
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.Description, newAttributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.CompanyId, newAttributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.StateId, newAttributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.LobId, newAttributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ControlOverridesHandled, newAttributes)


                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.EffectiveDate, newAttributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ExpirationDate, newAttributes)

                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.RenewalEffectiveDate, newAttributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.RenewalExpirationDate, newAttributes)

                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.IsHeadquartersWorkflow, newAttributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.UserCategoryId, newAttributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.WorkflowControllerTypeId, newAttributes)
                ' StatusCode is added only when it is positive. The value is parsed from its own
                ' string form, so the attribute holds an Enums.StatusCode value.
                If StatusCode > 0 Then
                    newAttributes.Add(New WebAttribute("StatusCodeId", [System].Enum.Parse(GetType(Enums.StatusCode), StatusCode.ToString)))
                End If
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.RouteId, newAttributes)

                webVersionElement.AddAttributes(newAttributes, Nothing)

                If AgencyViewConfig IsNot Nothing Then webVersionElement.Add(AgencyViewConfig.ToXElement(fromComposer))
            Else
                webVersionElement.AddAttributes(Attributes, Nothing)
            End If

            If Workflows.SafeCount > 0 Then
                For Each wwf In Workflows
                    ' Each workflow gets the same fromComposer flag; the second argument is always
                    ' False from here.
                    webVersionElement.Add(wwf.ToXElement(fromComposer, False))
                Next
            End If

            Return webVersionElement
        End Function

        Public Overloads Function ToXml(Optional fromComposer As Boolean = False) As String
            ' XElement.ToString produces indented XML text for the element built above.
            Return ToXElement(fromComposer).ToString()
        End Function

        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Empty or whitespace-only strings and empty dates become Nothing just before
            ' serialization, so EmitDefaultValue False drops them from the output. As a result, a
            ' whitespace-only Description comes back as String.Empty once OnSerialized runs.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_XMLDocument) Then m_XMLDocument = Nothing
            If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing()
            If m_ExpirationDate.IsEmpty Then m_ExpirationDate.SetToNothing()
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restores the in-memory instance after serialization, so callers see it unchanged,
            ' apart from blank strings now being String.Empty.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_XMLDocument Is Nothing Then m_XMLDocument = String.Empty
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' DataContractSerializer runs no constructors or field initializers, so members left
            ' out of the payload arrive as Nothing. This step puts the strings back to
            ' String.Empty and the dates back to their empty state.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_XMLDocument Is Nothing Then m_XMLDocument = String.Empty
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
        End Sub

#End Region
        ''' <summary>
        ''' Builds the named child accessors on first read, starting from the base class's children,
        ''' so generic code can get or replace each child by name.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of WebVersion)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of WebWorkflow))("WebWorkFlows", Function(x) x.Workflows, Sub(x, y) x.Workflows = y)
                    ' The Attributes child is exposed as a collection; a collection assigned back
                    ' is turned into a WebAttributeDictionary keyed by attribute name.
                    m_Children.Add(Of InsCollection(Of WebAttribute))(NameOf(Attributes), Function(x) x.Attributes?.ToInsCollection(), Sub(x, y) x.Attributes = CType(y, WebAttributeDictionary))
                    m_Children.Add(Of InsCollection(Of WebVersionConfig))(NameOf(Configurations), Function(x) x.Configurations, Sub(x, y) x.Configurations = y)
                    ' The getter goes through the lazy property, so walking the children creates a
                    ' default agency view config when none is set.
                    m_Children.Add(Of AgencyViewConfig)(NameOf(AgencyViewConfig), Function(x) x.AgencyViewConfig, Sub(x, y) x.AgencyViewConfig = y)
                End If
                Return m_Children
            End Get
        End Property
        ''' <summary>
        ''' Not a data member and marked NonSerialized, so after deserialization it is Nothing and
        ''' gets rebuilt on the next read of Children.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of WebVersion)

        Public Property Configurations As InsCollection(Of WebVersionConfig)
            Get
                Return m_Configurations
            End Get
            Set
                ' Uses SetFieldValue2 rather than SetFieldValue, with the same NameOf key that
                ' Children registers for this collection.
                SetFieldValue2(m_Configurations, Value, NameOf(Configurations), True)
            End Set
        End Property
    End Class
End Namespace
