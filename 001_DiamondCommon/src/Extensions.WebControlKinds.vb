' Converts grid-column descriptions between a generic form (titles such as ButtonField,
' LabelField, BoundField, DateField) and concrete column markup, either DevExpress grid columns or
' standard ASP.NET fields. GetNonGenericGridViewColumn and GetGenericGridViewColumn run in
' opposite directions: each works on a copy, flattens style and property sub-elements into
' hyphenated attributes, maps the title, and moves attributes between the column and a button or
' label inside its template. The ToHtml overloads turn a WebControl tree into indented markup
' through mutual recursion with ChildrenToHtml. The remaining extensions classify controls by
' namespace and title, recognise wrapper spans from their data- attributes, and replace a missing
' trigger collection with an empty one.
Imports System.Text

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Web

Partial Public Module Extensions
#Region "Gridview"
    ''' <summary>
    ''' Builds the concrete column for one generic column of the given grid. The target family comes
    ''' from the owning grid, not from the column. Attributes that only the generic form uses, such
    ''' as ShowPopup, are turned into markup on a template child and then dropped. Titles that no
    ''' case matches keep their title and get only the shared flattening and, for DevExpress grids,
    ''' the shared renames.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function GetNonGenericGridViewColumn(ByVal gridViewControl As WebControl, ByVal gridViewGenericColumnControl As WebControl) As WebControl
        ' Decides once whether every later step produces DevExpress columns or standard ASP.NET
        ' fields.
        Dim isDevXGrid As Boolean = gridViewControl.IsDevXGridView

        ' All edits below act on this copy, and the copy is what gets returned.
        Dim webControl = gridViewGenericColumnControl.Copy()
        ' The column takes the grid's registers, and each child control created below is given the
        ' same registers.
        webControl.WebRegisters = gridViewControl.WebRegisters

        ' HeaderStyle is flattened in both branches, so the branches only flatten the sub-elements
        ' that their own family uses.
        webControl.ConvertSubelementToAttribute("HeaderStyle")
        If isDevXGrid Then
            ' ItemStyle is flattened here so its hyphenated attributes exist before the ItemStyle-
            ' to CellStyle- prefix rename after the Select.
            webControl.ConvertSubelementToAttribute("ItemStyle")
            webControl.ConvertSubelementToAttribute("CellStyle")
            webControl.ConvertSubelementToAttribute("PropertiesEdit")

            webControl.AssemblyNamespace = "DevExpress.Web"
            ' Lower-casing the title makes the match case-insensitive, so ButtonField and
            ' buttonfield take the same branch.
            Select Case webControl.Title.ToLowerInvariant()
                Case "commandfield"
                    webControl.Title = "GridViewCommandColumn"

                    ' Flattens the per-button sub-elements so their settings travel as attributes,
                    ' mirroring the same list in GetGenericGridViewColumn.
                    webControl.ConvertSubelementToAttribute("NewButton")
                    webControl.ConvertSubelementToAttribute("EditButton")
                    webControl.ConvertSubelementToAttribute("ClearFilterButton")
                    webControl.ConvertSubelementToAttribute("CancelButton")
                    webControl.ConvertSubelementToAttribute("DeleteButton")
                    webControl.ConvertSubelementToAttribute("SelectButton")
                    webControl.ConvertSubelementToAttribute("UpdateButton")

                Case "buttonfield"
                    webControl.Title = "GridViewDataTextColumn"

                    ' Removes any existing children so the DataItemTemplate added next is the
                    ' column's only child.
                    webControl.ClearChildWebControls()

                    'copy standard buttonfield control
                    Dim dataCellTemplateControl As WebControl = webControl.AddChildWebControl("", "DataItemTemplate")
                    ' The button is created inside the template, and the column attributes that
                    ' describe the button are moved onto it below.
                    Dim aspxButtonControl As WebControl = dataCellTemplateControl.AddChildWebControl("DevExpress.Web", "ASPxButton")
                    aspxButtonControl.WebRegisters = gridViewControl.WebRegisters
                    aspxButtonControl.SetAttributeValue("runat", "server")
                    aspxButtonControl.SetAttributeValue("AutoPostback", "true")

                    'convert to ASPxButton
                    aspxButtonControl.SetAttributeValue("BackColor", "Transparent") 'copied from Ins_YesNo_Control.ascx
                    aspxButtonControl.SetAttributeValue("EnableTheming", "false") 'copied from Ins_YesNo_Control.ascx
                    aspxButtonControl.SetAttributeValue("Paddings-Padding", "0") 'copied from Ins_YesNo_Control.ascx

                    ' Moves these attributes off the column so that only header and field settings
                    ' stay at column level.
                    webControl.MoveAttribute("CommandName", aspxButtonControl, Nothing)
                    webControl.MoveAttribute("ID", aspxButtonControl, Nothing)
                    ' Text wins over Caption. Caption is used as button text only when Text is
                    ' absent, and this runs before HeaderText is renamed to Caption further down,
                    ' so the header text is never taken as button text.
                    If webControl.HasAttribute("Text") Then
                        webControl.MoveAttribute("Text", aspxButtonControl, Nothing)
                    Else
                        webControl.MoveAttribute("Caption", aspxButtonControl, "Text")
                    End If
                    webControl.MoveAttribute("ToolTip", aspxButtonControl, Nothing)
                    webControl.MoveAttribute("RenderMode", aspxButtonControl, Nothing)
                    webControl.MoveAttribute("ForeColor", aspxButtonControl, Nothing)
                    webControl.MoveAttribute("BackColor", aspxButtonControl, Nothing)
                    webControl.MoveAttribute("AutoPostBack", aspxButtonControl, Nothing)
                    ' ImageUrl becomes Image-Url on the button, the name that
                    ' GetGenericGridViewColumn reads back after flattening the Image sub-element.
                    webControl.MoveAttribute("ImageUrl", aspxButtonControl, "Image-Url")

                    'If attribute value is false then attribute will not be found
                    If webControl.HasAttributeValue("ShowPopup", True) Then
                        'copied from Ins_YesNo_Control.ascx
                        aspxButtonControl.SetAttributeValue("ClientSideEvents-Click", "function(s, e) { showPopup(); }")
                    End If

                    ' ShowPopup is removed whether or not it was true, so it never reaches the
                    ' DevExpress column markup.
                    webControl.RemoveAttribute("ShowPopup")

                Case "labelfield"
                    webControl.Title = "GridViewDataTextColumn"

                    ' The label case uses the same pattern as buttonfield: the children are
                    ' cleared and a single DataItemTemplate holds the label.
                    webControl.ClearChildWebControls()
                    Dim dataCellTemplateControl As WebControl = webControl.AddChildWebControl("", "DataItemTemplate")
                    Dim aspxLabelControl As WebControl = dataCellTemplateControl.AddChildWebControl("DevExpress.Web", "ASPxLabel")
                    aspxLabelControl.WebRegisters = gridViewControl.WebRegisters
                    aspxLabelControl.SetAttributeValue("runat", "server")

                    webControl.MoveAttribute("ID", aspxLabelControl, Nothing)
                    webControl.MoveAttribute("Text", aspxLabelControl, Nothing)
                    webControl.MoveAttribute("ToolTip", aspxLabelControl, Nothing) 'not sure if this is needed
                    webControl.MoveAttribute("AssociatedControlID", aspxLabelControl, Nothing) 'not sure if this is needed

                Case "boundfield"
                    webControl.Title = "GridViewDataTextColumn"

                Case "checkboxfield"
                    webControl.Title = "GridViewDataCheckColumn"

                Case "datefield"
                    webControl.Title = "GridViewDataDateColumn"

                    webControl.ClearChildWebControls()
                    ' Moves the date format to the name used under the date-edit properties,
                    ' before the generic DataFormatString rename below runs.
                    webControl.RenameAttribute("DisplayFormatString", "PropertiesDateEdit-DisplayFormatString")

                Case "comboboxfield"
                    webControl.Title = "GridViewDataComboBoxColumn"

                    webControl.ClearChildWebControls()
                    ' The combo-box data-binding settings are given the PropertiesComboBox- prefix
                    ' so they apply to the column's combo editor.
                    webControl.RenameAttribute("TextField", "PropertiesComboBox-TextField")
                    webControl.RenameAttribute("ValueField", "PropertiesComboBox-ValueField")
                    webControl.RenameAttribute("ValueType", "PropertiesComboBox-ValueType")

                ' Any other title keeps its name and only goes through the shared renames below.
                Case Else

            End Select

            ' These renames run for every DevExpress title, including unmatched ones, and are the
            ' inverse of the renames at the end of GetGenericGridViewColumn. For example,
            ' HeaderText="Name" becomes Caption="Name".
            webControl.RenameAttribute("HeaderText", "Caption")
            webControl.RenameAttribute("DataField", "FieldName")
            webControl.RenameAttributes("ItemStyle-", "CellStyle-")
            webControl.RenameAttribute("DataFormatString", "PropertiesEdit-DisplayFormatString")
        Else
            ' Only ItemStyle needs flattening here, because HeaderStyle was already handled before
            ' the branch.
            webControl.ConvertSubelementToAttribute("ItemStyle")

            ' Set before the Select because the buttonfield and labelfield cases read
            ' AssemblyNamespace to choose the namespace of their child control.
            webControl.AssemblyNamespace = WebControl.AspWebRegister.Namespace
            Select Case webControl.Title.ToLowerInvariant()
                Case "boundfield"
                    ' VisibleIndex is dropped from standard bound fields.
                    webControl.RemoveAttribute("VisibleIndex")
                Case "buttonfield"
                    ' Standard fields have no button column, so the button is expressed as a
                    ' TemplateField whose ItemTemplate holds an ImageButton.
                    webControl.Title = "TemplateField"

                    webControl.ClearChildWebControls()
                    Dim itemTemplateControl As WebControl = webControl.AddChildWebControl("", "ItemTemplate")
                    Dim imageButtonControl As WebControl = itemTemplateControl.AddChildWebControl(webControl.AssemblyNamespace, "ImageButton")
                    imageButtonControl.WebRegisters = gridViewControl.WebRegisters
                    imageButtonControl.SetAttributeValue("runat", "server")
                    ' The button click is not tied to page validation.
                    imageButtonControl.SetAttributeValue("CausesValidation", "false")
                    webControl.MoveAttribute("Width", imageButtonControl, Nothing)
                    webControl.MoveAttribute("Height", imageButtonControl, Nothing)
                    webControl.MoveAttribute("CommandName", imageButtonControl, Nothing)
                    webControl.MoveAttribute("ID", imageButtonControl, Nothing)
                    ' The same Text-over-Caption preference as the DevExpress branch applies. Here
                    ' HeaderText is not renamed, so it stays on the field.
                    If webControl.HasAttribute("Text") Then
                        webControl.MoveAttribute("Text", imageButtonControl, Nothing)
                    Else
                        webControl.MoveAttribute("Caption", imageButtonControl, "Text")
                    End If
                    webControl.MoveAttribute("ToolTip", imageButtonControl, Nothing)
                    webControl.MoveAttribute("ImageUrl", imageButtonControl, Nothing)

                    'If attribute value is false then attribute will not be found
                    If webControl.HasAttributeValue("ShowPopup", True) Then
                        'copied from Ins_YesNo_Control.ascx
                        imageButtonControl.SetAttributeValue("OnClientClick", "showPopup();")
                    End If

                    webControl.RemoveAttribute("ShowPopup")

                Case "labelfield"
                    ' Labels also become a TemplateField, with a Label in the ItemTemplate that
                    ' receives the column's label attributes.
                    webControl.Title = "TemplateField"

                    webControl.ClearChildWebControls()
                    Dim itemTemplateControl As WebControl = webControl.AddChildWebControl("", "ItemTemplate")
                    Dim labelControl As WebControl = itemTemplateControl.AddChildWebControl(webControl.AssemblyNamespace, "Label")
                    labelControl.WebRegisters = gridViewControl.WebRegisters
                    labelControl.SetAttributeValue("runat", "server")

                    webControl.MoveAttribute("ID", labelControl, Nothing)
                    webControl.MoveAttribute("Text", labelControl, Nothing)
                    webControl.MoveAttribute("ToolTip", labelControl, Nothing) 'not sure if this is needed
                    webControl.MoveAttribute("AssociatedControlID", labelControl, Nothing) 'not sure if this is needed

            End Select
        End If

        ' The column is returned even when its title matched no case.
        Return webControl
    End Function

    ''' <summary>
    ''' Reverses GetNonGenericGridViewColumn: reads a concrete column and returns a generic copy
    ''' with an empty namespace. unsupportedColumnType is reset to False and set to True when the
    ''' column kind or title has no mapping, but the copy is still returned, so callers must check
    ''' the flag.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function GetGenericGridViewColumn(ByVal gridViewColumnControl As WebControl, Optional ByRef unsupportedColumnType As Boolean = False) As WebControl
        Dim webControl As WebControl = gridViewColumnControl.Copy()
        unsupportedColumnType = False

        webControl.ConvertSubelementToAttribute("HeaderStyle")
        ' Standard fields are tested first, and DevExpress columns only when the column is not a
        ' standard field.
        If gridViewColumnControl.IsGridField Then
            webControl.ConvertSubelementToAttribute("ItemStyle")

            Select Case webControl.Title.ToLowerInvariant()
                Case "boundfield", "checkboxfield", "commandfield"
                    ' An empty namespace marks the column as generic. These three titles need no
                    ' other change.
                    webControl.AssemblyNamespace = String.Empty
                Case "templatefield"
                    webControl.AssemblyNamespace = String.Empty

                    ' A button is looked for before a label, so a template holding both is treated
                    ' as a ButtonField.
                    Dim labelControl As WebControl = webControl.GetGridViewColumnButton()
                    If labelControl IsNot Nothing Then
                        webControl.Title = "ButtonField"
                        ' Decides whether the image and click handler are read from the DevExpress
                        ' names or the standard names.
                        Dim isDevXButton As Boolean = labelControl.IsDevXButton()

                        ' Each attribute is pulled from the inner button up onto the column, the
                        ' reverse of the moves in GetNonGenericGridViewColumn.
                        labelControl.MoveAttribute("CommandName", webControl)

                        labelControl.MoveAttribute("ID", webControl)
                        labelControl.MoveAttribute("Text", webControl)
                        labelControl.MoveAttribute("ToolTip", webControl)

                        labelControl.MoveAttribute("AutoPostBack", webControl)
                        Dim hasClientSidePopupFunction As Boolean = False
                        If isDevXButton Then
                            'button attributes in the itemstyle will attributes of the asp:TemplateField
                            labelControl.ConvertSubelementToAttribute("Image")
                            ' Flattening ClientSideEvents makes the ClientSideEvents-Click
                            ' attribute visible to the HasAttribute check below.
                            labelControl.ConvertSubelementToAttribute("ClientSideEvents")
                            labelControl.MoveAttribute("Image-Url", webControl, "ImageUrl")

                            'check if popup will be triggered on click
                            hasClientSidePopupFunction = labelControl.HasAttribute("ClientSideEvents-Click")
                        Else
                            labelControl.MoveAttribute("ImageUrl", webControl)
                            labelControl.MoveAttribute("Width", webControl)
                            labelControl.MoveAttribute("Height", webControl)

                            'check if popup will be triggered on click
                            hasClientSidePopupFunction = labelControl.HasAttribute("OnClientClick")
                        End If

                        'set attribute when popup will be triggered on click
                        If hasClientSidePopupFunction Then webControl.SetAttributeValue("ShowPopup", hasClientSidePopupFunction)

                        ' The template children are cleared only after every needed attribute has
                        ' been moved off the button, so the generic ButtonField has no children.
                        webControl.ClearChildWebControls()
                    Else
                        ' Used only when no button was found. The label template is not cleared,
                        ' so its children stay on the LabelField.
                        labelControl = webControl.GetGridViewColumnLabel()
                        If labelControl IsNot Nothing Then
                            webControl.Title = "LabelField"

                            labelControl.MoveAttribute("ID", webControl)
                            labelControl.MoveAttribute("Text", webControl)
                            labelControl.MoveAttribute("ToolTip", webControl)

                            labelControl.MoveAttribute("AssociatedControlID", webControl)

                            ' Item-style attributes on the label move to the column under their
                            ' existing ItemStyle- names.
                            labelControl.MoveAttributes("ItemStyle-", webControl)
                        Else
                            ' A TemplateField with neither a button nor a label has no generic
                            ' form.
                            unsupportedColumnType = True
                        End If
                    End If

                Case Else
                    unsupportedColumnType = True
            End Select

        ElseIf gridViewColumnControl.IsDevXGridColumn Then
            ' The DevExpress counterparts of the standard style sub-elements are flattened before
            ' the title is matched.
            webControl.ConvertSubelementToAttribute("CellStyle")
            webControl.ConvertSubelementToAttribute("PropertiesEdit")

            Select Case webControl.Title.ToLowerInvariant()
                Case "gridviewdatatextcolumn"
                    webControl.AssemblyNamespace = String.Empty

                    Dim labelControl As WebControl = webControl.GetGridViewColumnButton()
                    If labelControl IsNot Nothing Then
                        webControl.Title = "ButtonField"
                        Dim isDevXButton As Boolean = labelControl.IsDevXButton()

                        labelControl.MoveAttribute("CommandName", webControl)

                        labelControl.MoveAttribute("ID", webControl)
                        labelControl.MoveAttribute("Text", webControl)
                        labelControl.MoveAttribute("ToolTip", webControl)

                        ' These three appearance attributes exist only on the DevExpress button,
                        ' pairing with the moves into the ASPxButton in the opposite direction.
                        labelControl.MoveAttribute("ForeColor", webControl)
                        labelControl.MoveAttribute("BackColor", webControl)
                        labelControl.MoveAttribute("RenderMode", webControl)

                        labelControl.MoveAttribute("AutoPostBack", webControl)

                        Dim hasClientSidePopupFunction As Boolean = False
                        If isDevXButton Then
                            'button attributes in the itemstyle will attributes of the asp:TemplateField
                            labelControl.ConvertSubelementToAttribute("Image")
                            labelControl.ConvertSubelementToAttribute("ClientSideEvents")

                            labelControl.MoveAttribute("Image-Url", webControl, "ImageUrl")

                            'check if popup will be triggered on click
                            hasClientSidePopupFunction = labelControl.HasAttribute("ClientSideEvents-Click")
                        Else
                            labelControl.MoveAttribute("ImageUrl", webControl)
                            labelControl.MoveAttribute("Width", webControl)
                            labelControl.MoveAttribute("Height", webControl)

                            'check if popup will be triggered on click
                            hasClientSidePopupFunction = labelControl.HasAttribute("OnClientClick")
                        End If

                        'set attribute when popup will be triggered on click
                        If hasClientSidePopupFunction Then webControl.SetAttributeValue("ShowPopup", hasClientSidePopupFunction)

                        webControl.ClearChildWebControls()
                    Else
                        labelControl = webControl.GetGridViewColumnLabel()
                        If labelControl IsNot Nothing Then
                            webControl.Title = "LabelField"

                            labelControl.MoveAttribute("ID", webControl)
                            labelControl.MoveAttribute("Text", webControl)
                            labelControl.MoveAttribute("ToolTip", webControl)

                            labelControl.MoveAttribute("AssociatedControlID", webControl)

                            ' The label's CellStyle- attributes arrive on the column renamed to
                            ' the generic ItemStyle- prefix.
                            labelControl.MoveAttributes("CellStyle-", webControl, "ItemStyle-")
                        Else
                            ' Unlike a standard TemplateField, a DevExpress text column without a
                            ' button or label is still supported and maps to BoundField.
                            webControl.Title = "BoundField"
                        End If
                    End If

                Case "gridviewdatacheckcolumn"
                    webControl.AssemblyNamespace = String.Empty
                    webControl.Title = "CheckBoxField"

                Case "gridviewcommandcolumn"
                    webControl.AssemblyNamespace = String.Empty
                    webControl.Title = "CommandField"

                    ' Flattens each command-button sub-element, the same list the opposite
                    ' conversion flattens for commandfield.
                    webControl.ConvertSubelementToAttribute("NewButton")
                    webControl.ConvertSubelementToAttribute("EditButton")
                    webControl.ConvertSubelementToAttribute("ClearFilterButton")
                    webControl.ConvertSubelementToAttribute("CancelButton")
                    webControl.ConvertSubelementToAttribute("DeleteButton")
                    webControl.ConvertSubelementToAttribute("SelectButton")
                    webControl.ConvertSubelementToAttribute("UpdateButton")

                Case "gridviewdatadatecolumn"
                    webControl.AssemblyNamespace = String.Empty
                    webControl.Title = "DateField"

                    ' The date-edit settings are flattened into attributes first, so clearing the
                    ' children afterwards does not lose them.
                    webControl.ConvertSubelementToAttribute("PropertiesDateEdit")
                    webControl.ClearChildWebControls()

                Case "gridviewdatacomboboxcolumn"
                    webControl.AssemblyNamespace = String.Empty
                    webControl.Title = "ComboBoxField"

                    webControl.ConvertSubelementToAttribute("PropertiesComboBox")
                    webControl.ClearChildWebControls()

                Case Else
                    unsupportedColumnType = True
            End Select

            ' These shared renames run for every DevExpress title, including unsupported ones, and
            ' reverse the renames in GetNonGenericGridViewColumn. For example, Caption="Name"
            ' becomes HeaderText="Name".
            webControl.RenameAttribute("Caption", "HeaderText")
            webControl.RenameAttribute("FieldName", "DataField")
            webControl.RenameAttributes("CellStyle-", "ItemStyle-")
            webControl.RenameAttribute("PropertiesEdit-DisplayFormatString", "DataFormatString")
        Else
            ' Only standard fields and DevExpress grid columns can be converted.
            unsupportedColumnType = True
        End If

        Return webControl
    End Function
#End Region

    ''' <summary>
    ''' Appends one control as an indented tag, followed by its node text and its children at two
    ''' more spaces of indent. It recurses through ChildrenToHtml, so the whole subtree is written
    ''' depth-first. Attributes are appended right after the tag name by the attribute overload.
    ''' </summary>
    Private Sub ToHtml(ByVal sb As System.Text.StringBuilder, ByVal webControl As WebControl, ByVal indent As String)
        sb.Append(indent)
        sb.Append("<"c)

        Dim hasVariableNamespace As Boolean = webControl.HasAssemblyNamespace()
        Dim name As String = GetTagName(webControl)
        sb.Append(name)
        ToHtml(sb, webControl.Attributes, name)

        ' A tag can self-close only when it has no node text and either has an assembly namespace
        ' or has a title listed in StandaloneHtmlTags.
        Dim singleTagCondition As Boolean = Not webControl.HasNodeText() AndAlso (hasVariableNamespace OrElse WebControl.StandaloneHtmlTags.Contains(webControl.Title))
        ' A namespaced, non-configurable control with children always gets a closing tag. For
        ' example, a namespaced control with no text and no children gives "<x ... />", while the
        ' same control with one child gives "<x ...>", the child, then "</x>". A configurable
        ' control with children but no text still self-closes, because its children are skipped
        ' below.
        Dim hasClosingTag As Boolean = If(hasVariableNamespace AndAlso webControl.HasChildWebControls() AndAlso Not IsConfigurable(webControl), True, Not singleTagCondition)

        If hasClosingTag Then
            'leave tag open
            sb.Append(">"c)
        Else
            'close tag
            sb.Append(" />")
        End If

        sb.Append(System.Environment.NewLine)

        ' Each nesting level adds two spaces, so children of the root are written at "" and
        ' grandchildren at "  ".
        Dim childIndent As String = indent & "  "
        ' Node text goes on its own line at child indent, before any child controls.
        If webControl.HasNodeText() Then
            sb.Append(childIndent)
            ' &#160; and &nbsp; are the same non-breaking space; the named form is written.
            sb.Append(webControl.NodeText.Replace("&#160;", "&nbsp;"))
            sb.Append(System.Environment.NewLine)
        End If

        ' Children of configurable controls are never written, which matches ShouldLoadChildren
        ' returning False for them.
        If Not IsConfigurable(webControl) Then
            ChildrenToHtml(sb, webControl, childIndent)
        End If

        ' The closing tag is written at the parent's indent, so it lines up with its opening tag.
        If hasClosingTag Then
            sb.Append(indent)
            sb.Append("</")
            sb.Append(name)
            sb.Append(">"c)
            sb.Append(System.Environment.NewLine)
        End If
    End Sub

    ''' <summary>
    ''' Writes each child in order, all at the same indent.
    ''' </summary>
    Private Sub ChildrenToHtml(ByVal sb As System.Text.StringBuilder, ByVal webControl As WebControl, ByVal indent As String)
        ' Computed once for the parent, because only a div parent changes how its td children are
        ' titled.
        Dim isStandAloneDiv As Boolean = webControl.IsDiv()
        For Each childWebControl As WebControl In webControl.ChildWebControls

            If isStandAloneDiv AndAlso childWebControl.IsTableCell() Then
                ' The child's Title is changed on the tree itself, not on a copy, so after
                ' rendering that child no longer matches IsTableCell.
                childWebControl.Title = "td-standalone"
            End If

            ' Recursion back into the single-control overload writes the child's whole subtree.
            ToHtml(sb, childWebControl, indent)

        Next childWebControl
    End Sub

    ''' <summary>
    ''' Renders a control tree to markup. With includeOuterTag False, only the children are written
    ''' and the root's own tag is omitted.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function ToHtml(ByVal webControl As WebControl, Optional ByVal includeOuterTag As Boolean = False) As String
        ' The value 1000 is only the initial capacity, and the builder grows as needed.
        Dim sb As New System.Text.StringBuilder(1000)

        ' The root's registers are written first, so they come before any control markup.
        ToHtml(sb, webControl.WebRegisters, Nothing)

        If includeOuterTag Then
            ToHtml(sb, webControl, String.Empty)
        Else
            ChildrenToHtml(sb, webControl, String.Empty)
        End If

        ' The assembled text goes through RemoveTableWhitespace before it is returned.
        Return WebControl.RemoveTableWhitespace(sb.ToString())
    End Function

