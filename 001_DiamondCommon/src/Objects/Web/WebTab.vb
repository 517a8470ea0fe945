' Holds the settings of one tab: its title, ordering, navigation and tree-view options, a
' dictionary of web attributes, and collections of web controls and web triggers. Fields map to
' table columns through DataField and to serialized members through DataMember, and each property
' setter routes writes through the base class's SetFieldValue or SetFieldValue2. Children exposes
' the attribute, control and trigger collections to generic walks of the component tree. Compare
' lists what changed against another tab, and ToXElement/ToXml build XML either from the
' properties or from the Attributes dictionary, so UpdateWebAttributesForObjectProperties must run
' first when that dictionary has to match the current properties. The serialization callbacks turn
' blank strings into Nothing while the tab is written, then restore them as empty strings.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Composer.Objects

Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization
Imports Newtonsoft.Json
Imports Ralrolor.RuleEngine.Common


Namespace Objects.Web

    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), KnownType(GetType(Diamond.Common.Enums.Web.WebTabType)), KnownType(GetType(WebTrigger)), KnownType(GetType(WebControl)), KnownType(GetType(WebAttribute))> <Serializable()> <Table("Connection_Diamond", "WebTab", Nothing, "CustomerWebTab", "webtab_id")> Partial Public Class WebTab

        Inherits ComponentBase

