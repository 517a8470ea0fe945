Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Enums.Web

Namespace Objects.Web

    ''' <summary>
    ''' A workflow of a web version, or one nested in a control: how its tabs are navigated and
    ''' shown, and the tabs themselves. WebWorkflowId holds the workflow's type (WorkflowTypes) for
    ''' the workflows directly under a version.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
     KnownType(GetType(WebTab)), KnownType(GetType(WebAttribute))>
    Public Class WebWorkflow
        Inherits ComponentBase

#Region "Fields"

        ''' <summary>
        ''' Every DataMember here sets EmitDefaultValue False, so a member at 0, False or Nothing is
        ''' left out when serialized and reads back at that same default. This field serves as both
        ''' the workflow's id and its type number, because ComponentId, WebWorkflowId and
        ''' WorkflowTypeId all read it.
        ''' </summary>
        <DataMember(Name:="WebWorkflowId", EmitDefaultValue:=False)> Protected m_WebWorkflowId As Integer
        <DataMember(Name:="CheckInNum", EmitDefaultValue:=False)> Protected m_CheckInNum As Integer
        <DataMember(Name:="WebWorkflowKeyId", EmitDefaultValue:=False)> Protected m_WebWorkflowKeyId As Integer
        <DataMember(Name:="WorkflowControllerTypeId", EmitDefaultValue:=False)> Protected m_WorkflowControllerTypeId As WorkflowControllerType
        <DataMember(Name:="DisplayType", EmitDefaultValue:=False)> Protected m_DisplayType As WorkflowNavigationDisplayTypes
        <DataMember(Name:="NavigationType", EmitDefaultValue:=False)> Protected m_NavigationType As WorkflowNavigationTypes
        <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
        <DataMember(Name:="HeaderControl", EmitDefaultValue:=False)> Protected m_HeaderControl As String
        <DataMember(Name:="ExpandPanels", EmitDefaultValue:=False)> Protected m_ExpandPanels As Boolean
        <DataMember(Name:="StartingTabIndex", EmitDefaultValue:=False)> Protected m_StartingTabIndex As Integer
        <DataMember(Name:="ContinueWorkflowStartingTabIndex", EmitDefaultValue:=False)> Protected m_ContinueWorkflowStartingTabIndex As Integer
        <DataMember(Name:="Prefill", EmitDefaultValue:=False)> Protected m_Prefill As Boolean
        <DataMember(Name:="PrefillStartingTabIndex", EmitDefaultValue:=False)> Protected m_PrefillStartingTabIndex As Integer
        <DataMember(Name:="NoPrefillStartingTabIndex", EmitDefaultValue:=False)> Protected m_NoPrefillStartingTabIndex As Integer
        <DataMember(Name:="RequireSequentialTabs", EmitDefaultValue:=False)> Protected m_RequireSequentialTabs As Boolean
        <DataMember(Name:="EndOfWorkflowMethodTypeId", EmitDefaultValue:=False)> Protected m_EndOfWorkflowMethodTypeId As EndOfWorkflowMethodType
        <DataMember(Name:="PackagePartTabs", EmitDefaultValue:=False)> Protected m_PackagePartTabs As Boolean
        <DataMember(Name:="TabChangeSync", EmitDefaultValue:=False)> Protected m_TabChangeSync As Boolean
        <DataMember(Name:="IsGuided", EmitDefaultValue:=False)> Protected m_IsGuided As Boolean
        <DataMember(Name:="ConfigName", EmitDefaultValue:=False)> Protected m_ConfigName As String
        <DataMember(Name:="Attributes", EmitDefaultValue:=False)> Protected m_Attributes As WebAttributeDictionary
        ''' <summary>
        ''' Kept in order; ToXElement writes the tabs in this order, and CanCheckInHierarchy checks
        ''' them in this order.
        ''' </summary>
        <DataMember(Name:="WebTabs", EmitDefaultValue:=False)> Protected m_WebTabs As InsCollection(Of WebTab)

#End Region

