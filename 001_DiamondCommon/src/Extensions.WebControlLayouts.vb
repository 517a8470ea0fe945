' Extension methods on WebControl that resolve a control's base control, test whether it matches
' or derives from a named control, read its embedded markup and layouts from the control assembly,
' decide whether it is configurable, and serialize its child tree into Layout XML. BuildConfigXml
' is the entry point for serialization. It calls BuildLayoutXml, which writes the registers and
' hands the children to BuildWebControlXml. BuildWebControlXml and BuildElementXml call each other
' recursively, passing row and column counters down so table cells get R and C attributes.
' IsConfigurable caches its answers in the shared m_ConfigurableControls dictionary, keyed by the
' control's ToString. The GridView helpers find a column's single button or label to build its
' display text.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Web
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Text

Partial Public Module Extensions

    ''' <summary>
    ''' Gets the base type by reflection and splits its full name into namespace and title; the
    ''' language part is discarded. It never returns Nothing: for a null control, or when no base
    ''' type is found, the result is a WebControl with empty namespace and title.
    ''' </summary>
    <Extension()>
    Public Function GetBaseWebControl(webControl As WebControl) As WebControl
        Dim assemblyNamespace As String = String.Empty
        Dim title As String = String.Empty

        If webControl IsNot Nothing Then
            Dim controlType As Type = webControl.GetWebControlBaseType()

            If controlType IsNot Nothing Then
                Dim fullControlName As String = controlType.FullName
                Dim language As String = Nothing

                WebControl.SplitControlName(fullControlName, assemblyNamespace, title, language)
            End If
        End If

        Return New WebControl(assemblyNamespace, title)
    End Function

    ''' <summary>
    ''' Always returns a new WebControl, never the input. A control that is not overridden is copied
    ''' as is. An overridden control uses its cached BaseWebControl when present, otherwise it falls
    ''' back to reflection. A null input gives a control with all-empty strings.
    ''' </summary>
    <Extension()>
    Public Function SafeBaseWebControl(webControl As WebControl) As WebControl
        Dim assemblyNamespace As String = String.Empty
        Dim title As String = String.Empty
        Dim language As String = String.Empty
        Dim baseControl As WebControl = Nothing

        If webControl IsNot Nothing Then
            assemblyNamespace = webControl.AssemblyNamespace
            title = webControl.Title
            language = webControl.Language

            If webControl.IsOverridden Then
                If webControl.BaseWebControl IsNot Nothing Then
                    assemblyNamespace = webControl.BaseWebControl.AssemblyNamespace
                    title = webControl.BaseWebControl.Title
                    language = webControl.BaseWebControl.Language
                Else
                    ' The reflection result is returned directly, so it carries no language,
                    ' unlike the cached-base branch.
                    baseControl = webControl.GetBaseWebControl
                End If
            End If
        End If

        If baseControl Is Nothing Then baseControl = New WebControl(assemblyNamespace, title, language)
        Return baseControl
    End Function

    ''' <summary>
    ''' A blank assemblyNamespace matches only controls that have no namespace, so ("", "td")
    ''' matches a plain td element but not a namespaced control titled td. Both comparisons ignore
    ''' case, and a null control never matches.
    ''' </summary>
    <Extension()>
    Public Function IsMatchingWebControl(webControl As WebControl, assemblyNamespace As String, title As String) As Boolean
        Dim result As Boolean = False

        If webControl IsNot Nothing Then
            result = If(String.IsNullOrWhiteSpace(assemblyNamespace),
                        Not webControl.HasAssemblyNamespace,
                        String.Compare(webControl.AssemblyNamespace, assemblyNamespace, StringComparison.OrdinalIgnoreCase) = 0)

            result = result AndAlso
                String.Compare(webControl.Title, title, StringComparison.OrdinalIgnoreCase) = 0
        End If

        Return result
    End Function

    ''' <summary>
    ''' An exact match is tried first. Otherwise both sides must have a namespace, and both types
    ''' are resolved and compared with IsSubclassOf, which is strict. The same type therefore only
    ''' counts through the first check. When a register exists for the namespace, its Assembly value
    ''' is used to locate the base type.
    ''' </summary>
    <Extension()>
    Public Function IsDerivedFromWebControl(webControl As WebControl, assemblyNamespace As String, title As String) As Boolean
        Dim result As Boolean = False

        If webControl IsNot Nothing Then
            result = webControl.IsMatchingWebControl(assemblyNamespace, title)

            If Not result AndAlso webControl.HasAssemblyNamespace AndAlso Not String.IsNullOrWhiteSpace(assemblyNamespace) Then
                Dim currentControlType As Type = webControl.GetWebControlType
                Dim nameSpaceAssembly As String = Nothing
                Dim namespaceWebRegister As WebRegister = FindWebRegister(webControl, assemblyNamespace)

                If namespaceWebRegister IsNot Nothing Then nameSpaceAssembly = namespaceWebRegister.Assembly

                Dim baseControlType As Type = WebControl.GetWebControlType(assemblyNamespace, title, nameSpaceAssembly, True)

                result = currentControlType IsNot Nothing AndAlso baseControlType IsNot Nothing AndAlso
                    currentControlType.IsSubclassOf(baseControlType)
            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' Returns Nothing unless the control is configurable and its assembly loads. The layout is
    ''' read from the resource named by ResourceName.
    ''' </summary>
    <Extension()>
    Public Function GetBaseLayout(webControl As WebControl) As XDocument
        Dim layout As XDocument = Nothing

        If webControl IsNot Nothing Then
            If webControl.IsConfigurable Then
                Dim controlAssembly As Assembly = webControl.WebControlAssembly

                If controlAssembly IsNot Nothing Then layout = WebControl.GetBaseWebControlLayout(controlAssembly, webControl.ResourceName)
            End If
        End If

        Return layout
    End Function
    ''' <summary>
    ''' Mirrors GetBaseLayout: it returns Nothing, not an empty list, when the control is not
    ''' configurable or its assembly is missing.
    ''' </summary>
    <Extension()>
    Public Function GetLanguageLayouts(webControl As WebControl) As List(Of XElement)
        Dim layouts As List(Of XElement) = Nothing

        If webControl IsNot Nothing AndAlso webControl.IsConfigurable Then
            Dim controlAssembly As Assembly = webControl.WebControlAssembly

            If controlAssembly IsNot Nothing Then
                layouts = WebControl.GetWebControlLanguageLayouts(controlAssembly, webControl)
            End If
        End If

        Return layouts
    End Function

    ''' <summary>
    ''' Dynamic assemblies are excluded and report no markup. The stream is opened only to test that
    ''' the resource exists, then disposed.
    ''' </summary>
    <Extension()>
    Public Function HasMarkup(webControl As WebControl) As Boolean
        Dim result As Boolean = False

        If webControl IsNot Nothing Then
            Dim controlAssembly As Assembly = webControl.WebControlAssembly

            If controlAssembly IsNot Nothing AndAlso Not controlAssembly.IsDynamic Then
                Using ascxStream As Stream = WebControl.GetWebControlStream(controlAssembly, webControl.ResourceName)
                    result = (ascxStream IsNot Nothing)
                End Using
            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' The ByRef outputs are reset first, so they stay Nothing for a null control. A missing
    ''' assembly or resource throws FileLoadException rather than returning empty markup. Both
    ''' layouts are filled only after the markup has been read successfully.
    ''' </summary>
    <Extension()>
    Public Function GetMarkup(webControl As WebControl, ByRef controlLayout As XDocument, ByRef languageLayouts As List(Of XElement)) As String
        controlLayout = Nothing
        languageLayouts = Nothing

        Dim result As String = String.Empty

        If webControl IsNot Nothing Then
            Dim controlAssembly As Assembly = webControl.WebControlAssembly

            If controlAssembly Is Nothing Then Throw New FileLoadException($"Failed to load control assembly '{webControl.AssemblyNamespace}'. Check the spelling of the assembly name in the configuration file.")

            Using ascxStream As Stream = WebControl.GetWebControlStream(controlAssembly, webControl)
                If ascxStream Is Nothing Then Throw New FileLoadException($"Failed to load control resource '{webControl.ResourceName}'. Make sure the control is marked as an Embedded Resource in the control properties and that the control name and assembly name are spelled correctly in the configuration file.")

                Using streamReader As New StreamReader(ascxStream)
                    result = streamReader.ReadToEnd
                    streamReader.Close()
                End Using
            End Using

            ' Everything up to and including the first "%>" is cut off. For example, "<%@ Control
            ' ... %>" followed by "<div>" leaves the line break and "<div>". Any later "%>" stays
            ' in the result. Markup with no "%>" is returned whole.
            Dim idx As Integer = result.IndexOf("%>")

            If idx >= 0 Then result = result.Substring(idx + 2)

            languageLayouts = webControl.GetLanguageLayouts
            controlLayout = webControl.GetBaseLayout()
        End If

        Return result
    End Function

    ''' <summary>
    ''' True only when the strings are unequal ordinally but equal ignoring case. For example,
    ''' "myControl" against "MyControl" is True, while identical strings are False.
    ''' </summary>
    Private Function DifferOnlyByCase(s1 As String, s2 As String) As Boolean
        Return (s1 <> s2) AndAlso (String.Compare(s1, s2, StringComparison.OrdinalIgnoreCase) = 0)
    End Function

    ''' <summary>
    ''' A control without a namespace is never configurable, and one with HasLayout is configurable
    ''' without touching the cache. Otherwise the answer is cached per ToString key. The unlocked
    ''' ContainsKey avoids locking on hits, and the recheck inside the lock means only one thread
    ''' computes and adds a key, so Add cannot hit a duplicate. The key is taken before Title and
    ''' AssemblyNamespace are case-normalized below.
    ''' </summary>
    <Extension()>
    Public Function IsConfigurable(webControl As WebControl) As Boolean
        Dim result As Boolean = False

        If webControl IsNot Nothing AndAlso webControl.HasAssemblyNamespace Then
            If webControl.HasLayout Then
                result = True
            Else
                Dim key As String = webControl.ToString

                If Not m_ConfigurableControls.ContainsKey(key) Then
                    SyncLock m_ConfigurableControls_SyncLock
                        If Not m_ConfigurableControls.ContainsKey(key) Then
                            Dim controlType As Type = webControl.GetWebControlType

                            If controlType IsNot Nothing AndAlso IsUserControl(webControl) Then
                                If controlType.Assembly.IsDynamic Then
                                    ' Types from dynamic assemblies take the answer of their base
                                    ' control. That answer is cached under this derived control's
                                    ' key.
                                    result = IsConfigurable(SafeBaseWebControl(webControl))
                                Else
                                    ' The control is mutated here: its Title and AssemblyNamespace
                                    ' are corrected to the exact casing of the resolved type and
                                    ' module.
                                    If DifferOnlyByCase(webControl.Title, controlType.Name) Then webControl.Title = controlType.Name

                                    ' The module file name without its extension, so
                                    ' "Sample.Controls.dll" gives "Sample.Controls".
                                    Dim assemblyNamespace As String = Path.GetFileNameWithoutExtension(controlType.Module.Name)

                                    If DifferOnlyByCase(webControl.AssemblyNamespace, assemblyNamespace) Then webControl.AssemblyNamespace = assemblyNamespace

                                    Dim attrs As Object() = controlType.GetCustomAttributes(GetType(NonConfigurableAttribute), False)
                                    Dim nonConfigurableAttributes As Integer = attrs.SafeCount

                                    ' The type is configurable only when NonConfigurableAttribute
                                    ' is not declared directly on it. Inherited attributes are not
                                    ' checked because inherit is False.
                                    result = nonConfigurableAttributes = 0
                                End If
                            End If

                            ' False results are cached too, including unresolved types and
                            ' non-user controls, so later calls for the same key return
                            ' immediately.
                            m_ConfigurableControls.Add(key, result)
                        Else
                            result = m_ConfigurableControls(key)
                        End If
                    End SyncLock
                Else
                    result = m_ConfigurableControls(key)
                End If
            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' PendingLayout is cleared before building and set to the result afterwards. A
    ''' non-configurable control therefore leaves PendingLayout as an empty string.
    ''' </summary>
    <Extension()>
    Public Function BuildConfigXml(webControl As WebControl) As String
        Dim xml As String = String.Empty

        If webControl IsNot Nothing Then
            webControl.PendingLayout = String.Empty

            Dim stringBuilder As New StringBuilder(1000)

            If webControl.IsConfigurable() Then
                stringBuilder.Append(WebControl.XmlHeader)
                stringBuilder.Append(Environment.NewLine)
                stringBuilder.Append(BuildLayoutXml(webControl))
            End If

            xml = stringBuilder.ToString
            webControl.PendingLayout = xml
        End If

        Return xml
    End Function

    ''' <summary>
    ''' Wraps the registers and serialized children in a Layout element, adding two spaces of indent
    ''' per level. It returns an empty string for a non-configurable control, which BuildElementXml
    ''' treats as having no child content.
    ''' </summary>
    Private Function BuildLayoutXml(webControl As WebControl, Optional indent As String = "") As String
        Dim stringBuilder As New StringBuilder(1000)

        If webControl IsNot Nothing AndAlso webControl.IsConfigurable() Then
            Dim nextIndent As String = indent & "  "

            stringBuilder.Append(indent)
            stringBuilder.Append("<Layout changed='false'>")
            stringBuilder.Append(Environment.NewLine)

            stringBuilder.Append(webControl.WebRegisters.ToXML(nextIndent))
            stringBuilder.Append(BuildWebControlXml(webControl, nextIndent, -1, -1))

            stringBuilder.Append(indent)
            stringBuilder.Append("</Layout>")
            stringBuilder.Append(Environment.NewLine)
        End If

        Return stringBuilder.ToString
    End Function

    ''' <summary>
    ''' The counters are ByVal, so increments carry across siblings in this loop but never back to
    ''' the caller; -1 means outside a table. For a table with two tr, each holding two td, the rows
    ''' get R 0 and 1. Each row's cells are handled in a recursive call that starts the column at
    ''' -1, so each row's cells get C 0 and 1.
    ''' </summary>
    Private Function BuildWebControlXml(webControl As WebControl, indent As String, tableRow As Integer, tableColumn As Integer) As String
        Dim xml As StringBuilder = New StringBuilder(100)
        Dim nextIndent As String = indent & "  "
        Dim childControls As WebControlList = webControl.ChildWebControls

        ' Do we really need to make it an exception? - Yes, it could and should be an exception.
        If childControls.SafeCount = 1 AndAlso
            webControl.IsSameUserControlWrapperSpan(childControls.First) Then
            ' A lone wrapper span around the same user control is skipped, so its children are
            ' serialized without an extra level.
            childControls = childControls.First.ChildWebControls
        End If

        ' Grid views are serialized only through BuildGridViewXml; their children are not walked
        ' here.
        If IsGridView(webControl) Then
            xml.Append(BuildGridViewXml(webControl, indent, tableRow, tableColumn))
        Else
            For Each childControl As WebControl In childControls
                Dim title As String = childControl.Title

                If String.Compare(title, "td-standalone", StringComparison.OrdinalIgnoreCase) = 0 Then
                    title = "td"
                End If

                ' Server controls always become Control elements, whatever their title.
                If childControl.IsServerControl Then
                    xml.Append(BuildElementXml("Control", childControl, indent, tableRow, tableColumn))
                Else
                    If Not childControl.HasAssemblyNamespace Then
                        If WebControl.XmlTagsWithSubelements.Contains(title, StringComparer.OrdinalIgnoreCase) Then
                            ' An anchor is written only when it has an id, which becomes the tag
                            ' name. Anchors without an id are dropped along with their children.
                            If String.Compare(title, "a", StringComparison.OrdinalIgnoreCase) = 0 Then
                                Dim id As String = Extensions.Id(childControl)

                                If Not String.IsNullOrWhiteSpace(id) Then xml.Append(BuildElementXml(id, childControl, indent, tableRow, tableColumn))
                            Else
                                xml.Append(BuildElementXml(title, childControl, indent, tableRow, tableColumn))

                                ' After a nested table, the counters reset so the following
                                ' siblings are treated as outside any table.
                                If String.Compare(title, "table", StringComparison.OrdinalIgnoreCase) = 0 Then
                                    tableRow = -1
                                    tableColumn = -1
                                End If
                            End If
                        Else
                            ' The row counter advances even when the tr itself is not written. A
                            ' tr is emitted, self-closing, only when it has attributes. Its cells
                            ' are written at the same indent as the tr, not nested inside it.
                            If String.Compare(title, "tr", StringComparison.OrdinalIgnoreCase) = 0 Then
                                tableRow += 1

                                If childControl.Attributes.Count > 0 Then
                                    xml.Append(indent)
                                    xml.Append("<tr")
                                    xml.Append(childControl.AttributesToXml)
                                    xml.Append(BuildRowColAttributeXml(tableRow, -1))
                                    xml.Append(" />")
                                    xml.Append(Environment.NewLine)
                                End If

                                xml.Append(BuildWebControlXml(childControl, indent, tableRow, -1))
                            ElseIf String.Compare(title, "td", StringComparison.OrdinalIgnoreCase) = 0 OrElse
                                String.Compare(title, "th", StringComparison.OrdinalIgnoreCase) = 0 Then
                                ' Columns are counted only once a row has started. A td reached
                                ' without any tr keeps C at -1 and gets no C attribute.
                                If tableRow >= 0 Then tableColumn += 1

                                Dim td As Boolean = False

                                ' A cell with no attributes and no text is not written, but its
                                ' children are still serialized below.
                                If childControl.Attributes.SafeCount > 0 OrElse childControl.HasNodeText Then
                                    xml.Append(indent)
                                    xml.Append("<"c)
                                    xml.Append(title)
                                    xml.Append(childControl.AttributesToXml)
                                    xml.Append(BuildRowColAttributeXml(tableRow, tableColumn))

                                    ' A single plain b or i child sets td, so the cell is written
                                    ' open and its children are nested inside it instead of
                                    ' flattened.
                                    If childControl.HasOneChildWebControl Then
                                        Dim grandchildControl As WebControl = childControl.FirstChildWebControl

                                        If Not grandchildControl.HasAssemblyNamespace Then
                                            td = String.Compare(grandchildControl.Title, "b", StringComparison.OrdinalIgnoreCase) = 0 OrElse
                                                String.Compare(grandchildControl.Title, "i", StringComparison.OrdinalIgnoreCase) = 0
                                        End If
                                    End If

                                    If childControl.HasNodeText OrElse td Then
                                        xml.Append(">"c)

                                        If childControl.HasNodeText Then
                                            xml.Append(Environment.NewLine)
                                            xml.Append(nextIndent)
                                            xml.Append(childControl.NodeTextToXml())
                                        End If

                                        xml.Append(Environment.NewLine)

                                        If td Then xml.Append(BuildWebControlXml(childControl, nextIndent, tableRow, tableColumn))

                                        xml.Append(indent)
                                        xml.Append("</")
                                        xml.Append(title)
                                        xml.Append(">"c)
                                    Else
                                        xml.Append(" />")
                                    End If

                                    xml.Append(Environment.NewLine)
                                End If

                                ' Without td, the cell's children are written at the cell's own
                                ' indent with the same counters.
                                If Not td Then xml.Append(BuildWebControlXml(childControl, indent, tableRow, tableColumn))
                            Else
                                ' Any other plain tag that has no sub-elements is not emitted. Its
                                ' children are flattened in at this indent with the current
                                ' counters.
                                xml.Append(BuildWebControlXml(childControl, indent, tableRow, tableColumn))
                            End If
                        End If
                    Else
                        ' A namespaced control that is not a server control is written only when
                        ' it has an id, which becomes its tag name.
                        Dim id As String = Extensions.Id(childControl)

                        If Not String.IsNullOrWhiteSpace(id) Then xml.Append(BuildElementXml(id, childControl, indent, tableRow, tableColumn))
                    End If
                End If
            Next
        End If

        Return xml.ToString
    End Function

    ''' <summary>
    ''' Only the Control tag gets a Title. With a tag prefix, prefix "uc" and title "Header" give
    ''' Title='uc:Header'. Without a prefix, AssemblyNamespace and Title are written as separate
    ''' attributes. Tags listed in XmlTagsWithNoRowOrColumn get no R or C.
    ''' </summary>
    Private Function BuildElementXml(tagName As String, webControl As WebControl, indent As String, tableRow As Integer, tableColumn As Integer, childXml As String) As String
        Dim xml As New StringBuilder(100)
        Dim nextIndent As String = indent & "  "

        xml.Append(indent)
        xml.Append("<"c)
        xml.Append(tagName)

        If String.Compare(tagName, "Control", StringComparison.OrdinalIgnoreCase) = 0 Then
            If webControl.HasAssemblyNamespace Then
                Dim webRegister As WebRegister = Nothing

                ' The register is matched with a case-sensitive comparison of its Namespace with the control's AssemblyNamespace.
                If webControl.WebRegisters.SafeCount > 0 Then webRegister = webControl.WebRegisters.Find(Function(wr) wr.Namespace = webControl.AssemblyNamespace)

                ' GetTagPrefix receives Nothing when no register matches the control's namespace.
                Dim prefix As String = webControl.GetTagPrefix(webRegister)

                If Not String.IsNullOrWhiteSpace(prefix) Then
                    xml.Append(" Title='")
                    xml.Append(prefix)
                    xml.Append(":"c)
                Else
                    xml.Append(" AssemblyNamespace='")
                    xml.Append(webControl.AssemblyNamespace)
                    xml.Append("' Title='")
                End If
            Else
                xml.Append(" Title='")
            End If

            xml.Append(webControl.Title)
            xml.Append("'"c)
        End If

        xml.Append(webControl.AttributesToXml())

        If Not WebControl.XmlTagsWithNoRowOrColumn.Contains(tagName, StringComparer.OrdinalIgnoreCase) Then
            xml.Append(BuildRowColAttributeXml(tableRow, tableColumn))
        End If

        Dim closeTag As Boolean = True

        ' With no child XML and no node text, the element self-closes, for example <Control
        ' Title='uc:Header' R='0' C='1' />, and no closing tag is written.
        If String.IsNullOrWhiteSpace(childXml) AndAlso Not webControl.HasNodeText Then
            xml.Append(" />")
            xml.Append(Environment.NewLine)

            closeTag = False
        Else
            xml.AppendLine(">")
        End If

        If webControl.HasNodeText Then
            xml.Append(nextIndent)
            xml.Append(webControl.NodeTextToXml)
            xml.Append(Environment.NewLine)
        End If

        If Not String.IsNullOrWhiteSpace(childXml) Then xml.Append(childXml)

        If closeTag Then
            xml.Append(indent)
            xml.Append("</")
            xml.Append(tagName)
            xml.Append(">"c)
            xml.Append(Environment.NewLine)
        End If

        Return xml.ToString
    End Function

    ''' <summary>
    ''' The children are serialized first and passed to the six-argument overload. A table passes -1
    ''' counters to its children, but the table element itself keeps the outer position. Controls
    ''' whose children are not loaded get a nested Layout built from their own registers and
    ''' children instead.
    ''' </summary>
    Private Function BuildElementXml(tagName As String, webControl As WebControl, indent As String, tableRow As Integer, tableColumn As Integer) As String
        Dim childXml As String = String.Empty
        Dim nextIndent As String = indent & "  "

        If String.Compare(tagName, "td-standalone", StringComparison.OrdinalIgnoreCase) = 0 Then
            tagName = "td"
        End If

        If webControl.ShouldLoadChildren() Then
            Dim rowToPass As Integer = tableRow
            Dim columnToPass As Integer = tableColumn

            If String.Compare(tagName, "table", StringComparison.OrdinalIgnoreCase) = 0 Then
                rowToPass = -1
                columnToPass = -1
            End If

            childXml = BuildWebControlXml(webControl, nextIndent, rowToPass, columnToPass)
        Else
            childXml = BuildLayoutXml(webControl, nextIndent)
        End If

        Return BuildElementXml(tagName, webControl, indent, tableRow, tableColumn, childXml)
    End Function

    ''' <summary>
    ''' Negative values are omitted. For example, (2, -1) gives " R='2'", (-1, 3) gives " C='3'",
    ''' and (1, 0) gives " R='1' C='0'".
    ''' </summary>
    Private Function BuildRowColAttributeXml(row As Integer, column As Integer) As String
        Dim result As String = String.Empty

        If row >= 0 Then result = $" R='{row}'"
        If column >= 0 Then result &= $" C='{column}'"

        Return result
    End Function

    ''' <summary>
    ''' The listed sub-elements are first folded into attributes, which mutates the control.
    ''' PageSizeItemSettings is folded into SettingsPager before SettingsPager itself is folded into
    ''' the grid. Only the Columns block is emitted, and only when the grid has an id. Columns that
    ''' GetGenericGridViewColumn marks as DX columns are left out.
    ''' </summary>
    Private Function BuildGridViewXml(webControl As WebControl, indent As String, tableRow As Integer, tableColumn As Integer) As String
        Dim id As String = Extensions.Id(webControl)

        ConvertSubelementToAttribute(webControl, "Settings")
        ConvertSubelementToAttribute(webControl, "SettingsDetail")
        ConvertSubelementToAttribute(webControl, "Styles")

        ConvertSubelementToAttribute(webControl.FindChildWebControl(Nothing, "SettingsPager"), "PageSizeItemSettings")
        ConvertSubelementToAttribute(webControl, "SettingsPager")

        ConvertSubelementToAttribute(webControl, "SettingsBehavior")

        Dim xml As String = String.Empty

        If Not String.IsNullOrWhiteSpace(id) Then
            Dim genericColumnsXml As New StringBuilder(100)
            ' A Columns child is added when the grid has none, so this call can change the tree.
            ' An empty Columns block gives an empty result.
            Dim columnsControl As WebControl = webControl.FindOrAddChildWebControl(String.Empty, "Columns")

            If columnsControl.HasChildWebControls Then
                Dim columnsIndent As String = indent & "  "
                Dim columnIndent As String = columnsIndent & "  "

                genericColumnsXml.Append(columnsIndent)
                genericColumnsXml.Append("<Columns>")
                genericColumnsXml.Append(Environment.NewLine)

                For Each columnControl As WebControl In columnsControl.ChildWebControls
                    Dim isDXcolumn As Boolean
                    Dim genericColumn As WebControl = columnControl.GetGenericGridViewColumn(isDXcolumn)

                    If Not isDXcolumn Then
                        genericColumnsXml.Append(BuildElementXml(genericColumn.Title, genericColumn, columnIndent, -1, -1))
                    End If
                Next

                genericColumnsXml.Append(columnsIndent)
                genericColumnsXml.Append("</Columns>")
                genericColumnsXml.Append(Environment.NewLine)

                xml = genericColumnsXml.ToString
            End If
        End If

        Return xml
    End Function

    ''' <summary>
    ''' Only the first ItemTemplate or DataItemTemplate that has no namespace and exactly one child
    ''' is examined. If that child is not a button, the search still stops and returns Nothing.
    ''' </summary>
    <Extension()>
    Public Function GetGridViewColumnButton(columnControl As WebControl) As WebControl
        Dim result As WebControl = Nothing

        For Each cellTemplate As WebControl In columnControl.ChildWebControls
            If cellTemplate IsNot Nothing AndAlso (cellTemplate.IsMatchingWebControl(Nothing, "ItemTemplate") OrElse
                    cellTemplate.IsMatchingWebControl(Nothing, "DataItemTemplate")) AndAlso
                    cellTemplate.HasOneChildWebControl Then
                result = cellTemplate.ChildWebControls.First

                If result Is Nothing OrElse (
                        Not result.IsDevXButton AndAlso
                        Not result.IsImageButton AndAlso
                        Not result.IsLinkButton) Then result = Nothing

                Exit For
            End If
        Next

        Return result
    End Function

    ''' <summary>
    ''' Uses the same template search as GetGridViewColumnButton, but accepts only a label as the
    ''' single child.
    ''' </summary>
    <Extension()>
    Public Function GetGridViewColumnLabel(columnControl As WebControl) As WebControl
        Dim result As WebControl = Nothing

        For Each cellTemplate As WebControl In columnControl.ChildWebControls
            If cellTemplate IsNot Nothing AndAlso (cellTemplate.IsMatchingWebControl(Nothing, "ItemTemplate") OrElse
                    cellTemplate.IsMatchingWebControl(Nothing, "DataItemTemplate")) AndAlso
                    cellTemplate.HasOneChildWebControl Then
                result = cellTemplate.ChildWebControls.First

                If result Is Nothing OrElse (
                        Not result.IsLabel AndAlso
                        Not result.IsDevXLabel) Then result = Nothing

                Exit For
            End If
        Next

        Return result
    End Function

    ''' <summary>
    ''' HeaderText is preferred and Caption is the fallback. The result is an empty string when
    ''' neither attribute exists.
    ''' </summary>
    <Extension()>
    Public Function GetGridViewColumnHeaderText(columnControl As WebControl) As String
        Dim result As String = String.Empty
        Dim headerTextAttribute As WebAttribute = columnControl.GetAttribute("HeaderText")

        If headerTextAttribute Is Nothing Then headerTextAttribute = columnControl.GetAttribute("Caption")
        If headerTextAttribute IsNot Nothing Then result = Convert.ToString(headerTextAttribute.Value)

        Return result
    End Function

    ''' <summary>
    ''' Command columns become "(Command)". Otherwise, header text wins, then the button's
    ''' CommandName or the label's Text, then the column Title. For example, HeaderText "Price" with
    ''' a label gives "Price (Label)". A button with no header and no CommandName gives its Title
    ''' plus " (Button)".
    ''' </summary>
    <Extension()>
    Public Function GetGridViewColumnDisplayText(columnControl As WebControl) As String
        Dim result As String = columnControl.Title

        If String.Compare(result, "GridViewCommandColumn", StringComparison.OrdinalIgnoreCase) = 0 OrElse
            String.Compare(result, "CommandField", StringComparison.OrdinalIgnoreCase) = 0 Then
            result = "(Command)"
        Else
            Dim text As String = String.Empty
            Dim button As Boolean = False
            Dim label As Boolean = False
            Dim columnButton As WebControl = columnControl.GetGridViewColumnButton()

            If columnButton IsNot Nothing Then
                button = True
                text = columnButton.GetAttributeValue("CommandName", Nothing)
            Else
                Dim columnLabel As WebControl = columnControl.GetGridViewColumnLabel()

                If columnLabel IsNot Nothing Then
                    label = True
                    text = columnLabel.GetAttributeValue("Text", Nothing)
                End If
            End If

            Dim headerText As String = columnControl.GetGridViewColumnHeaderText()

            If Not String.IsNullOrWhiteSpace(headerText) Then
                result = headerText
            ElseIf Not String.IsNullOrWhiteSpace(text) Then
                result = text
            End If

            If button Then
                result &= " (Button)"
            ElseIf label Then
                result &= " (Label)"
            End If
        End If

        Return result
    End Function
End Module