#Region "Member Variables"

        ''' <summary>
        ''' Column-backed and serialized; the CheckInNum property writes it through SetFieldValue2
        ''' rather than SetFieldValue.
        ''' </summary>
        <DataField("checkin_num")> <DataMember(Name:="CheckInNum", EmitDefaultValue:=False)> Protected m_CheckInNum As Integer
        <DataField("webtab_id")> <DataMember(Name:="WebTabId", EmitDefaultValue:=False)> Protected m_WebTabId As Integer
        <DataField("title")> <DataMember(Name:="Title", EmitDefaultValue:=False)> Protected m_Title As String
        ''' <summary>
        ''' Has no DataField, so it is serialized but never stored in the table. It is only written
        ''' by the Title setter, which fills it while it is still blank.
        ''' </summary>
        <DataMember(Name:="OriginalTitle", EmitDefaultValue:=False)> <System.ComponentModel.DefaultValue("")> Protected m_OriginalTitle As String = String.Empty
        <DataField("index_value")> <DataMember(Name:="Index", EmitDefaultValue:=False)> Protected m_Index As Integer
        ''' <summary>
        ''' Stored and serialized by DataContract, but JsonIgnore keeps it out of Json.NET output
        ''' and IgnoreForIsEqualTo marks it to be skipped in equality checks.
        ''' </summary>
        <IgnoreForIsEqualTo(True)> <DataField("display_index")> <DataMember(Name:="DisplayIndex", EmitDefaultValue:=False)> <JsonIgnore()> Protected m_DisplayIndex As Integer
        ''' <summary>
        ''' Has no DataField, so it travels only through serialization.
        ''' </summary>
        <DataMember(Name:="Visited", EmitDefaultValue:=False)> Protected m_Visited As Boolean
        ''' <summary>
        ''' Unlike most members here, it has no EmitDefaultValue:=False, so a False value is still
        ''' written out.
        ''' </summary>
        <DataField("supports_nested_workflows")> <DataMember(Name:="SupportsNestedWorkflows")> Protected m_SupportsNestedWorkflows As Boolean
        <DataField("packageparttype_id")> <DataMember(Name:="PackagePartTypeId", EmitDefaultValue:=False)> Protected m_PackagePartTypeId As Integer
        <DataField("webtablinktype_id")> <DataMember(Name:="LinkType", EmitDefaultValue:=False)> Protected m_LinkType As Enums.Web.WebTabLinkType
        ''' <summary>
        ''' Not column-backed. It reaches XML only through ToXElement(False), and the Children walk
        ''' sees it as an InsCollection.
        ''' </summary>
        <DataMember(Name:="Attributes", EmitDefaultValue:=False)> Protected m_Attributes As WebAttributeDictionary

        <DataField("exclude_from_treeview")> <DataMember(Name:="ExcludeFromTreeView", EmitDefaultValue:=False)> Protected m_ExcludeFromTreeView As Boolean
        <DataField("exclude_child_risks_from_treeview")> <DataMember(Name:="ExcludeChildRisksFromTreeView", EmitDefaultValue:=False)> Protected m_ExcludeChildRisksFromTreeView As Boolean
        <DataField("webtabtreeviewdisplaytype_id")> <DataMember(Name:="TreeViewDisplayType", EmitDefaultValue:=False)> Protected m_TreeViewDisplayType As Enums.Web.TreeViewDisplayType
        <DataField("webworkflownavigationtype_id")> <DataMember(Name:="NavigationType", EmitDefaultValue:=False)> <System.ComponentModel.DefaultValue(1)> Protected m_NavigationType As Enums.Web.WorkflowNavigationTypes = Enums.Web.WorkflowNavigationTypes.Navigation
        Public Const DefaultWorkflowPortionName As String = "default"
        ''' <summary>
        ''' Starts as DefaultWorkflowPortionName. ToXElement(True) leaves the attribute out while
        ''' the value still equals that constant. After a serialization round trip, a blank value
        ''' comes back as String.Empty, not as the constant.
        ''' </summary>
        <DataField("workflow_portion")> <DataMember(Name:="WorkflowPortion", EmitDefaultValue:=False)> <System.ComponentModel.DefaultValue(DefaultWorkflowPortionName)> Protected m_WorkflowPortion As String = DefaultWorkflowPortionName
        <DataField("show_title_in_stacked_workflow")> <DataMember(Name:="ShowTitleInStackedWorkflow", EmitDefaultValue:=False)> Protected m_ShowTitleInStackedWorkflow As Boolean
        ''' <summary>
        ''' Lazily built cache for the Children property. NonSerialized keeps it out of binary
        ''' serialization, so it is rebuilt on first access after a tab is revived.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of WebTab)
        ''' <summary>
        ''' Defaults to Load for tabs created in code.
        ''' </summary>
        <DataField("webtabnavigationactiontype_id")> <DataMember(Name:="NavigationActionTypeId", EmitDefaultValue:=False)> Protected m_NavigationActionTypeId As Enums.Web.NavigationActionType = Enums.Web.NavigationActionType.Load
        <DataField("expand_tab")> <DataMember(Name:="ExpandTab", EmitDefaultValue:=False)> Protected m_ExpandTab As Boolean
        ''' <summary>
        ''' This field and the two that follow have no DataField, so they are serialized but not
        ''' stored as columns.
        ''' </summary>
        <DataMember(Name:="WebTabType", EmitDefaultValue:=False)> Protected m_WebTabType As Enums.Web.WebTabType
        <DataMember(Name:="ExcludeItemCountInTreeView", EmitDefaultValue:=False)> Protected m_ExcludeItemCountInTreeView As Boolean
        ''' <summary>
        ''' Private where its neighbours are Protected, so subclasses can reach it only through the
        ''' overridable property.
        ''' </summary>
        <DataMember(Name:="ShouldEvaluateNavigationActionOnTabChange", EmitDefaultValue:=False)> Private m_ShouldEvaluateNavigationActionOnTabChange As Boolean
        ''' <summary>
        ''' Serialized only. Json.NET output skips it when it is empty, through
        ''' ShouldSerializem_WebControls.
        ''' </summary>
        <DataMember(Name:="WebControls", EmitDefaultValue:=False)> Protected m_WebControls As InsCollection(Of WebControl)
        ''' <summary>
        ''' Serialized only. Json.NET output skips it when it is empty, through
        ''' ShouldSerializem_WebTriggers.
        ''' </summary>
        <DataMember(Name:="WebTriggers", EmitDefaultValue:=False)> Protected m_WebTriggers As InsCollection(Of WebTrigger)

#End Region