#Region "Properties"

        ''' <summary>
        ''' Routed through the WebWorkflowId property rather than the field, so a set made through
        ''' ComponentId reaches SetFieldValue under the name "WebWorkflowId", not "ComponentId".
        ''' </summary>
        Public Overrides Property ComponentId As Integer
            Get
                Return WebWorkflowId
            End Get
            Set(value As Integer)
                WebWorkflowId = value
            End Set
        End Property

        ''' <summary>
        ''' Stored with the other fields, but ToXElement never writes it, in either form of the
        ''' element.
        ''' </summary>
        Public Overrides Property CheckInNum As Integer
            Get
                Return m_CheckInNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_CheckInNum, value, "CheckInNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The attribute declares 0 as the default. Among these properties only WebWorkflowId and
        ''' WebWorkflowKeyId carry it.
        ''' </summary>
        <DefaultValue(0)>
        Public Property WebWorkflowId As Integer
            Get
                Return m_WebWorkflowId
            End Get
            Set(value As Integer)
                SetFieldValue(m_WebWorkflowId, value, "WebWorkflowId", True)
            End Set
        End Property

        ''' <summary>
        ''' The workflow's type as a number; the type is kept in WebWorkflowId.
        ''' </summary>
        Public ReadOnly Property WorkflowTypeId As Integer
            Get
                ' Has no storage of its own, so it cannot be set separately. Reading the type is
                ' reading the id: after WebWorkflowId = 4, this returns 4.
                Return m_WebWorkflowId
            End Get
        End Property

        <DefaultValue(0)>
        Public Property WebWorkflowKeyId As Integer
            Get
                Return m_WebWorkflowKeyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_WebWorkflowKeyId, value, "WebWorkflowKeyId", True)
            End Set
        End Property

        Public Property WorkflowControllerTypeId As WorkflowControllerType
            Get
                Return m_WorkflowControllerTypeId
            End Get
            Set(value As WorkflowControllerType)
                SetFieldValue(m_WorkflowControllerTypeId, value, "WorkflowControllerTypeId", True)
            End Set
        End Property

        Public Property DisplayType As WorkflowNavigationDisplayTypes
            Get
                Return m_DisplayType
            End Get
            Set(value As WorkflowNavigationDisplayTypes)
                SetFieldValue(m_DisplayType, value, "DisplayType", True)
            End Set
        End Property

        Public Property NavigationType As WorkflowNavigationTypes
            Get
                Return m_NavigationType
            End Get
            Set(value As WorkflowNavigationTypes)
                SetFieldValue(m_NavigationType, value, "NavigationType", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property HeaderControl As String
            Get
                Return m_HeaderControl
            End Get
            Set(value As String)
                SetFieldValue(m_HeaderControl, value, "HeaderControl", True)
            End Set
        End Property

        Public Property ExpandPanels As Boolean
            Get
                Return m_ExpandPanels
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExpandPanels, value, "ExpandPanels", True)
            End Set
        End Property

        ''' <summary>
        ''' This class stores the general, continue, prefill and no-prefill start indexes
        ''' independently. It never chooses among them and never checks any of them against
        ''' WebTabs.Count.
        ''' </summary>
        Public Property StartingTabIndex As Integer
            Get
                Return m_StartingTabIndex
            End Get
            Set(value As Integer)
                SetFieldValue(m_StartingTabIndex, value, "StartingTabIndex", True)
            End Set
        End Property

        Public Property ContinueWorkflowStartingTabIndex As Integer
            Get
                Return m_ContinueWorkflowStartingTabIndex
            End Get
            Set(value As Integer)
                SetFieldValue(m_ContinueWorkflowStartingTabIndex, value, "ContinueWorkflowStartingTabIndex", True)
            End Set
        End Property

        Public Property Prefill As Boolean
            Get
                Return m_Prefill
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Prefill, value, "Prefill", True)
            End Set
        End Property

        Public Property PrefillStartingTabIndex As Integer
            Get
                Return m_PrefillStartingTabIndex
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrefillStartingTabIndex, value, "PrefillStartingTabIndex", True)
            End Set
        End Property

        Public Property NoPrefillStartingTabIndex As Integer
            Get
                Return m_NoPrefillStartingTabIndex
            End Get
            Set(value As Integer)
                SetFieldValue(m_NoPrefillStartingTabIndex, value, "NoPrefillStartingTabIndex", True)
            End Set
        End Property

        Public Property RequireSequentialTabs As Boolean
            Get
                Return m_RequireSequentialTabs
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RequireSequentialTabs, value, "RequireSequentialTabs", True)
            End Set
        End Property

        Public Property EndOfWorkflowMethodTypeId As EndOfWorkflowMethodType
            Get
                Return m_EndOfWorkflowMethodTypeId
            End Get
            Set(value As EndOfWorkflowMethodType)
                SetFieldValue(m_EndOfWorkflowMethodTypeId, value, "EndOfWorkflowMethodTypeId", True)
            End Set
        End Property

        Public Property PackagePartTabs As Boolean
            Get
                Return m_PackagePartTabs
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PackagePartTabs, value, "PackagePartTabs", True)
            End Set
        End Property

        Public Property TabChangeSync As Boolean
            Get
                Return m_TabChangeSync
            End Get
            Set(value As Boolean)
                SetFieldValue(m_TabChangeSync, value, "TabChangeSync", True)
            End Set
        End Property

        Public Property IsGuided As Boolean
            Get
                Return m_IsGuided
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsGuided, value, "IsGuided", True)
            End Set
        End Property

        Public Property ConfigName As String
            Get
                Return m_ConfigName
            End Get
            Set(value As String)
                SetFieldValue(m_ConfigName, value, "ConfigName", True)
            End Set
        End Property

        Public Property Attributes As WebAttributeDictionary
            Get
                ' Created on first read and stored straight into the field without going through
                ' SetFieldValue, so this getter never returns Nothing. Assigning Nothing through
                ' the setter only means the next read creates a fresh empty dictionary.
                If m_Attributes Is Nothing Then m_Attributes = New WebAttributeDictionary
                Return m_Attributes
            End Get
            Set(value As WebAttributeDictionary)
                SetFieldValue(m_Attributes, value, "Attributes", False)
            End Set
        End Property

        Public Property WebTabs As InsCollection(Of WebTab)
            Get
                ' Same lazy creation as Attributes: a workflow deserialized without tabs gets an
                ' empty collection on first read, so callers such as CanCheckInHierarchy and
                ' ToXElement can loop without a null check.
                If m_WebTabs Is Nothing Then m_WebTabs = New InsCollection(Of WebTab)
                Return m_WebTabs
            End Get
            Set(value As InsCollection(Of WebTab))
                SetFieldValue(m_WebTabs, value, "WebTabs", False)
            End Set
        End Property

