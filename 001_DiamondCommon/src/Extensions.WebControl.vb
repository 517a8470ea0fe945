' Extension methods for WebControl that maintain a tree of parsed web controls: adding, inserting,
' replacing and removing child controls; managing the list of web registers that map tag prefixes
' to namespaces and assemblies; and reading, copying, moving and renaming entries in each
' control's attribute dictionary. Markup tags are resolved in a fixed order.
' SetAssemblyNamespaceFromTagPrefix splits a "prefix:name" title and looks the prefix up among the
' registers. GetTagPrefix and GetTagName then rebuild the tag from the namespace, and
' GetWebControlType uses the same register lookup to resolve a runtime Type. Most members return
' Nothing, an empty string, False or do nothing when the control argument is Nothing, so calls can
' be chained without null checks.
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Xml.Linq
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.CodeParsing
Imports Diamond.Common.Objects.CodeParsing.VB
Imports Diamond.Common.Objects.Web

Partial Public Module Extensions

#Region " WebControl Object "

    ''' <summary>
    ''' Keeps every attribute that is not internal, plus the "WebControlId" attribute even though it
    ''' is internal, so a control's identity survives saving while other bookkeeping attributes are
    ''' dropped.
    ''' </summary>
    <Extension()> Public Function SavableAttributes(ByVal webControl As WebControl) As WebAttributeDictionary
        Return webControl.FilteredAttributes(Function(kvp) Not WebControl.IsInternalAttribute(kvp.Value) OrElse kvp.Value.IsNamed("WebControlId"))
    End Function

    ''' <summary>
    ''' Searches only this control's direct ChildWebControls through FindWebControl. The result is
    ''' Nothing when the parent is Nothing or no child matches.
    ''' </summary>
    <Extension()> Public Function FindChildWebControl(ByVal webControl As WebControl, ByVal assemblyNamespace As String, ByVal title As String) As WebControl
        Dim foundWebControl As WebControl = Nothing

        If webControl IsNot Nothing Then
            foundWebControl = FindWebControl(webControl.ChildWebControls, assemblyNamespace, title)
        End If

        Return foundWebControl
    End Function

    ''' <summary>
    ''' Same as the namespace/title overload but matches on a config name.
    ''' </summary>
    <Extension()> Public Function FindChildWebControl(ByVal webControl As WebControl, ByVal configName As String) As WebControl
        Dim foundWebControl As WebControl = Nothing

        If webControl IsNot Nothing Then
            foundWebControl = FindWebControl(webControl.ChildWebControls, configName)
        End If

        Return foundWebControl
    End Function

    ''' <summary>
    ''' Returns the first matching direct child, or else builds a new WebControl with the given
    ''' namespace and title and appends it at the end of ChildWebControls. The result is Nothing
    ''' only when the parent itself is Nothing.
    ''' </summary>
    <Extension()> Public Function FindOrAddChildWebControl(ByVal webControl As WebControl, ByVal assemblyNamespace As String, ByVal title As String) As WebControl
        Dim foundWebControl As WebControl = Nothing

        If webControl IsNot Nothing Then
            foundWebControl = FindChildWebControl(webControl, assemblyNamespace, title)

            If foundWebControl Is Nothing Then
                foundWebControl = New WebControl(assemblyNamespace, title)
                AddChildWebControl(webControl, foundWebControl)
            End If
        End If

        Return foundWebControl

    End Function

    ''' <summary>
    ''' Replaces this control's children with Copy applied to the source's children. Clearing first
    ''' means no existing child is kept, even if it matches a source child. Nothing happens unless
    ''' both controls are given.
    ''' </summary>
    <Extension()> Public Sub FillChildWebControls(ByVal webControl As WebControl, ByVal sourceWebControl As WebControl)
        If webControl IsNot Nothing AndAlso sourceWebControl IsNot Nothing Then
            ClearChildWebControls(webControl)
            webControl.ChildWebControls.AddRange(Copy(sourceWebControl.ChildWebControls))
        End If
    End Sub

    ''' <summary>
    ''' Uses the control's own AssemblyNamespace as the key. A control without a namespace gets
    ''' Nothing rather than a search on an empty key.
    ''' </summary>
    <Extension()> Public Function FindWebRegister(ByVal webControl As WebControl) As WebRegister
        Dim webRegister As WebRegister = Nothing

        If webControl IsNot Nothing AndAlso webControl.HasAssemblyNamespace Then
            webRegister = webControl.FindWebRegister(webControl.AssemblyNamespace)
        End If

        Return webRegister
    End Function

    ''' <summary>
    ''' Returns the first register whose Namespace equals the given string. When the control has no
    ''' registers, Find is never called and the result is Nothing.
    ''' </summary>
    <Extension()> Public Function FindWebRegister(ByVal webControl As WebControl, ByVal assemblyNamespace As String) As WebRegister
        Dim webRegister As WebRegister = Nothing

        If webControl IsNot Nothing AndAlso SafeCount(webControl.WebRegisters) > 0 Then
            webRegister = webControl.WebRegisters.Find(Function(webreg) webreg.Namespace = assemblyNamespace)
        End If

        Return webRegister
    End Function

    ''' <summary>
    ''' Appends each source register that the destination does not already contain, keeping source
    ''' order. Registers already in the destination keep their position.
    ''' </summary>
    <Extension()> Public Sub MergeWebRegisters(ByVal destinationControl As WebControl, ByVal sourceControl As WebControl)
        If sourceControl IsNot Nothing AndAlso destinationControl IsNot Nothing Then
            For Each sourceRegister As WebRegister In sourceControl.WebRegisters
                If Not destinationControl.ContainsWebRegister(sourceRegister) Then
                    destinationControl.WebRegisters.Add(sourceRegister)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Delegates to the collection-level ContainsWebRegister, so duplicate detection follows that
    ''' method's notion of equality.
    ''' </summary>
    <Extension()> Public Function ContainsWebRegister(ByVal webControl As WebControl, ByVal webRegister As WebRegister) As Boolean
        Dim contains As Boolean = False

        If webControl IsNot Nothing Then
            contains = webControl.WebRegisters.ContainsWebRegister(webRegister)
        End If

        Return contains
    End Function

    ''' <summary>
    ''' Both built-in ASP registers are inserted at index 0 when missing. The extensions register is
    ''' inserted first, so when both are added the ASP register ends up at index 0 and the
    ''' extensions register at index 1, ahead of any existing registers.
    ''' </summary>
    <Extension()> Public Sub AddAspWebRegisters(ByVal webControl As WebControl)
        If webControl IsNot Nothing Then
            Dim aspExtensionsWebRegister As WebRegister = WebControl.AspExtensionsWebRegister
            Dim aspWebRegister As WebRegister = WebControl.AspWebRegister

            If Not webControl.ContainsWebRegister(aspExtensionsWebRegister) Then
                webControl.WebRegisters.Insert(0, aspExtensionsWebRegister)
            End If

            If Not webControl.ContainsWebRegister(aspWebRegister) Then
                webControl.WebRegisters.Insert(0, aspWebRegister)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns a qualified title into a bare title plus namespace. For example, "uc:Menu" becomes
    ''' Title "Menu" and the namespace of the register whose TagPrefix is "uc". For "a:b:c" the
    ''' prefix is "a" and the title "b". A title without a colon is left as is.
    ''' </summary>
    <Extension()> Public Sub SetAssemblyNamespaceFromTagPrefix(ByVal webControl As WebControl)
        If webControl IsNot Nothing Then
            Dim tagPrefix As String = Nothing
            Dim titles As String() = webControl.Title.Split(":"c)

            ' A single element means there was no colon, so tagPrefix stays Nothing and the
            ' namespace lookup below is skipped.
            If SafeCount(titles) > 1 Then
                tagPrefix = titles(0)
                webControl.Title = titles(1)
            End If

            If Not String.IsNullOrWhiteSpace(tagPrefix) Then
                Dim matchingWebRegisters As InsCollection(Of WebRegister) = webControl.WebRegisters.Filter(Function(webRegister) webRegister.TagPrefix = tagPrefix)

                ' No register has this prefix, so AssemblyNamespace is left unchanged even though
                ' the prefix has already been stripped from the title.
                If SafeCount(matchingWebRegisters) > 0 Then
                    If matchingWebRegisters.Count = 1 Then
                        webControl.AssemblyNamespace = matchingWebRegisters.First().Namespace
                    Else
                        ' When several registers share the prefix, the first one that is not a
                        ' precompiled site assembly wins. If all of them are precompiled, the
                        ' namespace is not set.
                        Dim webRegister As WebRegister = matchingWebRegisters.Find(Function(wr) Not IsPrecompiledWebRegister(wr))

                        If webRegister IsNot Nothing Then
                            webControl.AssemblyNamespace = webRegister.Namespace
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Registers of precompiled site assemblies (App_Web_*, App_Code) name a build of the site
    ''' rather than a control library, so they lose to any other register of the same prefix.
    ''' </summary>
    Private Function IsPrecompiledWebRegister(webRegister As WebRegister) As Boolean
        Return webRegister IsNot Nothing AndAlso webRegister.HasAssembly AndAlso
            (webRegister.Assembly.StartsWith("App_Web_", StringComparison.OrdinalIgnoreCase) OrElse webRegister.Assembly.StartsWith("App_Code", StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>
    ''' Finds the register for the control's own namespace and passes it, possibly Nothing, to the
    ''' overload, which can still fall back to the built-in ASP registers.
    ''' </summary>
    <Extension()> Public Function GetTagPrefix(ByVal webControl As WebControl) As String
        Dim tagPrefix As String = String.Empty

        If webControl IsNot Nothing Then
            tagPrefix = webControl.GetTagPrefix(webControl.FindWebRegister())
        End If

        Return tagPrefix
    End Function

    <Extension()> Public Function GetTagPrefix(ByVal webControl As WebControl, ByVal webRegister As WebRegister) As String
        Dim tagPrefix As String = String.Empty

        If webControl IsNot Nothing Then
            ' With no explicit register, the control's namespace is compared case-insensitively
            ' with the two built-in ASP registers. Standard ASP controls therefore get a prefix
            ' even when the page declares no matching register.
            If webRegister Is Nothing AndAlso webControl.HasAssemblyNamespace() Then
                Dim aspWebRegister As WebRegister = WebControl.AspWebRegister

                If String.Compare(webControl.AssemblyNamespace, aspWebRegister.Namespace, StringComparison.OrdinalIgnoreCase) = 0 Then
                    webRegister = aspWebRegister
                Else
                    Dim aspExtensionsWebRegister As WebRegister = WebControl.AspExtensionsWebRegister

                    If String.Compare(webControl.AssemblyNamespace, aspExtensionsWebRegister.Namespace, StringComparison.OrdinalIgnoreCase) = 0 Then
                        webRegister = aspExtensionsWebRegister
                    End If
                End If
            End If

            ' Returns an empty string when no register could be determined, and callers treat that
            ' as "no prefix".
            If webRegister IsNot Nothing Then
                tagPrefix = webRegister.TagPrefix
            End If
        End If

        Return tagPrefix
    End Function

    ''' <summary>
    ''' Builds the tag name that would appear in markup. For example, Title "Menu" with a register
    ''' prefix "uc" gives "uc:Menu", and with no prefix just "Menu".
    ''' </summary>
    <Extension()> Public Function GetTagName(ByVal webControl As WebControl) As String
        Dim tagName As String = String.Empty

        If webControl IsNot Nothing Then
            tagName = webControl.Title

            ' A control titled "Control" takes its real tag name from the value of the first
            ' attribute in the dictionary. That attribute is then removed so it is not also
            ' written out as an ordinary attribute. This mutates the control, so a second call no
            ' longer sees it.
            If tagName = "Control" AndAlso SafeCount(webControl.Attributes) > 0 Then
                Dim attribute As WebAttribute = webControl.Attributes.Values.First

                tagName = Convert.ToString(attribute.Value)
                webControl.Attributes.Remove(attribute.Name)
            End If

            ' The prefix is looked up after any rename above but is based on the
            ' AssemblyNamespace, not on the title.
            Dim tagPrefix As String = webControl.GetTagPrefix()

            If Not String.IsNullOrWhiteSpace(tagPrefix) Then
                tagName = String.Format("{0}:{1}", tagPrefix, tagName)
            End If
        End If

        Return tagName
    End Function

    <Extension()> Public Sub ClearServerControls(ByVal webControl As WebControl)
        If webControl IsNot Nothing Then
            webControl.ServerControls.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Appends to the end of ChildWebControls and returns the child that was passed in, even when
    ''' nothing was added because the parent was Nothing.
    ''' </summary>
    <Extension()> Public Function AddChildWebControl(ByVal webControl As WebControl, ByVal childWebControl As WebControl) As WebControl
        If webControl IsNot Nothing AndAlso childWebControl IsNot Nothing Then
            webControl.ChildWebControls.Add(childWebControl)
        End If

        Return childWebControl
    End Function

    ''' <summary>
    ''' Creates a new child from the namespace and title and appends it. The result is Nothing when
    ''' the parent is Nothing.
    ''' </summary>
    <Extension()> Public Function AddChildWebControl(ByVal webControl As WebControl, ByVal assemblyNamespace As String, ByVal title As String) As WebControl
        Dim childWebControl As WebControl = Nothing

        If webControl IsNot Nothing Then
            childWebControl = webControl.AddChildWebControl(New WebControl(assemblyNamespace, title))
        End If

        Return childWebControl
    End Function

    ''' <summary>
    ''' Inserts at the given position in ChildWebControls. The index must be valid for that
    ''' collection. A Nothing child is ignored and returned as is.
    ''' </summary>
    <Extension()> Public Function InsertChildWebControl(ByVal webControl As WebControl, ByVal index As Integer, ByVal childWebControl As WebControl) As WebControl
        If webControl IsNot Nothing AndAlso childWebControl IsNot Nothing Then
            webControl.ChildWebControls.Insert(index, childWebControl)
        End If

        Return childWebControl
    End Function

    <Extension()> Public Function InsertChildWebControl(ByVal webControl As WebControl, ByVal index As Integer, ByVal assemblyNamespace As String, ByVal title As String) As WebControl
        Dim childWebControl As WebControl = Nothing

        If webControl IsNot Nothing Then
            childWebControl = webControl.InsertChildWebControl(index, New WebControl(assemblyNamespace, title))
        End If

        Return childWebControl
    End Function

    ''' <summary>
    ''' Keeps the old child's position: it is removed and the new child is inserted at the same
    ''' index. When the old child is not a direct child, the new one is simply appended at the end.
    ''' </summary>
    <Extension()> Public Sub ReplaceChildWebControl(ByVal webControl As WebControl, ByVal oldChildWebControl As WebControl, ByVal newChildWebControl As WebControl)
        If webControl IsNot Nothing Then
            Dim index As Integer = webControl.ChildWebControls.IndexOf(oldChildWebControl)

            If index >= 0 Then
                webControl.RemoveChildWebControl(oldChildWebControl)
                webControl.InsertChildWebControl(index, newChildWebControl)
            Else
                webControl.AddChildWebControl(newChildWebControl)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Contains check makes removing a child that is not present a no-op.
    ''' </summary>
    <Extension()> Public Sub RemoveChildWebControl(ByVal webControl As WebControl, ByVal childWebControl As WebControl)
        If webControl IsNot Nothing AndAlso childWebControl IsNot Nothing AndAlso webControl.ChildWebControls.Contains(childWebControl) Then
            webControl.ChildWebControls.Remove(childWebControl)
        End If
    End Sub

    ''' <summary>
    ''' Depth-first search by "id" attribute through the whole subtree. It stops at the first match,
    ''' whether that is a direct child or one found by the recursive call in a descendant. Only one
    ''' control is removed per call.
    ''' </summary>
    <Extension()> Public Function RemoveChildWebControl(ByVal webControl As WebControl, ByVal childId As String) As Boolean
        Dim removed As Boolean = False

        If webControl IsNot Nothing Then
            Dim removeWebControl As WebControl = Nothing

            For Each childWebControl As WebControl In webControl.ChildWebControls
                If childWebControl.HasAttributeValue("id", childId) Then
                    removeWebControl = childWebControl
                    removed = True
                    Exit For
                ElseIf childWebControl.HasChildWebControls() AndAlso childWebControl.RemoveChildWebControl(childId) Then
                    removed = True
                    Exit For
                End If
            Next

            ' A direct-child match is removed after the loop, so ChildWebControls is not changed
            ' while it is being enumerated.
            If removeWebControl IsNot Nothing Then
                webControl.RemoveChildWebControl(removeWebControl)
            End If
        End If

        Return removed
    End Function

    ''' <summary>
    ''' Returns Nothing when the control is Nothing or has no children.
    ''' </summary>
    <Extension()> Public Function FirstChildWebControl(ByVal webControl As WebControl) As WebControl
        Dim childWebControl As WebControl = Nothing

        If webControl IsNot Nothing Then
            childWebControl = webControl.ChildWebControls.FirstOrDefault
        End If

        Return childWebControl
    End Function

    <Extension()> Public Sub ClearChildWebControls(ByVal webControl As WebControl)
        If webControl IsNot Nothing Then
            webControl.ChildWebControls.Clear()
        End If
    End Sub

    <Extension()> Public Sub ClearWebRegisters(ByVal webControl As WebControl)
        If webControl IsNot Nothing Then
            webControl.WebRegisters.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Each entry in IgnoredControls is passed to the string overload of RemoveChildWebControl, so
    ''' it is matched against "id" attributes anywhere in the subtree, and at most one control is
    ''' removed per entry.
    ''' </summary>
    <Extension()> Public Sub RemoveIgnoredControls(ByVal webControl As WebControl)
        If webControl IsNot Nothing AndAlso webControl.HasIgnoredControls Then
            For Each configName As String In webControl.IgnoredControls
                webControl.RemoveChildWebControl(configName)
            Next
        End If
    End Sub

    ''' <summary>
    ''' A control with no attributes returns False without consulting the dictionary.
    ''' </summary>
    <Extension()> Public Function HasAttribute(ByVal webControl As WebControl, ByVal attributeName As String) As Boolean
        Dim attributeExists As Boolean = False

        If webControl IsNot Nothing AndAlso SafeCount(webControl.Attributes) > 0 Then
            attributeExists = webControl.Attributes.HasAttribute(attributeName)
        End If

        Return attributeExists
    End Function

    ''' <summary>
    ''' Compares against the named attribute through the dictionary's HasAttributeValue. The result
    ''' is False for a missing control or an empty attribute set.
    ''' </summary>
    <Extension()> Public Function HasAttributeValue(ByVal webControl As WebControl, ByVal attributeName As String, ByVal attributeValue As Object) As Boolean
        Dim valueFound As Boolean = False

        If webControl IsNot Nothing AndAlso SafeCount(webControl.Attributes) > 0 Then
            valueFound = webControl.Attributes.HasAttributeValue(attributeName, attributeValue)
        End If

        Return valueFound
    End Function

    ''' <summary>
    ''' All SetAttributeValue overloads route to the dictionary's SetAttributeValue, so they share
    ''' its handling of defaults and object fields.
    ''' </summary>
    <Extension()> Public Sub SetAttributeValue(ByVal webControl As WebControl, ByVal attributeName As String, ByVal attributeValue As Object, Optional removeDefault As Boolean = False, Optional isObjectField As Boolean = False)
        If webControl IsNot Nothing Then
            webControl.Attributes.SetAttributeValue(attributeName, attributeValue, removeDefault, isObjectField, 1)
        End If
    End Sub

    <Extension()> Public Sub SetAttributeValue(ByVal webControl As WebControl, ByVal webAttribute As WebAttribute)
        If webControl IsNot Nothing AndAlso webAttribute IsNot Nothing Then
            webControl.Attributes.SetAttributeValue(webAttribute.Name, webAttribute.Value, False, False, 1)
        End If
    End Sub

    ''' <summary>
    ''' Reads the named attribute from an XML element through the dictionary's element-based
    ''' overload.
    ''' </summary>
    <Extension()> Public Sub SetAttributeValue(ByVal webControl As WebControl, ByVal element As XElement, ByVal attributeName As String)
        If element IsNot Nothing AndAlso webControl IsNot Nothing Then
            webControl.Attributes.SetAttributeValue(element, attributeName)
        End If
    End Sub

    ''' <summary>
    ''' XName.ToString includes the namespace in "{namespace}local" form, so namespaced XML
    ''' attributes are stored under that full name rather than the local name.
    ''' </summary>
    <Extension()> Public Sub SetAttributeValue(ByVal webControl As WebControl, ByVal attribute As XAttribute)
        If attribute IsNot Nothing AndAlso webControl IsNot Nothing Then
            webControl.Attributes.SetAttributeValue(attribute.Name.ToString, attribute.Value, False, False, 1)
        End If
    End Sub

    ''' <summary>
    ''' Writes the value only when the dictionary has no attribute of that name, leaving existing
    ''' values untouched.
    ''' </summary>
    <Extension()> Public Sub SetAttributeValueIfMissing(ByVal webControl As WebControl, ByVal attributeName As String, ByVal attributeValue As Object)
        If webControl IsNot Nothing Then
            webControl.Attributes.SetAttributeValueIfMissing(attributeName, attributeValue)
        End If
    End Sub

    ''' <summary>
    ''' Applies each XML attribute in order through the XAttribute overload. A later attribute with
    ''' the same name overwrites an earlier one.
    ''' </summary>
    <Extension()> Public Sub SetAttributeValues(ByVal webControl As WebControl, ByVal attributes As IEnumerable(Of XAttribute))
        If SafeCount(attributes) > 0 AndAlso webControl IsNot Nothing Then
            For Each attribute As XAttribute In attributes
                webControl.SetAttributeValue(attribute)
            Next
        End If
    End Sub

    <Extension()> Public Sub RemoveAttribute(ByVal webControl As WebControl, ByVal attributeName As String)
        If webControl IsNot Nothing Then
            webControl.Attributes.RemoveAttribute(attributeName)
        End If
    End Sub

    <Extension()> Public Function GetAttribute(ByVal webControl As WebControl, ByVal attributeName As String) As WebAttribute
        Dim attribute As WebAttribute = Nothing

        If webControl IsNot Nothing Then
            attribute = webControl.Attributes.GetAttribute(attributeName)
        End If

        Return attribute
    End Function

    ''' <summary>
    ''' A Nothing default is normalised to an empty string, so a missing control yields "" rather
    ''' than Nothing.
    ''' </summary>
    <Extension()> Public Function GetAttributeValue(ByVal webControl As WebControl, ByVal attributeName As String, Optional defaultValue As String = Nothing) As String
        If defaultValue Is Nothing Then defaultValue = String.Empty

        Dim value As String = defaultValue

        If webControl IsNot Nothing Then
            value = webControl.Attributes.GetAttributeValue(attributeName, defaultValue)
        End If

        Return value
    End Function

    ''' <summary>
    ''' Copying is skipped when source and destination are the same control, so an attribute is
    ''' never copied onto its own dictionary. The result is then Nothing.
    ''' </summary>
    <Extension()> Public Function CopyAttribute(ByVal sourceControl As WebControl, ByVal sourceAttributeName As String, ByVal destinationControl As WebControl, Optional destinationAttributeName As String = Nothing) As WebAttribute
        Dim destinationAttribute As WebAttribute = Nothing

        If sourceControl IsNot Nothing AndAlso destinationControl IsNot Nothing AndAlso Not sourceControl.Equals(destinationControl) Then
            destinationAttribute = sourceControl.Attributes.CopyAttribute(sourceAttributeName, destinationControl.Attributes, destinationAttributeName)
        End If

        Return destinationAttribute
    End Function

    ''' <summary>
    ''' Same as the name-based overload, but it copies a given WebAttribute object and returns
    ''' nothing.
    ''' </summary>
    <Extension()> Public Sub CopyAttribute(ByVal sourceControl As WebControl, ByVal sourceAttribute As WebAttribute, ByVal destinationControl As WebControl, Optional destinationAttributeName As String = Nothing)
        If sourceControl IsNot Nothing AndAlso sourceAttribute IsNot Nothing AndAlso destinationControl IsNot Nothing AndAlso Not sourceControl.Equals(destinationControl) Then
            sourceControl.Attributes.CopyAttribute(sourceAttribute, destinationControl.Attributes, destinationAttributeName)
        End If
    End Sub

    ''' <summary>
    ''' Copies the whole attribute set. Nothing happens when the source has no attributes or both
    ''' arguments are the same control.
    ''' </summary>
    <Extension()> Public Sub CopyAttributes(ByVal sourceControl As WebControl, ByVal destinationControl As WebControl)
        If sourceControl IsNot Nothing AndAlso destinationControl IsNot Nothing AndAlso Not sourceControl.Equals(destinationControl) AndAlso
                SafeCount(sourceControl.Attributes) > 0 Then
            sourceControl.Attributes.CopyAttributes(destinationControl.Attributes)
        End If
    End Sub

    ''' <summary>
    ''' Copies into a bare attribute dictionary instead of another control. No self-copy check is
    ''' needed because the destination is not a control.
    ''' </summary>
    <Extension()> Public Sub CopyAttributes(ByVal sourceControl As WebControl, ByRef destinationAttributes As WebAttributeDictionary)
        If sourceControl IsNot Nothing AndAlso SafeCount(sourceControl.Attributes) > 0 Then
            sourceControl.Attributes.CopyAttributes(destinationAttributes)
        End If
    End Sub

    ''' <summary>
    ''' Moves one attribute, so it ends up in the destination and no longer in the source, as
    ''' handled by the dictionary's MoveAttribute. Moving a control onto itself is skipped.
    ''' </summary>
    <Extension()> Public Sub MoveAttribute(ByVal sourceControl As WebControl, ByVal sourceAttributeName As String, ByVal destinationControl As WebControl, Optional destinationAttributeName As String = Nothing)
        If sourceControl IsNot Nothing AndAlso destinationControl IsNot Nothing AndAlso Not sourceControl.Equals(destinationControl) Then
            sourceControl.Attributes.MoveAttribute(sourceAttributeName, destinationControl.Attributes, destinationAttributeName)
        End If
    End Sub

    ''' <summary>
    ''' Moves every attribute whose name starts with the source prefix. When a destination prefix is
    ''' given, it replaces the source prefix. For example, prefix "Header" and destination prefix
    ''' "Item" move "HeaderText" to "ItemText". Without a destination prefix, names are kept.
    ''' </summary>
    <Extension()> Public Sub MoveAttributes(ByVal sourceControl As WebControl, ByVal sourceAttributePrefix As String, ByVal destinationControl As WebControl, Optional destinationAttributePrefix As String = Nothing)
        If sourceControl IsNot Nothing AndAlso destinationControl IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(sourceAttributePrefix) AndAlso SafeCount(sourceControl.Attributes) > 0 Then
            Dim defineDestinationAttributeName As Boolean = Not String.IsNullOrWhiteSpace(destinationAttributePrefix)

            If Not sourceControl.Equals(destinationControl) Then
                ' ToArray takes a snapshot because each MoveAttribute removes entries from the
                ' source dictionary during the loop.
                For Each sourceAttribute As WebAttribute In sourceControl.Attributes.Values.ToArray
                    If Not String.IsNullOrWhiteSpace(sourceAttribute.Name) AndAlso sourceAttribute.Name.StartsWith(sourceAttributePrefix) Then
                        Dim destinationAttributeName As String = If(defineDestinationAttributeName,
                                                                    sourceAttribute.Name.Remove(0, sourceAttributePrefix.Length).Insert(0, destinationAttributePrefix),
                                                                    sourceAttribute.Name)

                        sourceControl.Attributes.MoveAttribute(sourceAttribute.Name, destinationControl.Attributes, destinationAttributeName)
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delegates to the dictionary's RenameAttribute for a single attribute.
    ''' </summary>
    <Extension()> Public Sub RenameAttribute(ByVal webControl As WebControl, ByVal oldAttributeName As String, ByVal newAttributeName As String)
        If webControl IsNot Nothing Then
            webControl.Attributes.RenameAttribute(oldAttributeName, newAttributeName)
        End If
    End Sub

    ''' <summary>
    ''' Renames every attribute starting with the old prefix. For example, old "Header" and new
    ''' "Item" turn "HeaderStyle" into "ItemStyle". Both prefixes must be non-blank.
    ''' </summary>
    <Extension()> Public Sub RenameAttributes(ByVal webControl As WebControl, ByVal oldAttributePrefix As String, ByVal newAttributePrefix As String)
        If webControl IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(oldAttributePrefix) AndAlso Not String.IsNullOrWhiteSpace(newAttributePrefix) Then
            ' ToList takes a snapshot, since renaming changes the dictionary being iterated.
            For Each sourceAttribute As WebAttribute In webControl.Attributes.Values.ToList
                If Not String.IsNullOrWhiteSpace(sourceAttribute.Name) AndAlso sourceAttribute.Name.StartsWith(oldAttributePrefix) Then
                    Dim newAttributeName As String = sourceAttribute.Name.Remove(0, oldAttributePrefix.Length).Insert(0, newAttributePrefix)

                    ' This calls the dictionary-level RenameAttribute, not the control overload
                    ' above.
                    RenameAttribute(webControl.Attributes, sourceAttribute.Name, newAttributeName)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns the "id" attribute, or an empty string when the attribute or the control is missing.
    ''' </summary>
    <Extension()> Public Function Id(ByVal webControl As WebControl) As String
        Return webControl.GetAttributeValue("id")
    End Function

    ''' <summary>
    ''' The comparison ignores case, so "MainMenu" matches "mainmenu".
    ''' </summary>
    <Extension()> Public Function IsMatchingId(ByVal webControl As WebControl, ByVal id As String) As Boolean
        Return String.Compare(webControl.Id, id, StringComparison.OrdinalIgnoreCase) = 0
    End Function

    <Extension()> Public Function DataId(ByVal webControl As WebControl) As String
        Return webControl.GetAttributeValue("data-id")
    End Function

    ''' <summary>
    ''' Adds a fresh unique "data-id" only when the control has none. It also records
    ''' "data-controlid" from the control's id, falling back to the given element name when the id
    ''' is blank. Existing values of either attribute are never replaced.
    ''' </summary>
    <Extension()> Public Sub AddDataIdAttribute(ByVal webControl As WebControl, ByVal elementName As String)
        If webControl IsNot Nothing Then
            Dim elementId As String = webControl.Id

            If String.IsNullOrWhiteSpace(elementId) Then
                If Not String.IsNullOrWhiteSpace(elementName) Then
                    elementId = elementName
                End If
            End If

            webControl.SetAttributeValueIfMissing("data-id", WebControl.NewUniqueId())
            webControl.SetAttributeValueIfMissing("data-controlid", elementId)
        End If
    End Sub

    ''' <summary>
    ''' Flattens a child element into prefixed attributes on the parent. For example, a child titled
    ''' "Style" with Color="Red" becomes Style-Color="Red" on this control, and the child is then
    ''' removed.
    ''' </summary>
    <Extension()> Public Sub ConvertSubelementToAttribute(ByVal webControl As WebControl, ByVal subelementName As String)
        If webControl IsNot Nothing Then
            ' Passing Nothing as the namespace selects the namespace/title overload and looks the
            ' child up by title only.
            Dim subelementContolWebControl As WebControl = webControl.FindChildWebControl(Nothing, subelementName)

            If subelementContolWebControl IsNot Nothing Then

                For Each subelementWebAttribute As WebAttribute In subelementContolWebControl.Attributes.Values
                    webControl.SetAttributeValue(New WebAttribute(subelementName & "-" & subelementWebAttribute.Name, subelementWebAttribute.Value))
                Next

                webControl.RemoveChildWebControl(subelementContolWebControl)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Compares the given attribute with the control's current attribute of the same name. That
    ''' current attribute may be Nothing when the control lacks it, and the comparison itself is
    ''' delegated to HasValueChanged.
    ''' </summary>
    <Extension()> Public Function HasAttributeValueChanged(ByVal webControl As WebControl, ByVal webAttribute As WebAttribute) As Boolean
        Dim attributeValueChanged As Boolean = False

        If webControl IsNot Nothing AndAlso webAttribute IsNot Nothing Then
            attributeValueChanged = webAttribute.HasValueChanged(webControl.GetAttribute(webAttribute.Name))
        End If

        Return attributeValueChanged
    End Function

    ''' <summary>
    ''' Generates a config name from BaseTitle, an underscore and a new unique id with its first two
    ''' characters dropped. It runs only for a titled control with no config name, so existing names
    ''' are never replaced.
    ''' </summary>
    <Extension()> Public Sub SetConfigNameIfEmpty(ByVal webControl As WebControl)
        If webControl IsNot Nothing AndAlso Not webControl.HasConfigName AndAlso webControl.HasTitle() Then
            webControl.ConfigName = webControl.BaseTitle & "_" & WebControl.NewUniqueId().Substring(2)
        End If
    End Sub

    ''' <summary>
    ''' Produces attribute text such as " Text='Hi' Width='10'", each attribute preceded by a space
    ''' and its value quoted in single quotes after ReplaceInvalidXml.
    ''' </summary>
    <Extension> Public Function AttributesToXml(ByVal webControl As WebControl) As String
        Dim result As New StringBuilder

        If webControl IsNot Nothing AndAlso SafeCount(webControl.Attributes) > 0 Then
            Dim dupeList As New List(Of String)
            ' A control with an assembly namespace writes only overridden attributes. A control
            ' without one writes all of them.
            Dim add As Boolean = Not webControl.HasAssemblyNamespace()

            For Each webAttribute As WebAttribute In webControl.Attributes.Values
                ' Attributes with a Nothing value are skipped, and dupeList ensures each name is
                ' written at most once even if the values collection repeats it.
                If (add OrElse webAttribute.IsOverridden) AndAlso Not dupeList.Contains(webAttribute.Name) AndAlso webAttribute.Value IsNot Nothing Then
                    dupeList.Add(webAttribute.Name)
                    result.Append(Chr(32))
                    result.Append(webAttribute.Name)
                    result.Append("='")
                    result.Append(WebControl.ReplaceInvalidXml(webAttribute.Value.ToString))
                    result.Append("'")
                End If
            Next

            dupeList.Clear()
        End If

        Return result.ToString
    End Function

    ''' <summary>
    ''' The assembly name defaults to the control's namespace and is replaced by the register's
    ''' Assembly when a register for that namespace exists. The lookup then uses the namespace, the
    ''' title and that assembly.
    ''' </summary>
    <Extension()> Public Function GetWebControlType(ByVal webControl As WebControl) As Type
        Dim type As Type = Nothing

        If webControl IsNot Nothing Then
            Dim assemblyName As String = webControl.AssemblyNamespace
            Dim webRegister As WebRegister = webControl.FindWebRegister(assemblyName)

            If webRegister IsNot Nothing Then
                assemblyName = webRegister.Assembly
            End If

            type = WebControl.GetWebControlType(webControl.AssemblyNamespace, webControl.Title, assemblyName, True)
        End If

        Return type
    End Function

    ''' <summary>
    ''' Returns the resolved type's direct base class, or Nothing when the type cannot be resolved.
    ''' </summary>
    <Extension()> Public Function GetWebControlBaseType(ByVal webControl As WebControl) As Type
        Dim type As Type = Nothing

        If webControl IsNot Nothing Then
            Dim webControlType As Type = webControl.GetWebControlType()

            If webControlType IsNot Nothing Then
                type = webControlType.BaseType
            End If
        End If

        Return type
    End Function

    ''' <summary>
    ''' Returns the first matching attribute, or Nothing when there is none or the type cannot be
    ''' resolved.
    ''' </summary>
    <Extension()> Public Function GetCustomAttribute(Of TAttribute As System.Attribute)(ByVal webControl As WebControl) As TAttribute
        Return webControl.GetCustomAttributes(Of TAttribute).FirstOrDefault
    End Function

    ''' <summary>
    ''' Passing True to GetCustomAttributes includes attributes inherited from base classes. The
    ''' list is empty when the control's type cannot be resolved, including when the control is
    ''' Nothing.
    ''' </summary>
    <Extension()> Public Function GetCustomAttributes(Of TAttribute As System.Attribute)(ByVal webControl As WebControl) As IEnumerable(Of TAttribute)
        Dim attributes As New List(Of TAttribute)
        Dim webcontrolType As Type = webControl.GetWebControlType()

        If webcontrolType IsNot Nothing Then
            Dim customAttributes() As Object = webcontrolType.GetCustomAttributes(GetType(TAttribute), True)

            For Each customAttribute In customAttributes
                attributes.Add(CType(customAttribute, TAttribute))
            Next
        End If

        Return attributes
    End Function

#End Region

End Module
