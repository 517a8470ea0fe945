' Turns web-configuration XML into WebTrigger and WebWorkflow collections and gives both types
' attribute accessors that tolerate a Nothing target. The collection-level Load methods walk the
' child elements of a parent XElement and build one object per child. Workflows go through the
' per-workflow Load, which reads scalar attributes, then the attribute set, then the tabs, and
' finally sorts the tabs. Structural problems are added to the passed DiamondValidation and
' loading carries on, so one call can report several errors. The private Parse functions map
' either a numeric code or a case-insensitive name to an enum value and fall back to a fixed value
' for anything else.
Imports System.Xml.Linq
Imports Diamond.Common.Objects.Web
Imports Diamond.Common.Enums
Imports Diamond.Common.Enums.Web
Imports Diamond.Common.Objects

Partial Public Module Extensions

#Region " WebTrigger Extensions "
    ''' <summary>
    ''' Builds one WebTrigger per direct "WebTrigger" child, in document order. For
    ''' AccountsChangeTrigger and ManualBillingTrigger, a trigger that fails
    ''' ValidNumberOfFieldAliasAttribute goes to the alias-splitting helper instead of a plain Add.
    ''' Every other trigger type is added as parsed. When parentXElement is Nothing the collection
    ''' gets nothing added.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062")>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub Load(ByRef webTriggers As InsCollection(Of WebTrigger), parentXElement As XElement)
        ' Runs before any Add so that the loop below always adds to a collection the caller can
        ' see through the ByRef parameter.
        EnsureValid(webTriggers)

        ' Web Trigger Element(s)            e.g. <WebTrigger Id="1" Title="ManualBillModify" TriggerType="ManualBillingTrigger" />   <WebTrigger Id="1" Title="CheckSameCustomer" TriggerType="AccountsChangeTrigger" />
        '   No Web trigger section values.           
        If parentXElement IsNot Nothing Then
            For Each webTriggerXElement As XElement In parentXElement.Elements(XName.Get("WebTrigger"))
                Dim webTrigger As New WebTrigger(webTriggerXElement)
                Select Case webTrigger.WebTriggerType
                    Case WebTriggerType.AccountsChangeTrigger, WebTriggerType.ManualBillingTrigger
                        If webTrigger.ValidNumberOfFieldAliasAttribute() Then
                            webTriggers.Add(webTrigger)
                        Else
                            LoadAddRemoveWebTriggerWithTooManyFieldAliases(webTriggers, webTrigger)
                        End If
                        ' Skips the generic Add at the bottom of the loop, so each special trigger
                        ' is added exactly once, either directly or by the helper.
                        Continue For

                End Select

                webTriggers.Add(webTrigger)

            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds one copy of the trigger for each field-alias attribute whose name differs,
    ''' case-insensitively, from FieldAliasName, and then adds the original trigger last. Example: a
    ''' "CheckSameCustomer" trigger with aliases A and B and FieldAliasName "a" produces
    ''' "CheckSameCustomer (B)" followed by the original, which is two entries.
    ''' </summary>
    Private Sub LoadAddRemoveWebTriggerWithTooManyFieldAliases(webTriggers As InsCollection(Of WebTrigger), webTrigger As WebTrigger)
        Dim fieldAliasAttributes As IEnumerable(Of WebAttribute) = webTrigger.GetAllFieldAliasAttributes()
        For Each fieldAliasAttribute As WebAttribute In fieldAliasAttributes
            If String.Compare(fieldAliasAttribute.Name, webTrigger.FieldAliasName, StringComparison.OrdinalIgnoreCase) <> 0 Then
                ' Only the properties set below are carried over to the copy. Every other member
                ' keeps whatever the parameterless constructor gives it.
                Dim aliasWebTrigger As New WebTrigger
                aliasWebTrigger.CustomerId = webTrigger.CustomerId
                aliasWebTrigger.DataModelObjectId = webTrigger.DataModelObjectId
                aliasWebTrigger.StatusCode = webTrigger.StatusCode
                ' The alias name is appended in parentheses so that each copy's Title differs from
                ' the original and from the other copies.
                aliasWebTrigger.Title = String.Format("{0} ({1})", webTrigger.Title, fieldAliasAttribute.Name)
                aliasWebTrigger.WebTriggerType = webTrigger.WebTriggerType
                aliasWebTrigger.FieldAliasName = fieldAliasAttribute.Name
                aliasWebTrigger.FieldAliasValue = Convert.ToString(fieldAliasAttribute.Value)
                webTriggers.Add(aliasWebTrigger)
            End If
        Next

        webTriggers.Add(webTrigger)
    End Sub

    ''' <summary>
    ''' This accessor and the ones below return Nothing, or the normalized default, when the trigger
    ''' itself is Nothing. Otherwise they hand the work to the trigger's Attributes collection.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Function GetAttribute(webTrigger As WebTrigger, attributeName As String) As WebAttribute
        Dim webAttribute As WebAttribute = Nothing
        If (webTrigger IsNot Nothing) Then webAttribute = webTrigger.Attributes.GetAttribute(attributeName)
        Return webAttribute
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function GetAttributeAt(webTrigger As WebTrigger, attributeIndex As Int32) As WebAttribute
        Dim webAttribute As WebAttribute = Nothing
        If (webTrigger IsNot Nothing) Then webAttribute = webTrigger.Attributes.GetAttributeAt(attributeIndex)
        Return webAttribute
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function GetAttributeValue(webTrigger As WebTrigger, attributeName As String, Optional defaultValue As String = Nothing) As String
        ' A default of Nothing is turned into String.Empty, so a Nothing trigger yields "" rather
        ' than Nothing.
        If defaultValue Is Nothing Then defaultValue = String.Empty
        Dim attributeValue As String = defaultValue
        If (webTrigger IsNot Nothing) Then attributeValue = webTrigger.Attributes.GetAttributeValue(attributeName, defaultValue)
        Return attributeValue
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function GetAttributeValueAt(webTrigger As WebTrigger, attributeIndex As Int32, Optional defaultValue As String = Nothing) As String
        If defaultValue Is Nothing Then defaultValue = String.Empty
        Dim attributeValue As String = defaultValue
        If (webTrigger IsNot Nothing) Then attributeValue = webTrigger.Attributes.GetAttributeValueAt(attributeIndex, defaultValue)
        Return attributeValue
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function HasAttribute(webTrigger As WebTrigger, attributeName As String) As Boolean
        Dim result As Boolean = False
        ' Short-circuits to False when there are no attributes, so the collection lookup runs only
        ' on a non-empty set.
        If (webTrigger IsNot Nothing) AndAlso (webTrigger.Attributes IsNot Nothing) AndAlso (webTrigger.Attributes.Count > 0) Then
            result = webTrigger.Attributes.HasAttribute(attributeName)
        End If
        Return result
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Sub SetAttributeValue(webTrigger As WebTrigger, attributeName As String, attributeValue As Object, Optional removeDefault As Boolean = False, Optional isObjectField As Boolean = False)
        ' Does nothing when the trigger is Nothing. The flags are passed through unchanged to the
        ' attributes collection.
        If (webTrigger IsNot Nothing) Then webTrigger.Attributes.SetAttributeValue(attributeName, attributeValue, removeDefault, isObjectField, 1)
    End Sub
#End Region

#Region " WebWorkflow Extensions "
    ''' <summary>
    ''' The parameter is ByRef, so a caller holding Nothing gets back a new empty collection in its
    ''' own variable.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub EnsureValid(ByRef webWorkflows As InsCollection(Of WebWorkflow))
        If webWorkflows Is Nothing Then webWorkflows = New InsCollection(Of WebWorkflow)()
    End Sub

    <System.Runtime.CompilerServices.Extension()>
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062")>
    Public Sub Load(ByRef webWorkflows As InsCollection(Of WebWorkflow), parentXElement As XElement, validation As DiamondValidation)
        EnsureValid(webWorkflows)

        Dim isWebVersion As Boolean = False
        If (parentXElement IsNot Nothing) Then
            ' The string is implicitly converted to an XName with no namespace, so an element in a
            ' namespace would not match here.
            If (parentXElement.Name = "WebVersion") Then
                ' WebVersion: <WebVersion Id="1" Version="1" ActivationTime="" />
                isWebVersion = True
            ElseIf (parentXElement.Elements(XName.Get("WebWorkflow")).Count() > 1) Then
                ' Web Workflow section.  Will always be one WebWorkflow object underneath a single root WebWorkflow object.
                Dim xPath As String = Objects._Shared.GetWebHierarchyXPathFromXElement(parentXElement, "")
                ' The XPath built from the parent locates the offending control in the error text.
                ' Loading continues after this error.
                validation.AddError("WebVersion XML Error: There can only be one workflow underneath control: " & xPath)
                isWebVersion = False
            End If

            ' Extract all of the Web Workflow(s) underneath the parentXElement.
            For Each webWorkflowXElement As XElement In parentXElement.Elements(XName.Get("WebWorkflow"))
                Dim webWorkflow As New WebWorkflow()
                webWorkflow.Load(webWorkflowXElement, isWebVersion, validation)
                webWorkflows.Add(webWorkflow)
            Next
        End If
    End Sub

    <System.Runtime.CompilerServices.Extension()>
    Public Function GetAttribute(webWorkflow As WebWorkflow, attributeName As String) As WebAttribute
        Dim webAttribute As WebAttribute = Nothing
        If (webWorkflow IsNot Nothing) Then webAttribute = webWorkflow.Attributes.GetAttribute(attributeName)
        Return webAttribute
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function GetAttributeAt(webWorkflow As WebWorkflow, attributeIndex As Int32) As WebAttribute
        Dim webAttribute As WebAttribute = Nothing
        If (webWorkflow IsNot Nothing) Then webAttribute = webWorkflow.Attributes.GetAttributeAt(attributeIndex)
        Return webAttribute
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function GetAttributeValue(webWorkflow As WebWorkflow, attributeName As String, Optional defaultValue As String = Nothing) As String
        If defaultValue Is Nothing Then defaultValue = String.Empty
        Dim attributeValue As String = defaultValue
        If (webWorkflow IsNot Nothing) Then attributeValue = webWorkflow.Attributes.GetAttributeValue(attributeName, defaultValue)
        Return attributeValue
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function GetAttributeValueAt(webWorkflow As WebWorkflow, attributeIndex As Int32, Optional defaultValue As String = Nothing) As String
        If defaultValue Is Nothing Then defaultValue = String.Empty
        Dim attributeValue As String = defaultValue
        If (webWorkflow IsNot Nothing) Then attributeValue = webWorkflow.Attributes.GetAttributeValueAt(attributeIndex, defaultValue)
        Return attributeValue
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Sub SetAttributeValue(webWorkflow As WebWorkflow, attributeName As String, attributeValue As Object, Optional removeDefault As Boolean = False, Optional isObjectField As Boolean = False)
        If (webWorkflow IsNot Nothing) Then webWorkflow.Attributes.SetAttributeValue(attributeName, attributeValue, removeDefault, isObjectField, 1)
    End Sub

    ''' <summary>
    ''' Trims and lower-cases the input, then accepts either the numeric code or a name, including
    ''' the alternate "accordian" spellings. For example, " Tab " becomes "tab", which maps to Tab.
    ''' Any unrecognized value maps to None.
    ''' </summary>
    Private Function ParseWorkflowDisplayType(displayType As String) As WorkflowNavigationDisplayTypes
        Dim displayTypeA As String = SafeValue(displayType).Trim().ToLowerInvariant()
        Select Case displayTypeA
            Case "0", "none"
                Return WorkflowNavigationDisplayTypes.None
            Case "1", "tab"
                Return WorkflowNavigationDisplayTypes.Tab
            Case "2", "treeview", "tree"
                Return WorkflowNavigationDisplayTypes.TreeView
            Case "3", "accordion", "accordian"
                Return WorkflowNavigationDisplayTypes.Accordion
            Case "4", "stack", "stacked"
                Return WorkflowNavigationDisplayTypes.Stacked
            Case "5", "stackcheckbox", "stackedcheckbox"
                Return WorkflowNavigationDisplayTypes.StackedCheckbox
            Case "6", "expandedaccordion", "expandedaccordian"
                Return WorkflowNavigationDisplayTypes.ExpandedAccordion

            Case Else
                Return WorkflowNavigationDisplayTypes.None
        End Select
    End Function

    ''' <summary>
    ''' Only a Nothing input returns defaultNavigationType. Any other unrecognized text, including
    ''' an empty string, returns None. For example, with a default of PopUp, a missing attribute
    ''' gives PopUp, while NavigationType="" gives None.
    ''' </summary>
    Private Function ParseWorkflowNavigationType(displayType As String, defaultNavigationType As WorkflowNavigationTypes) As WorkflowNavigationTypes
        If displayType Is Nothing Then Return defaultNavigationType
        Dim displayTypeA As String = SafeValue(displayType).Trim().ToLowerInvariant()
        Select Case displayTypeA
            Case "0", "none"
                Return WorkflowNavigationTypes.None
            Case "1", "navigation", "navigate"
                Return WorkflowNavigationTypes.Navigation
            Case "2", "navigation_hidebreadcrumbs", "navigate_hidebreadcrumbs"
                Return WorkflowNavigationTypes.Navigation_HideBreadcrumbs
            Case "3", "popup"
                Return WorkflowNavigationTypes.PopUp

            Case Else
                Return WorkflowNavigationTypes.None
        End Select
    End Function

    ''' <summary>
    ''' Fills the passed workflow from one element. The id comes first, then the scalar settings,
    ''' then the attributes, and then the tabs. NavigationType is parsed before WebTabs.Load because
    ''' the tab loader receives it.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub Load(ByRef webWorkflow As WebWorkflow, workflowXElement As XElement, isRootWorkflow As Boolean, validation As DiamondValidation)
        ' Root Web Workflow Element.  One per Web Version.   Root WebWorkflow Element. e.g.: <WebVersion Id="1" Version="1" ActivationTime="" />.
        ' Web Workflow Element(s), underneath root Web Workflow Element   e.g. <WebWorkflow Id="2" DisplayType="Tab" Description="PersonalLines"  HeaderControl="LinesOfBusinessHeader.webuc" ExpandPanels="false" >
        Dim webWorkflowA As WebWorkflow = webWorkflow

        ' Load the WebWorkflowId
        If (workflowXElement.@WebWorkflowId) IsNot Nothing AndAlso Not isRootWorkflow Then
            ' Applies only to non-root workflows. A non-numeric id is read as a WorkflowTypes name
            ' and stored as that member's integer value. When that parse also fails, workflowType
            ' stays at its default value, so the id becomes 0.
            If Not Int32.TryParse(workflowXElement.@WebWorkflowId, webWorkflowA.WebWorkflowId) Then
                ' WebWorkflowId attribute was a string instead of an integer.
                Dim workflowType As WorkflowTypes
                System.Enum.TryParse(Of WorkflowTypes)(workflowXElement.@WebWorkflowId, workflowType)
                webWorkflowA.WebWorkflowId = Convert.ToInt32(workflowType)
            End If
        End If

        'hasConfigName="true" if WebWorkflow was created from workflow=
        Dim hasConfigName As Boolean = Not String.IsNullOrEmpty(workflowXElement.@ConfigName)

        'Now for factory web workflows that don't know their workflow id, if there is no config name, assign an id. In TIS, workflows will " Diamond.Services.GetKeyId" the id from the config name.
        If (isRootWorkflow AndAlso Not hasConfigName AndAlso (Not Int32.TryParse(workflowXElement.@WebWorkflowId, webWorkflowA.WebWorkflowId))) Then
            Dim xPath As String
            xPath = Objects._Shared.GetWebHierarchyXPathFromXElement(workflowXElement, "")

            validation.AddError("WebVersion XML Error: Missing WebWorkflowId on root workflow: " & xPath)
        End If

        ' The key id is only parsed when the attribute exists. An unparsable value still
        ' overwrites the property with 0.
        If workflowXElement.@WebWorkflowKeyId IsNot Nothing Then Int32.TryParse(workflowXElement.@WebWorkflowKeyId, webWorkflowA.WebWorkflowKeyId)

        ' WorkflowControllerTypeId e.g.: WorkflowController
        System.Enum.TryParse(Of WorkflowControllerType)(workflowXElement.@WorkflowControllerTypeId, webWorkflowA.WorkflowControllerTypeId)

        ' DisplayType           e.g.: Tab    (defaults to None/0)
        webWorkflowA.DisplayType = ParseWorkflowDisplayType(workflowXElement.@DisplayType)

        ' NavigationType           e.g.: Navigation    (defaults to None/0)
        webWorkflowA.NavigationType = ParseWorkflowNavigationType(workflowXElement.@NavigationType, WorkflowNavigationTypes.None)

        ' Description                               e.g.: PersonalLinesConfiguration
        ' HeaderControl                // or called "TopHeaderControl"                e.g.: LinesOfBusinessHeader.webuc
        ' ExpandPanels                      e.g.: false or true 
        webWorkflowA.Description = workflowXElement.@Description
        ' The XML axis property yields Nothing for a missing attribute, so Description and
        ' HeaderControl can be Nothing. ConfigName, further down, is coalesced to String.Empty.
        webWorkflowA.HeaderControl = workflowXElement.@HeaderControl
        ' Each TryParse from here down writes straight into a property. On failure, including a
        ' missing attribute, it overwrites the property with False, 0 or the enum's zero value, so
        ' earlier values are never kept. That is how the "defaults to" notes below come about.
        System.Boolean.TryParse(workflowXElement.@ExpandPanels, webWorkflowA.ExpandPanels)

        ' Properties for WebWorkflow Config Control
        ' StartingTabIndex                e.g.: 1
        Int32.TryParse(workflowXElement.@StartingTabIndex, webWorkflowA.StartingTabIndex)

        ' ContinueWorkflowStartingTabIndex                e.g.: 1
        Int32.TryParse(workflowXElement.@ContinueWorkflowStartingTabIndex, webWorkflowA.ContinueWorkflowStartingTabIndex)

        ' Properties for WebWorkflow Prefill Config Control
        ' Prefill                 e.g.: false          
        System.Boolean.TryParse(workflowXElement.@Prefill, webWorkflowA.Prefill)
        ' PrefillStartingTabIndex                e.g.: 1
        Int32.TryParse(workflowXElement.@PrefillStartingTabIndex, webWorkflowA.PrefillStartingTabIndex)

        ' NoPrefillStartingTabIndex                e.g.: 1
        Int32.TryParse(workflowXElement.@NoPrefillStartingTabIndex, webWorkflowA.NoPrefillStartingTabIndex)

        ' RequireSequentialTabs  defaults to false
        System.Boolean.TryParse(workflowXElement.@RequireSequentialTabs, webWorkflowA.RequireSequentialTabs)

        ' EndOfWorkflowMethodTypeId  defaults to OnFirstTab
        System.Enum.TryParse(Of EndOfWorkflowMethodType)(workflowXElement.@EndOfWorkflowMethodTypeId, webWorkflowA.EndOfWorkflowMethodTypeId)

        'Package Part Tabs 
        System.Boolean.TryParse(workflowXElement.@PackagePartTabs, webWorkflowA.PackagePartTabs)

        'Tab change sync
        System.Boolean.TryParse(workflowXElement.@TabChangeSync, webWorkflowA.TabChangeSync)
        ' IsGuided defaults to False
        ' which  indicates if the user can choose what information to enter in any order.
        System.Boolean.TryParse(workflowXElement.@IsGuided, webWorkflowA.IsGuided)

        ' ConfigName  
        ' e.g.: "FullLineConfiguration"  This is a name of the WebWorkflow.
        webWorkflowA.ConfigName = If(workflowXElement.@ConfigName, String.Empty)

        ' Set unconditionally on every workflow this method loads.
        webWorkflowA.IsCheckIn = True

        ' Load the Attributes for the WebWorkflow
        ' e.g. AccountNumberAccountLOB="yes" AgencyCode="1" AgentLicense="1" AlternateAgencyCode="1" BranchCode="1" EnforceRateState="Yes" IsNewBusiness="Yes" Region="A" SubAgencyCode="1"
        webWorkflowA.Attributes.Load(workflowXElement, Nothing)

        ' Load all of the WebTabs 
        ' e.g. <WebTab Id="1" Index="1" Name="Client">
        webWorkflowA.WebTabs.Load(workflowXElement, webWorkflowA.NavigationType, validation)
        ' Sorts the tabs ascending by Index once they are loaded, and skips the sort when there
        ' are none. webWorkflow and webWorkflowA refer to the same object, so the tabs loaded
        ' above are the ones sorted.
        If webWorkflowA.WebTabs.SafeCount() > 0 Then webWorkflow.WebTabs.Sort(New InsCollection(Of WebTab).SortCondition With {.Condition = Function(x As WebTab) x.Index, .Order = Enums.SortOrder.Ascending})

        ' Clears only the local alias. The caller's workflow reference is left in place.
        webWorkflowA = Nothing
    End Sub

    ''' <summary>
    ''' Same normalization as the other parsers. Here code "0" means Visible, and any unrecognized
    ''' value also falls back to Visible.
    ''' </summary>
    Private Function ParseTreeViewDisplayType(displayType As String) As TreeViewDisplayType
        Dim displayTypeA As String = SafeValue(displayType).Trim().ToLowerInvariant()
        Select Case displayTypeA
            Case "0", "visible"
                Return TreeViewDisplayType.Visible
            Case "1", "invisible"
                Return TreeViewDisplayType.Invisible
            Case "2", "subtree"
                Return TreeViewDisplayType.SubTree
            Case "3", "expandedsubtree"
                Return TreeViewDisplayType.ExpandedSubTree
            Case "4", "expanded"
                Return TreeViewDisplayType.Expanded

            Case Else
                Return TreeViewDisplayType.Visible
        End Select
    End Function
#End Region

#Region " WebTab Extensions "
    ''' <summary>
    ''' Has no "0" case, so "0", empty or unknown text all map to Load. For example, "RateAndLoad "
    ''' is trimmed and lower-cased to "rateandload", which maps to RateAndLoad.
    ''' </summary>
    Private Function ParseNavigationActionType(value As String) As NavigationActionType
        Dim displayTypeA As String = SafeValue(value).Trim().ToLowerInvariant()
        Select Case displayTypeA
            Case "1", "load"
                Return NavigationActionType.Load
            Case "2", "saveandload"
                Return NavigationActionType.SaveAndLoad
            Case "3", "rateandload"
                Return NavigationActionType.RateAndLoad

            Case Else
                Return NavigationActionType.Load
        End Select
    End Function
#End Region

End Module
