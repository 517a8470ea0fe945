' Turns web version XML into WebVersion and WebTab objects and answers lookups against them. The
' string Load parses the text and hands the root element to the element Load. That Load fills the
' header fields, dates, site/route id, status and category, loads the attribute and workflow
' collections, and finishes with the agency view settings, which are set on properties by
' reflection. The tab Load builds one WebTab per WebTab child and resolves its package part type
' through the Description texts of PackagePartType. The accessors treat a Nothing tab or version
' as empty, and the version-list helpers filter by availability.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports Diamond.Common.Enums
Imports Diamond.Common.Enums.Web
Imports Diamond.Common.Objects.Web
Imports Diamond.Common.Objects

Partial Public Module Extensions

    ''' <summary>
    ''' Tries a plain Enum.TryParse first. That parse is case-sensitive and also accepts numeric
    ''' text. If it fails, the trimmed value is compared with each member name, ignoring case. For
    ''' example, "detailtreelink" fails the first parse and then matches DetailTreeLink. Text that
    ''' matches nothing returns defaultValue. The value must not be Nothing, because the fallback
    ''' calls Trim on it; the caller checks for this.
    ''' </summary>
    <Extension()>
    Private Function ParseEnumValue(Of TEnumType As Structure)(value As String, defaultValue As TEnumType) As TEnumType

        ' The Structure constraint admits any value type, so the enum requirement can only be
        ' enforced here at run time.
        If Not GetType(TEnumType).IsEnum Then
            Throw New ArgumentException("TEnumType must be an enumerated type")
        End If

        Dim enumVal As TEnumType = Nothing

        If [Enum].TryParse(value, enumVal) Then
            Return enumVal
        Else
            Dim names As String() = [Enum].GetNames(GetType(TEnumType))
            ' SingleOrDefault throws if two member names differ only by case, since both would
            ' match.
            Dim matchingName As String = names.SingleOrDefault(Function(n) n.Trim.ToLower() = value.Trim().ToLower())

            If Not String.IsNullOrEmpty(matchingName) Then
                Return CType([Enum].Parse(GetType(TEnumType), matchingName), TEnumType)
            Else
                Return defaultValue
            End If
        End If

    End Function

    ''' <summary>
    ''' Reads the version's AgencyViewConfig element, if it has one, into the config: each XML
    ''' attribute sets the property of the same name (ignoring case), converted from its text, and
    ''' the AgencyViewTopConfig and AgencyViewBottomConfig children fill the two sub-configs the
    ''' same way. Attributes that name no writable property are skipped.
    ''' </summary>
    Private Sub LoadAgencyViewConfigFromXML(versionXElement As Xml.Linq.XElement, agencyViewConfig As AgencyViewConfig)
        Dim configXElement As Xml.Linq.XElement = versionXElement.Element("AgencyViewConfig")
        ' Only the sub-configs are created when missing; a Nothing top-level config means nothing
        ' is loaded.
        If configXElement Is Nothing OrElse agencyViewConfig Is Nothing Then Exit Sub

        LoadPropertiesFromXmlAttributes(configXElement, agencyViewConfig)
        Dim topXElement As Xml.Linq.XElement = configXElement.Element("AgencyViewTopConfig")
        If topXElement IsNot Nothing Then
            If agencyViewConfig.AgencyViewTopConfig Is Nothing Then agencyViewConfig.AgencyViewTopConfig = New AgencyViewTopBottomConfig
            LoadPropertiesFromXmlAttributes(topXElement, agencyViewConfig.AgencyViewTopConfig)
        End If
        Dim bottomXElement As Xml.Linq.XElement = configXElement.Element("AgencyViewBottomConfig")
        If bottomXElement IsNot Nothing Then
            If agencyViewConfig.AgencyViewBottomConfig Is Nothing Then agencyViewConfig.AgencyViewBottomConfig = New AgencyViewTopBottomConfig
            LoadPropertiesFromXmlAttributes(bottomXElement, agencyViewConfig.AgencyViewBottomConfig)
        End If
    End Sub

    ''' <summary>
    ''' Each attribute sets the public instance property whose name matches, ignoring case. For
    ''' example, Enabled="true" sets a Boolean Enabled property to True. Attributes with no matching
    ''' property, a read-only property, an indexer, or a type that has no string converter are
    ''' skipped silently.
    ''' </summary>
    Private Sub LoadPropertiesFromXmlAttributes(element As Xml.Linq.XElement, target As Object)
        Dim targetType As Type = target.GetType()
        For Each attribute As Xml.Linq.XAttribute In element.Attributes()
            ' If two properties differ only by case, GetProperty raises an ambiguous-match error
            ' instead of picking one.
            Dim propertyInfo As Reflection.PropertyInfo = targetType.GetProperty(attribute.Name.LocalName, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase)
            If propertyInfo Is Nothing OrElse Not propertyInfo.CanWrite OrElse propertyInfo.GetIndexParameters().Length > 0 Then Continue For
            Dim converter As TypeConverter = TypeDescriptor.GetConverter(propertyInfo.PropertyType)
            If Not converter.CanConvertFrom(GetType(String)) Then Continue For
            ' Conversion uses the invariant culture, so numbers need a dot decimal separator. Text
            ' the converter rejects throws, which stops the rest of the element.
            propertyInfo.SetValue(target, converter.ConvertFromInvariantString(attribute.Value))
        Next
    End Sub

    'Load package part types from the enumeration
    Private Function GetPackagePartTypes() As Dictionary(Of String, Integer)

        ' Keys are the Description texts of the enum members, and values are their numeric ids.
        ' The dictionary is rebuilt on every call.
        Dim packagePartTypeDictionary As New Dictionary(Of String, Integer)

        'Add all package part types to the dictionary
        For Each packagePartTypeId As Integer In [Enum].GetValues(GetType(PackagePartType)).Cast(Of Integer)()
            Dim packagePartTypeName = [Enum].GetName(GetType(PackagePartType), packagePartTypeId)
            Dim fieldInfo As Reflection.FieldInfo = GetType(Enums.PackagePartType).GetField(packagePartTypeName)
            Dim attributeInfo() As Object = fieldInfo.GetCustomAttributes(GetType(DescriptionAttribute), False)    'Look for a description attribute value
            ' Every member must carry a DescriptionAttribute, or indexing the empty array throws.
            ' Two members with the same description make Add throw.
            packagePartTypeDictionary.Add(CType(attributeInfo(0), DescriptionAttribute).Description, packagePartTypeId)
        Next

        Return packagePartTypeDictionary

    End Function

    'Convert package part type name to integer Id
    Private Sub LoadPackagePartTypeId(webTab As WebTab, tabXElement As Xml.Linq.XElement)

        Dim packagePartTypeValue As String = tabXElement.@PackagePartType

        ' The short form "Package" is rewritten so that it resolves like the "Commercial Package"
        ' description.
        If packagePartTypeValue = "Package" Then
            packagePartTypeValue = "Commercial Package"
        End If

        ' A missing or empty attribute leaves PackagePartTypeId at whatever the new WebTab already
        ' holds.
        If Not String.IsNullOrEmpty(packagePartTypeValue) Then

            'Validate package part types by either name or value
            Dim isValid As Boolean = False

            Dim packagePartTypeDictionary As Dictionary(Of String, Integer) = GetPackagePartTypes()

            Dim packagePartTypeId As Integer

            'Try to convert name to an Id if the name was used
            If Integer.TryParse(packagePartTypeValue, packagePartTypeId) AndAlso packagePartTypeDictionary.ContainsValue(packagePartTypeId) Then
                isValid = True
            ElseIf packagePartTypeDictionary.ContainsKey(packagePartTypeValue) Then
                packagePartTypeId = packagePartTypeDictionary.Item(packagePartTypeValue)
                isValid = True
            End If

            If isValid Then
                webTab.PackagePartTypeId = packagePartTypeId
            Else
                ' An unrecognised value throws rather than adding a validation error, which ends
                ' the whole tab load.
                Throw New Exception(String.Format("WebTab '{0}' index '{1}' contains an invalid PackagePartType attribute value '{2}'.", webTab.Title, webTab.Index.ToString, packagePartTypeValue))
            End If

        End If

    End Sub

    <Extension()>
    Public Sub EnsureValid(ByRef webTabs As InsCollection(Of WebTab))
        If webTabs Is Nothing Then
            webTabs = New InsCollection(Of WebTab)
        End If
    End Sub

    <Extension()>
    Public Sub Load(ByRef webTabs As InsCollection(Of WebTab), parentXElement As Xml.Linq.XElement, defaultNavigationType As WorkflowNavigationTypes, validation As DiamondValidation)

        EnsureValid(webTabs)

        ' The error is only recorded and loading continues. It applies only when there are no
        ' WebTab children and the ConfigName lookup comes back empty.
        If SafeCount(parentXElement.Elements("WebTab")) = 0 AndAlso String.IsNullOrEmpty(parentXElement.GetAttributeValue("ConfigName", Nothing)) Then
            Dim hierarchyPath As String = Objects._Shared.GetWebHierarchyXPathFromXElement(parentXElement, "")
            validation.AddError("WebVersion XML Error: There must be at least one Tab underneath workflow: " & hierarchyPath)
        End If
        If parentXElement IsNot Nothing Then
            Dim i As Integer = 0
            For Each tabXElement As Xml.Linq.XElement In parentXElement.Elements("WebTab")
                Dim webTab As New WebTab
                With webTab
                    .Title = tabXElement.@Title
                    ' Index is the zero-based position among the WebTab children, and it appears
                    ' in package-part error messages.
                    .Index = i
                    If tabXElement.@WebTabId IsNot Nothing Then
                        ' If the attribute exists but is not an integer, TryParse writes 0 back
                        ' into WebTabId.
                        Integer.TryParse(tabXElement.@WebTabId, .WebTabId)
                    End If
                    ' These TryParse calls always write back, so an absent or invalid flag sets
                    ' the property to False rather than keeping its prior value.
                    Boolean.TryParse(tabXElement.@ExcludeFromTreeView, .ExcludeFromTreeView)
                    Boolean.TryParse(tabXElement.@ExcludeChildRisksFromTreeView, .ExcludeChildRisksFromTreeView)
                    Boolean.TryParse(tabXElement.@ShowTitleInStackedWorkflow, .ShowTitleInStackedWorkflow)
                    Boolean.TryParse(tabXElement.@ExpandTab, .ExpandTab)
                    LoadPackagePartTypeId(webTab, tabXElement)
                    ' WorkflowPortion wins over WorkflowPortionName, and "default" is used only
                    ' when both are absent. An empty attribute is kept as an empty string.
                    .WorkflowPortion = If(tabXElement.@WorkflowPortion, If(tabXElement.@WorkflowPortionName, "default"))
                    .IsCheckIn = True
                    .TreeViewDisplayType = ParseTreeViewDisplayType(tabXElement.@TreeViewDisplayType)
                    .NavigationActionTypeId = ParseNavigationActionType(tabXElement.@NavigationActionTypeId)
                    .NavigationType = ParseWorkflowNavigationType(tabXElement.@NavigationType, defaultNavigationType)
                    If tabXElement.@SupportsNestedWorkflows IsNot Nothing Then
                        ' Boolean.Parse throws on text other than true/false, unlike the lenient
                        ' flags above.
                        .SupportsNestedWorkflows = Boolean.Parse(tabXElement.@SupportsNestedWorkflows)
                    End If
                    If tabXElement.@LinkType IsNot Nothing Then
                        ' When LinkType is absent the property is untouched. The DetailTreeLink
                        ' default applies only to text that matches no member.
                        .LinkType = ParseEnumValue(tabXElement.@LinkType, WebTabLinkType.DetailTreeLink)
                    End If
                    ' The tab's attributes, triggers and controls are read from the same tab
                    ' element. Only the control load receives the validation object.
                    Load(.Attributes, tabXElement, Nothing)
                    Load(.WebTriggers, tabXElement)
                    Load(.WebControls, tabXElement, validation)
                End With
                webTabs.Add(webTab)
                i += 1
            Next
        End If
    End Sub

    <Extension()>
    Public Function GetAttribute(webTab As WebTab, attributeName As String) As WebAttribute
        ' A Nothing tab yields Nothing instead of throwing.
        Dim attrib As WebAttribute = Nothing
        If webTab IsNot Nothing Then
            attrib = webTab.Attributes.GetAttribute(attributeName)
        End If
        Return attrib
    End Function

    <Extension()>
    Public Function GetAttributeAt(webTab As WebTab, attributeIndex As Integer) As WebAttribute
        Dim attrib As WebAttribute = Nothing
        If webTab IsNot Nothing Then
            attrib = webTab.Attributes.GetAttributeAt(attributeIndex)
        End If
        Return attrib
    End Function

    <Extension()>
    Public Function GetAttributeValue(webTab As WebTab, attributeName As String, Optional defaultValue As String = Nothing) As String
        ' When the tab is Nothing, the caller gets the default, with a Nothing default turned into
        ' an empty string.
        If defaultValue Is Nothing Then
            defaultValue = String.Empty
        End If
        Dim attribValue As String = defaultValue
        If webTab IsNot Nothing Then
            attribValue = webTab.Attributes.GetAttributeValue(attributeName, defaultValue)
        End If
        Return attribValue
    End Function

    <Extension()>
    Public Function GetAttributeValueAt(webTab As WebTab, attributeIndex As Integer, Optional defaultValue As String = Nothing) As String
        If defaultValue Is Nothing Then
            defaultValue = String.Empty
        End If
        Dim attribValue As String = defaultValue
        If webTab IsNot Nothing Then
            attribValue = webTab.Attributes.GetAttributeValueAt(attributeIndex, defaultValue)
        End If
        Return attribValue
    End Function

    <Extension()>
    Public Sub SetAttributeValue(webTab As WebTab, attributeName As String, attributeValue As Object, Optional removeDefault As Boolean = False, Optional isObjectField As Boolean = False)
        If webTab IsNot Nothing Then
            webTab.Attributes.SetAttributeValue(attributeName, attributeValue, removeDefault, isObjectField, 1)
        End If
    End Sub

    <Extension()>
    Public Function GetAttribute(webVersion As WebVersion, attributeName As String) As WebAttribute
        Dim attrib As WebAttribute = Nothing
        If webVersion IsNot Nothing Then
            attrib = webVersion.Attributes.GetAttribute(attributeName)
        End If
        Return attrib
    End Function

    <Extension()>
    Public Function GetAttributeAt(webVersion As WebVersion, attributeIndex As Integer) As WebAttribute
        Dim attrib As WebAttribute = Nothing
        If webVersion IsNot Nothing Then
            attrib = webVersion.Attributes.GetAttributeAt(attributeIndex)
        End If
        Return attrib
    End Function

    <Extension()>
    Public Function GetAttributeValue(webVersion As WebVersion, attributeName As String, Optional defaultValue As String = Nothing) As String
        If defaultValue Is Nothing Then
            defaultValue = String.Empty
        End If
        Dim attribValue As String = defaultValue
        If webVersion IsNot Nothing Then
            attribValue = webVersion.Attributes.GetAttributeValue(attributeName, defaultValue)
        End If
        Return attribValue
    End Function

    <Extension()>
    Public Function GetAttributeValueAt(webVersion As WebVersion, attributeIndex As Integer, Optional defaultValue As String = Nothing) As String
        If defaultValue Is Nothing Then
            defaultValue = String.Empty
        End If
        Dim attribValue As String = defaultValue
        If webVersion IsNot Nothing Then
            attribValue = webVersion.Attributes.GetAttributeValueAt(attributeIndex, defaultValue)
        End If
        Return attribValue
    End Function

    <Extension()>
    Public Function FindAvailableVersions(versions As IList(Of WebVersion), companyId As Integer, stateId As Integer, lobId As Integer, effectiveDate As Date, expirationDate As Date, useRenewalDates As Boolean, Optional siteId As Integer? = Nothing) As IList(Of WebVersion)

        ' The result stays Nothing, not an empty list, when the input is empty or nothing matches,
        ' so callers must check for Nothing.
        Dim availableVersions As List(Of WebVersion) = Nothing

        If SafeCount(versions) > 0 Then
            For Each version As WebVersion In versions
                If version.IsAvailable(companyId, stateId, lobId, effectiveDate, expirationDate, useRenewalDates, siteId) Then
                    If availableVersions Is Nothing Then
                        availableVersions = New List(Of WebVersion)
                    End If
                    availableVersions.Add(version)
                End If
            Next
        End If

        Return availableVersions

    End Function

    <Extension()>
    Public Function IsVersionAvailableForWorkflowTypeId(versions As IList(Of WebVersion), companyId As Integer, stateId As Integer, lobId As Integer, effectiveDate As Date, expirationDate As Date, useRenewalDates As Boolean, siteId As Integer, workflowTypeId As WorkflowTypes, validation As DiamondValidation) As Boolean
        Try
            If SafeCount(versions) > 0 Then
                Dim availableVersions As List(Of WebVersion) = Nothing
                For Each version As WebVersion In versions
                    If version.IsAvailableForWorkflowTypeId(companyId, stateId, lobId, effectiveDate, expirationDate, useRenewalDates, siteId, workflowTypeId) Then
                        If availableVersions Is Nothing Then
                            availableVersions = New List(Of WebVersion)
                        End If
                        availableVersions.Add(version)
                    End If
                Next
                ' For example, three candidates of which two match give a count of 2, so the
                ' multiple-versions error is added and the result is False.
                If SafeCount(availableVersions) = 1 Then
                    Return True
                ElseIf SafeCount(availableVersions) > 1 Then
                    validation.AddError(String.Format("Multiple versions were found for CompanyId = {0}, StateId = {1}, LobId = {2}, EffectiveDate = {3}, and ExpirationDate = {4}. Please check your configuration.", companyId, stateId, lobId, effectiveDate.ToShortDateString(), expirationDate.ToShortDateString()))
                End If
            End If
        Catch ex As Exception
            ' Any exception during the scan is reported here as a missing version, with the
            ' exception text appended, and the method then returns False. The validation object
            ' must not be Nothing when an error is added.
            validation.AddError(String.Format("No version was found for CompanyId = {0}, StateId = {1}, LobId = {2}, EffectiveDate = {3}, and ExpirationDate = {4}. ({5})", companyId, stateId, lobId, effectiveDate.ToShortDateString(), expirationDate.ToShortDateString(), ex))
        End Try
        Return False
    End Function

    <Extension()>
    Public Sub SetAttributeValue(webVersion As WebVersion, attributeName As String, attributeValue As Object, Optional removeDefault As Boolean = False, Optional isObjectField As Boolean = False)
        If webVersion IsNot Nothing Then
            webVersion.Attributes.SetAttributeValue(attributeName, attributeValue, removeDefault, isObjectField, 1)
        End If
    End Sub

    <Extension()>
    Public Sub Load(ByRef webVersion As WebVersion, versionXml As String, Optional validation As DiamondValidation = Nothing)
        ' Like the element overload, a Nothing version is replaced through ByRef so the caller
        ' always ends up with an object.
        If webVersion Is Nothing Then
            webVersion = New WebVersion
        End If
        Dim newValidation As Boolean = validation Is Nothing
        If newValidation Then
            validation = New DiamondValidation
        End If
        ' Blank text leaves the version as it was, or empty if it was just created.
        If Not String.IsNullOrWhiteSpace(versionXml) Then
            ' Malformed XML throws from Parse before any field is set.
            Dim xDoc As Xml.Linq.XDocument = Xml.Linq.XDocument.Parse(versionXml)
            Load(webVersion, xDoc.Root, validation)
        End If
    End Sub

    <Extension()>
    Public Sub Load(ByRef webVersion As WebVersion, versionXElement As Xml.Linq.XElement, validation As DiamondValidation)
        If webVersion Is Nothing Then
            webVersion = New WebVersion
        End If
        If versionXElement IsNot Nothing Then
            With webVersion
                ' Convert.ToInt32 turns a missing attribute into 0 but throws on non-numeric text.
                .WebVersionId = Convert.ToInt32(versionXElement.@WebVersionId)
                .Description = versionXElement.@Description
                .CompanyId = Convert.ToInt32(versionXElement.@CompanyId)
                .StateId = Convert.ToInt32(versionXElement.@StateId)
                .LobId = Convert.ToInt32(versionXElement.@LobId)
                .EffectiveDate = New InsDateTime(InsDateTime.DiamondDateString(versionXElement.@EffectiveDate))
                .ExpirationDate = New InsDateTime(InsDateTime.DiamondDateString(versionXElement.@ExpirationDate))
                Dim renewalEffectiveDate As Date
                ' A parsed renewal date is used; when it is missing or unparseable, the renewal
                ' range falls back to the ordinary effective date.
                If Not Date.TryParse(versionXElement.@RenewalEffectiveDate, renewalEffectiveDate) Then
                    .RenewalEffectiveDate = .EffectiveDate
                Else
                    ' Date.TryParse uses the current culture here, unlike the DiamondDateString
                    ' handling of the main dates.
                    .RenewalEffectiveDate = New InsDateTime(renewalEffectiveDate)
                End If
                Dim renewalExpirationDate As Date
                If Not Date.TryParse(versionXElement.@RenewalExpirationDate, renewalExpirationDate) Then
                    .RenewalExpirationDate = .ExpirationDate
                Else
                    .RenewalExpirationDate = New InsDateTime(renewalExpirationDate)
                End If
                ' A missing or invalid PreviousWebVersionId becomes 0, and a missing or invalid
                ' IsHeadquartersWorkflow becomes False.
                Integer.TryParse(versionXElement.@PreviousWebVersionId, .PreviousWebVersionId)
                Boolean.TryParse(versionXElement.@IsHeadquartersWorkflow, .IsHeadquartersWorkflow)

                Dim routeIdAttr As String = versionXElement.@RouteId
                Dim siteIdAttr As String = versionXElement.@SiteId

                'vNext: Start changes to prefer SiteId if it exists, falling back to RouteId
                If siteIdAttr IsNot Nothing Then
                    If Not Integer.TryParse(siteIdAttr, .RouteId) Then
                        Throw New Exception(String.Format("SiteId has not been configured for WebVersion {0}.", .WebVersionId))
                    End If
                ElseIf routeIdAttr IsNot Nothing Then
                    If Not Integer.TryParse(routeIdAttr, .RouteId) Then
                        Throw New Exception(String.Format("RouteId has not been configured for WebVersion {0}.", .WebVersionId))
                    End If
                End If

                ' UserCategoryId and WorkflowControllerTypeId are named in this call and are also
                ' parsed into typed properties below.
                Load(.Attributes, versionXElement, New String() {"UserCategoryId", "WorkflowControllerTypeId"})
                Load(.Workflows, versionXElement, validation)

                ' If the parse fails, Enum.TryParse writes the enum's zero value into
                ' WorkflowControllerTypeId.
                [Enum].TryParse(versionXElement.@WorkflowControllerTypeId, .WorkflowControllerTypeId)
                ' An absent or unparseable category defaults to the agency category.
                If versionXElement.@UserCategoryId Is Nothing OrElse Not [Enum].TryParse(versionXElement.@UserCategoryId, .UserCategoryId) Then
                    .UserCategoryId = Enums.UserCategory.UserCategory_Agency
                End If
                Dim statusCodeValue As StatusCode = Nothing
                ' An absent or unparseable status defaults to Active. The result is stored as its
                ' integer value.
                If versionXElement.@StatusCodeId Is Nothing OrElse Not [Enum].TryParse(versionXElement.@StatusCodeId, statusCodeValue) Then
                    statusCodeValue = StatusCode.Active
                End If
                .StatusCode = CInt(statusCodeValue)
                ' Load Web Version Preferences
                LoadAgencyViewConfigFromXML(versionXElement, .AgencyViewConfig)

                ' The version element is wrapped in a new document with a UTF-8 declaration and
                ' kept as text on the version.
                .XMLDocument = New Xml.Linq.XDocument(New Xml.Linq.XDeclaration("1.0", "UTF-8", "yes"), versionXElement).ToString
            End With
        End If
    End Sub

End Module