#Region "Properties"

        ''' <summary>
        ''' Aliases WebTabId, so a write through either name goes through the WebTabId setter and
        ''' its change tracking.
        ''' </summary>
        <InternalProperty()> Public Overrides Property ComponentId() As Integer
            Get
                Return Me.WebTabId
            End Get
            Set(ByVal Value As Integer)
                Me.WebTabId = Value
            End Set
        End Property

        <InternalProperty()> Public Overrides Property CheckInNum() As Integer
            Get
                Return m_CheckInNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue2(m_CheckInNum, Value, "CheckInNum", True)
            End Set
        End Property

        <InternalProperty()> Public Property WebTabId() As Integer
            Get
                Return m_WebTabId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue2(m_WebTabId, Value, "WebTabId", True)
            End Set
        End Property

        Public Property Title() As String
            Get
                Return m_Title
            End Get
            Set(ByVal Value As String)
                ' Records the first title ever assigned. For example, on a new tab, Title =
                ' "Drivers" sets OriginalTitle to "Drivers", and a later Title = "Vehicles" leaves
                ' it as "Drivers". It writes the field directly, so OriginalTitle raises no change
                ' notification of its own.
                If String.IsNullOrWhiteSpace(OriginalTitle) Then
                    m_OriginalTitle = Value
                End If
                SetFieldValue(m_Title, Value, "Title", True)
            End Set
        End Property

        ''' <summary>
        ''' Read-only. It is set only by the Title setter or by deserialization.
        ''' </summary>
        Public ReadOnly Property OriginalTitle() As String
            Get
                Return m_OriginalTitle
            End Get
        End Property

        Public Property Index() As Integer
            Get
                Return m_Index
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_Index, Value, "Index", True)
            End Set
        End Property

        Public Property DisplayIndex() As Integer
            Get
                Return m_DisplayIndex
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_DisplayIndex, Value, "DisplayIndex", True)
            End Set
        End Property

        Public Property Visited() As Boolean
            Get
                Return m_Visited
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_Visited, Value, "Visited", True)
            End Set
        End Property

        Public Property SupportsNestedWorkflows() As Boolean
            Get
                Return m_SupportsNestedWorkflows
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_SupportsNestedWorkflows, Value, "SupportsNestedWorkflows", True)
            End Set
        End Property

        Public Property PackagePartTypeId() As Integer
            Get
                Return m_PackagePartTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PackagePartTypeId, Value, "PackagePartTypeId", True)
            End Set
        End Property

        Public Property LinkType() As Enums.Web.WebTabLinkType
            Get
                Return m_LinkType
            End Get
            Set(ByVal Value As Enums.Web.WebTabLinkType)
                SetFieldValue(m_LinkType, Value, "LinkType", True)
            End Set
        End Property

        Public Property Attributes() As WebAttributeDictionary
            Get
                Return m_Attributes
            End Get
            Set(ByVal Value As WebAttributeDictionary)
                ' Passes False as the final SetFieldValue argument, as the collection setters and
                ' several tree-view settings do, while most scalar setters pass True.
                SetFieldValue(m_Attributes, Value, "Attributes", False)
            End Set
        End Property

        ''' <summary>
        ''' Json.NET convention: ShouldSerialize plus the member name. The member is the field
        ''' m_WebControls, so the method name must keep the m_ prefix, or Json.NET will not pick it
        ''' up.
        ''' </summary>
        Public Function ShouldSerializem_WebControls() As Boolean
            Return m_WebControls.SafeCount > 0
        End Function

        ''' <summary>
        ''' Same convention as above, applied to m_WebTriggers.
        ''' </summary>
        Public Function ShouldSerializem_WebTriggers() As Boolean
            Return m_WebTriggers.SafeCount > 0
        End Function

        Public Property WebControls() As InsCollection(Of WebControl)
            Get
                Return m_WebControls
            End Get
            Set(ByVal Value As InsCollection(Of WebControl))
                SetFieldValue(m_WebControls, Value, "WebControls", False)
            End Set
        End Property

        Public Property WebTriggers() As InsCollection(Of WebTrigger)
            Get
                Return m_WebTriggers
            End Get
            Set(ByVal Value As InsCollection(Of WebTrigger))
                SetFieldValue(m_WebTriggers, Value, "WebTriggers", False)
            End Set
        End Property

        Public Property ExcludeFromTreeView() As Boolean
            Get
                Return m_ExcludeFromTreeView
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_ExcludeFromTreeView, Value, "ExcludeFromTreeView", False)
            End Set
        End Property

        Public Property ExcludeChildRisksFromTreeView() As Boolean
            Get
                Return m_ExcludeChildRisksFromTreeView
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_ExcludeChildRisksFromTreeView, Value, "ExcludeChildRisksFromTreeView", False)
            End Set
        End Property

        Public Property TreeViewDisplayType() As Enums.Web.TreeViewDisplayType
            Get
                Return m_TreeViewDisplayType
            End Get
            Set(ByVal Value As Enums.Web.TreeViewDisplayType)
                SetFieldValue(m_TreeViewDisplayType, Value, "TreeViewDisplayType", False)
            End Set
        End Property

        <System.ComponentModel.DefaultValue(1)> Public Property NavigationType() As Enums.Web.WorkflowNavigationTypes
            Get
                Return m_NavigationType
            End Get
            Set(ByVal Value As Enums.Web.WorkflowNavigationTypes)
                SetFieldValue(m_NavigationType, Value, "NavigationType", True)
            End Set
        End Property

        <System.ComponentModel.DefaultValue(DefaultWorkflowPortionName)> Public Property WorkflowPortion() As String
            Get
                Return m_WorkflowPortion
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_WorkflowPortion, Value, "WorkflowPortion", True)
            End Set
        End Property

        Public Property ShowTitleInStackedWorkflow As Boolean
            Get
                Return m_ShowTitleInStackedWorkflow
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ShowTitleInStackedWorkflow, value, "ShowTitleInStackedWorkflow", True)
            End Set
        End Property

        ''' <summary>
        ''' Built once, on first access, on top of the base class's children. It registers three
        ''' named entries, each with a getter lambda and a setter lambda, so generic code can read
        ''' and replace the nested collections without knowing this type.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of WebTab)(MyBase.Children)
                    ' Attributes are exposed to the child walk as an InsCollection, or Nothing
                    ' when absent. A collection handed back is turned into a
                    ' WebAttributeDictionary keyed by attribute name.
                    m_Children.Add(Of InsCollection(Of WebAttribute))("Attributes", Function(x) If(x.Attributes IsNot Nothing, x.Attributes.ToInsCollection(), Nothing), Sub(x, y) x.Attributes = CType(y, WebAttributeDictionary))
                    ' Controls and triggers are handed over as the stored collections themselves,
                    ' with no conversion in either direction.
                    m_Children.Add(Of InsCollection(Of WebControl))("WebControls", Function(x) x.WebControls, Sub(x, y) x.WebControls = y)
                    m_Children.Add(Of InsCollection(Of WebTrigger))("WebTriggers", Function(x) x.WebTriggers, Sub(x, y) x.WebTriggers = y)
                End If
                Return m_Children
            End Get
        End Property

        Public Property NavigationActionTypeId() As Enums.Web.NavigationActionType
            Get
                Return m_NavigationActionTypeId
            End Get
            Set(ByVal Value As Enums.Web.NavigationActionType)
                SetFieldValue(m_NavigationActionTypeId, Value, "NavigationActionTypeId", False)
            End Set
        End Property

        Public Property ExpandTab As Boolean
            Get
                Return m_ExpandTab
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExpandTab, value, "ExpandTab", True)
            End Set
        End Property

        Public Property WebTabType As Enums.Web.WebTabType
            Get
                Return m_WebTabType
            End Get
            Set(ByVal value As Enums.Web.WebTabType)
                SetFieldValue(m_WebTabType, value, "WebTabType", True)
            End Set
        End Property

        Public Property ExcludeItemCountInTreeView As Boolean
            Get
                Return Me.m_ExcludeItemCountInTreeView
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Me.m_ExcludeItemCountInTreeView, value, "ExcludeItemCountInTreeView", True)
            End Set
        End Property
        ''' <summary>
        ''' Overridable so derived tabs can change how this flag is read or stored.
        ''' </summary>
        Public Overridable Property ShouldEvaluateNavigationActionOnTabChange As Boolean
            Get
                Return m_ShouldEvaluateNavigationActionOnTabChange
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Me.m_ShouldEvaluateNavigationActionOnTabChange, value, "ShouldEvaluateNavigationActionOnTabChange", True)
            End Set
        End Property