#Region "WebControl.AssemblyNamespace & WebControl.Title"
    ''' <summary>
    ''' The classification helpers below each check one namespace and title pair, or a small set of
    ''' pairs, through IsMatchingWebControl or IsDerivedFromWebControl.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function IsUserControl(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("Diamond.Web.BaseControls", "InsUserControl")
    End Function

    ''' <summary>
    ''' Passing Nothing as the namespace matches plain HTML elements by title alone.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function IsDiv(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl(Nothing, "div")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsTableCell(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl(Nothing, "td")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsTableHeader(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl(Nothing, "th")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsTableRow(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl(Nothing, "tr")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsUpdatePanel(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl("System.Web.UI", "UpdatePanel")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsScriptManagerProxy(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl("System.Web.UI", "ScriptManagerProxy")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsTabPanel(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl("AjaxControlToolkit", "TabPanel")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsComboBox(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("Diamond.Web.BaseControls", "InsCombo")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsWorkflowPlaceholder(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl("Diamond.Web.BaseControls", "WorkflowPlaceholder")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsDevXContentControl(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl("DevExpress.Web", "ContentControl")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsDevXPopupControlContentControl(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl("DevExpress.Web", "PopupControlContentControl")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsDevXPopupControl(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("DevExpress.Web", "ASPxPopupControl")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsDevXPanelContent(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl("DevExpress.Web", "PanelContent")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsAspTableRow(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl("System.Web.UI.WebControls", "TableRow")
    End Function

    ''' <summary>
    ''' Header cells count as table cells here.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function IsAspTableCell(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl("System.Web.UI.WebControls", "TableCell") OrElse webControl.IsMatchingWebControl("System.Web.UI.WebControls", "TableHeaderCell")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsLabel(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl("System.Web.UI.WebControls", "Label")
    End Function

#Region "Is Control derived"
    <System.Runtime.CompilerServices.Extension>
    Public Function IsDevXHtmlEditor(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("DevExpress.Web.ASPxHtmlEditor", "ASPxHtmlEditor")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsDevXMenu(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("DevExpress.Web", "ASPxMenuBase")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsGridField(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("System.Web.UI.WebControls", "DataControlField")
    End Function

    ''' <summary>
    ''' True for both standard and DevExpress grid views, so callers that need the family must also
    ''' call IsDevXGridView, as GetNonGenericGridViewColumn does.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function IsGridView(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("System.Web.UI.WebControls", "GridView") OrElse webControl.IsDevXGridView()
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsDevXGridView(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("DevExpress.Web", "ASPxGridView")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsDevXLabel(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("DevExpress.Web", "ASPxLabel")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsDevXGridColumn(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("DevExpress.Web", "GridViewColumn")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsMultiView(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl("System.Web.UI.WebControls", "MultiView")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsView(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl("System.Web.UI.WebControls", "View")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsTreeView(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("System.Web.UI.WebControls", "TreeView")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsUpdatePanelTrigger(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("System.Web.UI", "UpdatePanelTrigger")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsRadioButtonList(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl("System.Web.UI.WebControls", "RadioButtonList")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsListItem(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl("System.Web.UI.WebControls", "ListItem")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsScriptReference(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl("System.Web.UI", "ScriptReference")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsDataItemTemplate(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl(Nothing, "DataItemTemplate")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsItemTemplate(ByVal webControl As WebControl) As Boolean
        Return webControl.IsMatchingWebControl(Nothing, "ItemTemplate")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsImageButton(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("System.Web.UI.WebControls", "ImageButton")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsLinkButton(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("System.Web.UI.WebControls", "LinkButton")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsDevXButton(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("DevExpress.Web", "ASPxButton")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsDevXCollectionItem(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("DevExpress.Web", "CollectionItem")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsDynamicControl(ByVal webControl As WebControl) As Boolean
        ' True for any of the three coverage-related titles in the shown namespace.
        Return webControl.IsMatchingWebControl("Diamond.Web.BaseControls", "InsDynamicCoverageTableLayoutPanel") OrElse webControl.IsMatchingWebControl("Diamond.Web.BaseControls", "InsCoverageControl") OrElse webControl.IsMatchingWebControl("Diamond.Web.BaseControls", "DynamicCoverageControl")
    End Function
#End Region

#Region "Other properties"
    ''' <summary>
    ''' Update panels and tab panels are the controls treated as having a content template.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function HasContentTemplate(ByVal webControl As WebControl) As Boolean
        Return webControl.IsUpdatePanel() OrElse webControl.IsTabPanel()
    End Function

    ''' <summary>
    ''' Only DevExpress popup controls report a content collection.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function HasContentCollection(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDevXPopupControl()
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function HasPanelCollection(ByVal webControl As WebControl) As Boolean
        Return webControl.IsDerivedFromWebControl("DevExpress.Web", "ASPxPanelContainerBase")
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function HasTriggers(ByVal webControl As WebControl) As Boolean
        Return webControl.IsUpdatePanel()
    End Function

    ''' <summary>
    ''' Returns False for structural items such as fields, triggers, list items, table rows and
    ''' cells, and content or collection items. Every other control may be wrapped.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function CanWrapControl(ByVal webControl As WebControl) As Boolean
        Return Not webControl.IsTabPanel() AndAlso Not webControl.IsDevXPanelContent() AndAlso Not webControl.IsGridField() AndAlso Not webControl.IsUpdatePanelTrigger() AndAlso Not webControl.IsScriptReference AndAlso Not webControl.IsListItem() AndAlso Not webControl.IsAspTableRow AndAlso Not webControl.IsAspTableCell AndAlso Not webControl.IsDevXContentControl AndAlso Not webControl.IsDevXPopupControlContentControl AndAlso Not webControl.IsScriptManagerProxy AndAlso Not webControl.IsDevXCollectionItem
    End Function

    ''' <summary>
    ''' Radio button lists and configurable controls are not loaded with children. For configurable
    ''' controls this matches ToHtml, which does not write their children.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function ShouldLoadChildren(ByVal webControl As WebControl) As Boolean
        Return Not webControl.IsRadioButtonList() AndAlso Not webControl.IsConfigurable()
    End Function
#End Region

#End Region

#Region "Wrapper span control"
    ''' <summary>
    ''' A wrapper span is a span element that carries a data-wrapper attribute. Only the attribute's
    ''' presence is checked, not its value.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function IsWrapperSpan(ByVal webControl As WebControl) As Boolean
        Dim result As Boolean = False
        If webControl.IsMatchingWebControl(Nothing, "span") Then
            result = webControl.GetAttribute("data-wrapper") IsNot Nothing
        End If

        Return result
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function IsControlWrapperSpan(ByVal webControl As WebControl, ByVal wrappedWebControl As WebControl) As Boolean
        Dim result As Boolean = False
        If webControl.IsWrapperSpan() Then
            ' Both attributes name the control that the span wraps, and both must be present for a
            ' match.
            Dim assemblyAttribute As WebAttribute = webControl.GetAttribute("data-assembly")
            Dim titleAttribute As WebAttribute = webControl.GetAttribute("data-title")
            If assemblyAttribute IsNot Nothing AndAlso titleAttribute IsNot Nothing Then
                ' With no control to compare, any wrapper span that has both attributes counts as
                ' a match.
                If wrappedWebControl IsNot Nothing Then
                    result = wrappedWebControl.IsMatchingWebControl(Convert.ToString(assemblyAttribute.Value), Convert.ToString(titleAttribute.Value))
                Else
                    result = True
                End If
            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' Two spans match when both are control wrapper spans whose data-assembly and data-title
    ''' values are non-blank and equal, ignoring case.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Function IsSameUserControlWrapperSpan(ByVal webControl As WebControl, ByVal webControl2 As WebControl) As Boolean
        Dim result As Boolean = False

        If webControl.IsControlWrapperSpan(Nothing) AndAlso webControl2.IsControlWrapperSpan(Nothing) Then
            Dim assembly1 As String = webControl.GetAttributeValue("data-assembly", Nothing)
            Dim assembly2 As String = webControl2.GetAttributeValue("data-assembly", Nothing)
            Dim title1 As String = webControl.GetAttributeValue("data-title", Nothing)
            Dim title2 As String = webControl2.GetAttributeValue("data-title", Nothing)

            ' Blank values fail even though IsControlWrapperSpan accepted the attributes. For
            ' example, assembly "A.B" with title "Foo" matches "a.b" with "FOO", but two spans
            ' whose titles are both " " do not match.
            result = (Not String.IsNullOrWhiteSpace(assembly1) AndAlso
                      Not String.IsNullOrWhiteSpace(assembly2) AndAlso
                      Not String.IsNullOrWhiteSpace(title1) AndAlso
                      Not String.IsNullOrWhiteSpace(title2) AndAlso
                      String.Compare(assembly1, assembly2, StringComparison.OrdinalIgnoreCase) = 0 AndAlso
                      String.Compare(title1, title2, StringComparison.OrdinalIgnoreCase) = 0)
        End If

        Return result
    End Function

    ''' <summary>
    ''' Unwraps one level. The span's single child is returned, and in every other case the control
    ''' itself is returned.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Function GetWrappedControl(ByVal webControl As WebControl) As WebControl
        ' A wrapper span with zero children or several children is returned unchanged.
        If webControl.IsWrapperSpan AndAlso webControl.HasOneChildWebControl Then
            webControl = webControl.FirstChildWebControl
        End If

        Return webControl
    End Function
#End Region

#Region "Triggers"
    ''' <summary>
    ''' Because the parameter is ByRef, the caller's variable is replaced with a new empty
    ''' collection when it is Nothing. An existing collection is left as it is.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub EnsureValid(ByRef webTriggers As InsCollection(Of WebTrigger))
        If webTriggers Is Nothing Then
            webTriggers = New InsCollection(Of WebTrigger)()
        End If
    End Sub
#End Region

End Module