#End Region

#Region "Methods"

        Public Overrides Function GetDescription() As String
            ' ConfigName wins unless it is Nothing, empty or white space. For example, ConfigName
            ' "  " with Description "Quote" gives "Quote". When both are unset, the result is
            ' Description as it stands, which may be Nothing.
            Return If(String.IsNullOrWhiteSpace(m_ConfigName), m_Description, m_ConfigName)
        End Function

        ''' <summary>
        ''' CheckedOutItems is ByRef and is passed by reference to CanCheckIn and to each tab.
        ''' Anything those calls assign to it is seen by the later calls, by the Nothing test in the
        ''' loop and by the caller. Path is ByVal, so the extension stays local.
        ''' </summary>
        Public Overrides Function CanCheckInHierarchy(usersId As Integer, Path As String, Optional ByRef CheckedOutItems As DataTable = Nothing) As Boolean
            ' The workflow's description extends the path its tabs are reported under.
            Path &= "/" & GetDescription()
            ' The workflow itself is checked first. If that check fails, the method returns False
            ' at once and visits no tab, even when a table was supplied.
            If Not CanCheckIn(usersId, Path, CheckedOutItems) Then Return False
            Dim success As Boolean = True
            ' Each tab receives the same extended path. For example, Path "Version" and ConfigName
            ' "Quote" give every tab the path "Version/Quote".
            For Each webTab As WebTab In WebTabs
                If Not webTab.CanCheckInHierarchy(usersId, Path, CheckedOutItems) Then
                    success = False
                    ' With no table, the first failing tab ends the loop. With a table, the loop
                    ' goes on, so every remaining tab is still checked with that table, while the
                    ' result stays False.
                    If CheckedOutItems Is Nothing Then Exit For
                End If
            Next
            ' True only when the workflow and every tab pass. An empty WebTabs gives the
            ' workflow's own CanCheckIn result.
            Return success
        End Function

        ''' <summary>
        ''' The workflow as a WebWorkflow element. The composer form builds the attributes from
        ''' the properties, leaving out those at their defaults; otherwise the Attributes loaded
        ''' with the workflow are written as they are. The tabs follow unless attributesOnly is set.
        ''' </summary>
        Public Function ToXElement(fromComposer As Boolean, attributesOnly As Boolean) As XElement
            Dim element As New XElement("WebWorkflow")
            If fromComposer Then
                ' A fresh dictionary, so the composer form neither reads nor changes the
                ' Attributes loaded with the workflow.
                Dim attributes As New WebAttributeDictionary
                ' Each property is passed as a lambda over this instance, and the shared helper
                ' decides whether it is added. ComponentId, CheckInNum, Attributes and WebTabs are
                ' never offered as attributes.
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.WebWorkflowId, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.WebWorkflowKeyId, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ConfigName, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.Description, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.WorkflowControllerTypeId, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.DisplayType, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.NavigationType, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.HeaderControl, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ExpandPanels, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.StartingTabIndex, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ContinueWorkflowStartingTabIndex, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.Prefill, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.PrefillStartingTabIndex, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.NoPrefillStartingTabIndex, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.RequireSequentialTabs, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.EndOfWorkflowMethodTypeId, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.PackagePartTabs, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.TabChangeSync, attributes)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.IsGuided, attributes)
                element.AddAttributes(attributes, Nothing)
            Else
                ' Writes the loaded attributes as they stand, so property values changed since
                ' loading do not show up here. If nothing was loaded, the getter supplies an empty
                ' dictionary.
                element.AddAttributes(Attributes, Nothing)
            End If

            ' attributesOnly applies only to this level. Each tab gets fromComposer but no such
            ' flag, so every tab element is written whole.
            If Not attributesOnly Then
                For Each webTab As WebTab In WebTabs
                    element.Add(webTab.ToXElement(fromComposer))
                Next
            End If
            Return element
        End Function

        Public Overrides Function ToString() As String
            ' A Nothing Description formats as an empty string, and DisplayType shows as its enum
            ' member name, or as its number when the value is not a named member. For example,
            ' Description "Quote" with id 3 gives "Quote / WorkflowId 3 / " followed by the
            ' display type.
            Return String.Format("{0} / WorkflowId {1} / {2}", m_Description, m_WebWorkflowId, m_DisplayType)
        End Function

#End Region

    End Class
End Namespace