#End Region

#Region "Methods"
        ''' <summary>
        ''' Copies nine property values into Attributes as strings, so that ToXElement(False), which
        ''' writes only Attributes, reflects them. Enums become their ToString names, Booleans
        ''' become "True" or "False", and an Index of 3 becomes "3". Attributes must already be
        ''' assigned, because it is used without a null check. WorkflowPortion,
        ''' ShowTitleInStackedWorkflow, ExpandTab and SupportsNestedWorkflows are not copied.
        ''' </summary>
        Public Sub UpdateWebAttributesForObjectProperties()
            Me.Attributes.SetAttributeValue("Title", Title, False, False, 1)
            Me.Attributes.SetAttributeValue("Index", Index.ToString(), False, False, 1)
            Me.Attributes.SetAttributeValue("LinkType", LinkType.ToString(), False, False, 1)
            Me.Attributes.SetAttributeValue("ExcludeFromTreeView", ExcludeFromTreeView.ToString(), False, False, 1)
            Me.Attributes.SetAttributeValue("ExcludeChildRisksFromTreeView", ExcludeChildRisksFromTreeView.ToString(), False, False, 1)
            Me.Attributes.SetAttributeValue("NavigationType", NavigationType.ToString(), False, False, 1)
            Me.Attributes.SetAttributeValue("NavigationActionTypeId", NavigationActionTypeId.ToString(), False, False, 1)
            Me.Attributes.SetAttributeValue("TreeViewDisplayType", TreeViewDisplayType.ToString(), False, False, 1)
            Me.Attributes.SetAttributeValue("ShouldEvaluateNavigationActionOnTabChange", ShouldEvaluateNavigationActionOnTabChange.ToString(), False, False, 1)
        End Sub

        ''' <summary>
        ''' For example, Title "Drivers" with Index 2 gives "Drivers / Index 2".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("{0} / Index {1}", Title, Index)
        End Function

        ''' <summary>
        ''' Treats Me as the new state and otherWebTab as the earlier one. With no earlier tab, or
        ''' one whose title compares equal to "", it returns a single "created" entry. Otherwise it
        ''' returns a header entry and then one entry for each of the thirteen compared properties
        ''' that differ, numbered 1 to 13 in a fixed order. DisplayIndex, Visited,
        ''' PackagePartTypeId, ExpandTab, WebTabType, Attributes, controls and triggers are not
        ''' compared.
        ''' </summary>
        Public Function Compare(ByVal otherWebTab As WebTab) As List(Of ComponentChanges)
            Dim componentChangesList As List(Of ComponentChanges) = New List(Of ComponentChanges)

            ' VB string "=" treats Nothing as equal to "", so an earlier tab whose Title is
            ' Nothing is also reported as created.
            If otherWebTab Is Nothing OrElse otherWebTab.Title = "" Then
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChangesList, "The web tab " & [Title] & " was created.", "Header", "Created", 0, Nothing, 0)
                Return componentChangesList
            End If

            ' The header names the earlier title, while each detail line reports the new value.
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChangesList, "Changes made to the web tab " & otherWebTab.Title & ":", "Header", "Changed", 0, Nothing, 0)
            If Not [Title] = otherWebTab.Title Then Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChangesList, "The caption has been changed to " & [Title], "Title", [Title], 1, Nothing, 0)
            If Not Me.Index = otherWebTab.Index Then Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChangesList, "The index has been changed to (" & Me.Index & ")", "Index", Me.Index, 2, Nothing, 0)
            ' Enum.GetName returns Nothing for a value the enum does not define, so the message
            ' then ends right after "changed to ".
            If Not Me.LinkType = otherWebTab.LinkType Then Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChangesList, "Link type has changed to " & System.Enum.GetName(GetType(Enums.Web.WebTabLinkType), Me.LinkType), "LinkType", Me.LinkType, 3, Nothing, 0)
            If Not Me.ExcludeFromTreeView = otherWebTab.ExcludeFromTreeView Then Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChangesList, "Exclude from tree view has been set to " & Me.ExcludeFromTreeView, "ExcludeFromTreeView", Me.ExcludeFromTreeView, 4, Nothing, 0)
            If Not Me.ExcludeChildRisksFromTreeView = otherWebTab.ExcludeChildRisksFromTreeView Then Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChangesList, "Exclude child risks from treeview has been set to " & Me.ExcludeChildRisksFromTreeView, "ExcludeChildRisksFromTreeView", Me.ExcludeChildRisksFromTreeView, 5, Nothing, 0)
            If Not Me.ShowTitleInStackedWorkflow = otherWebTab.ShowTitleInStackedWorkflow Then Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChangesList, "Show title in stacked workflow has been set to " & Me.ShowTitleInStackedWorkflow, "ShowTitleInStackedWorkflow", Me.ShowTitleInStackedWorkflow, 6, Nothing, 0)
            If Not Me.WorkflowPortion = otherWebTab.WorkflowPortion Then Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChangesList, "Workflow Portion has been changed to " & Me.WorkflowPortion, "WorkflowPortion", Me.WorkflowPortion, 7, Nothing, 0)
            ' The message reports only whether the new value equals Navigation, as True or False,
            ' while the enum value itself is passed as the change value.
            If Not Me.NavigationType = otherWebTab.NavigationType Then Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChangesList, "Show navigation has been set to " & (Me.NavigationType = Enums.Web.WorkflowNavigationTypes.Navigation), "NavigationType", Me.NavigationType, 8, Nothing, 0)
            If Not Me.NavigationActionTypeId = otherWebTab.NavigationActionTypeId Then Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChangesList, "The navigation action type has been changed to " & System.Enum.GetName(GetType(Enums.Web.NavigationActionType), Me.NavigationActionTypeId), "NavigationActionTypeId", Me.NavigationActionTypeId, 9, Nothing, 0)
            If Not Me.SupportsNestedWorkflows = otherWebTab.SupportsNestedWorkflows Then Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChangesList, "Supports nested workflows has been changed to " & Me.SupportsNestedWorkflows, "SupportsNestedWorkflows", Me.SupportsNestedWorkflows, 10, Nothing, 0)
            If Not Me.TreeViewDisplayType = otherWebTab.TreeViewDisplayType Then Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChangesList, "The tree view display type has been changed to " & System.Enum.GetName(GetType(Enums.Web.TreeViewDisplayType), Me.TreeViewDisplayType), "TreeViewDisplayType", Me.TreeViewDisplayType, 11, Nothing, 0)
            If Not Me.ExcludeItemCountInTreeView = otherWebTab.ExcludeItemCountInTreeView Then Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChangesList, "The exclude item count in tree view has been changes to " & Me.ExcludeItemCountInTreeView, "ExcludeItemCountInTreeView", Me.ExcludeItemCountInTreeView, 12, Nothing, 0)
            If Not Me.ShouldEvaluateNavigationActionOnTabChange = otherWebTab.ShouldEvaluateNavigationActionOnTabChange Then Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChangesList, "ShouldEvaluateNavigationActionOnTabChange has changed to " & Me.ShouldEvaluateNavigationActionOnTabChange, "ShouldEvaluateNavigationActionOnTabChange", Me.ShouldEvaluateNavigationActionOnTabChange, 13, Nothing, 0)
            Return componentChangesList
        End Function
        ''' <summary>
        ''' Has no DataMember or DataField and no change tracking, so it is neither serialized by
        ''' the data contract nor stored.
        ''' </summary>
        Public Property NavigationDirection As Enums.Web.NavigationDirectionEnum

        ''' <summary>
        ''' Extends the path with this tab's title, so "/Policy" becomes "/Policy/Drivers". Path is
        ''' ByVal, so the caller's string is unchanged. AndAlso skips the children entirely when the
        ''' tab itself cannot be checked in.
        ''' </summary>
        Public Overloads Overrides Function CanCheckInHierarchy(ByVal usersId As Integer, ByVal Path As String, Optional ByRef CheckedOutItems As DataTable = Nothing) As Boolean
            Path &= "/" & Title

            Return CanCheckIn(usersId, Path, CheckedOutItems) AndAlso CanCheckInAllChildren(usersId, Path, CheckedOutItems)
        End Function

        ''' <summary>
        ''' Only WebControls are checked; triggers and attributes are not. The path passed to each
        ''' control is the one given here, already extended with the tab title by
        ''' CanCheckInHierarchy.
        ''' </summary>
        Public Function CanCheckInAllChildren(ByVal usersId As Integer, ByVal Path As String, Optional ByRef CheckedOutItems As DataTable = Nothing) As Boolean
            Dim returnValue As Boolean = True

            If WebControls Is Nothing Then
                Return True
            End If

            For Each comp As WebControl In WebControls
                If Not comp.CanCheckInHierarchy(usersId, Path, CheckedOutItems) Then
                    returnValue = False
                    ' Without a table, the first failure decides the result. With a table, the
                    ' loop keeps visiting the remaining controls, handing each the same ByRef
                    ' table.
                    If CheckedOutItems Is Nothing Then
                        Exit For
                    End If
                End If
            Next

            Return returnValue
        End Function


        ''' <summary>
        ''' Falls back to a 1-based label when the title is blank. Index 0 with no controls gives
        ''' "Tab #1". With controls, the first control's description is appended in parentheses, as
        ''' in "Tab #1 (x)".
        ''' </summary>
        Public Overrides Function GetDescription() As String
            Dim returnValue As String = Me.Title

            If String.IsNullOrWhiteSpace(returnValue) Then
                returnValue = String.Format("Tab #{0}", Me.Index + 1)

                If Me.WebControls.SafeCount > 0 Then
                    returnValue = String.Format("{0} ({1})", returnValue, Me.WebControls(0).GetDescription())
                End If
            End If

            Return returnValue
        End Function

        ''' <summary>
        ''' In composer mode, the attributes come from the properties. Title and Index are always
        ''' added, and each other property only when the shared helper finds it differs from its
        ''' default. Otherwise the Attributes dictionary is written as it stands, so it may lag
        ''' behind the properties. Triggers are then appended before controls, and each is given the
        ''' same fromComposer flag.
        ''' </summary>
        Public Function ToXElement(Optional ByVal fromComposer As Boolean = False) As XElement
            Dim returnValue As XElement = New XElement("WebTab")

            If fromComposer Then
                Dim webAttributes As WebAttributeDictionary = New WebAttributeDictionary()
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.WebTabId, webAttributes)
                webAttributes.Add(New WebAttribute("Title", Me.Title))
                webAttributes.Add(New WebAttribute("Index", Me.Index))
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.PackagePartTypeId, webAttributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.LinkType, webAttributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ExcludeFromTreeView, webAttributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ExcludeChildRisksFromTreeView, webAttributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.TreeViewDisplayType, webAttributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.NavigationType, webAttributes)

                ' Checked against DefaultWorkflowPortionName before the helper runs, so "default"
                ' never produces an attribute, while any other value, including "", is left for
                ' the helper to judge.
                If Me.WorkflowPortion <> DefaultWorkflowPortionName Then
                    _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.WorkflowPortion, webAttributes)
                End If

                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ShowTitleInStackedWorkflow, webAttributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.NavigationActionTypeId, webAttributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ExpandTab, webAttributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.SupportsNestedWorkflows, webAttributes)
                returnValue.AddAttributesWithBlankValues(webAttributes, Nothing)
            Else
                returnValue.AddAttributes(Me.Attributes, Nothing)
            End If

            If Me.WebTriggers.SafeCount > 0 Then
                For Each trigger As WebTrigger In Me.WebTriggers

                    ' Triggers carrying a DoNotSave attribute are left out of the XML. Controls
                    ' have no such filter.
                    If Not trigger.HasAttribute("DoNotSave") Then
                        returnValue.Add(trigger.ToXElement(fromComposer))
                    End If
                Next
            End If

            If Me.WebControls.SafeCount > 0 Then
                For Each control As WebControl In Me.WebControls
                    returnValue.Add(control.ToXElement(fromComposer, Nothing))
                Next
            End If

            Return returnValue
        End Function

        ''' <summary>
        ''' XElement.ToString() returns indented XML text.
        ''' </summary>
        Public Function ToXml(Optional ByVal fromComposer As Boolean = False) As String

            Return ToXElement(fromComposer).ToString()

        End Function

        ''' <summary>
        ''' Field initializers, such as the WorkflowPortion and NavigationActionTypeId defaults,
        ''' take effect when a tab is created through this constructor.
        ''' </summary>
        Public Sub New()
        End Sub

#End Region

#Region " Serialization Helper Methods "
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank value becomes Nothing only while the tab is written, so
            ' EmitDefaultValue:=False drops it from the output. These callbacks write fields
            ' directly, bypassing SetFieldValue, so they raise no change tracking.
            If String.IsNullOrWhiteSpace(Me.m_Title) Then Me.m_Title = Nothing
            If String.IsNullOrWhiteSpace(Me.m_WorkflowPortion) Then Me.m_WorkflowPortion = Nothing
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members that were absent from the input come back as String.Empty rather than
            ' Nothing, so a missing WorkflowPortion ends up as "" and not as
            ' DefaultWorkflowPortionName.
            If m_Title Is Nothing Then Me.m_Title = String.Empty
            If m_WorkflowPortion Is Nothing Then Me.m_WorkflowPortion = String.Empty
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the strings nulled by OnSerializingMethod. A whitespace-only title such as
            ' "  " therefore comes back as "", not as its original text.
            If m_Title Is Nothing Then Me.m_Title = String.Empty
            If m_WorkflowPortion Is Nothing Then Me.m_WorkflowPortion = String.Empty
        End Sub
#End Region

    End Class
End Namespace
