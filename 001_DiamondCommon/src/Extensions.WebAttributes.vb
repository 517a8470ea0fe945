Imports System.Runtime.CompilerServices
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Web

Partial Public Module Extensions

#Region " Attribute Extensions "

    ''' <summary>
    ''' Unlike SetAttributeValue, this does not call EnsureValid, so the collection must already
    ''' exist.
    ''' </summary>
    <Extension()>
    Public Sub Add(ByRef webAttributes As WebAttributeDictionary, attributeName As String, attributeValue As Object, Optional isObjectField As Boolean = False)
        webAttributes.Add(New WebAttribute(attributeName, attributeValue, isObjectField))
    End Sub

    <Extension()>
    Public Sub Remove(ByRef webAttributes As WebAttributeDictionary, webAttribute As WebAttribute)
        Call EnsureValid(webAttributes)
        ' Removal goes by name, so whatever entry is stored under that name is removed, even if it
        ' is a different instance.
        If webAttribute IsNot Nothing Then RemoveAttribute(webAttributes, webAttribute.Name)
    End Sub

    ''' <summary>
    ''' Determines if the 'WebAttributeDictionary' has the given 'attributeName'. If the 'WebAttributeDictionary' 
    ''' is NOTHING then FALSE is returned. 
    ''' </summary>
    ''' <param name="webAttributes">Attribute collection.</param>
    ''' <param name="attributeName">Name of the attribute.</param>
    ''' <returns>True if the collection contains the attribute by name else false.</returns>
    <Extension()>
    Public Function HasAttribute(webAttributes As WebAttributeDictionary, attributeName As String) As Boolean
        Return webAttributes IsNot Nothing AndAlso webAttributes.ContainsKey(attributeName)
    End Function

    ''' <summary>
    ''' Checks to see if WebAttributes collection has attribute by given name and value.
    ''' </summary>
    ''' <param name="webAttributes">WebAttribute collection containing attributes.</param>
    ''' <param name="attributeName">WebAttribute Name to find.</param>
    ''' <param name="attributeValue">WebAttribute Value to find.</param>
    ''' <returns>True if a WebAttribute Name is found and WebAttribute value matches otherwise false.</returns>
    <Extension()>
    Public Function HasAttributeValue(webAttributes As WebAttributeDictionary, attributeName As String, attributeValue As Object) As Boolean
        Dim attributeValueMatches As Boolean = False
        Dim webAttribute As WebAttribute = Nothing

        If webAttributes IsNot Nothing AndAlso webAttributes.TryGetValue(attributeName, webAttribute) Then
            ' Values are compared as strings, ignoring case. Convert.ToString turns Nothing into
            ' an empty string, so a Nothing value matches Nothing or "". A stored Boolean True
            ' matches "TRUE", and an Integer 5 matches "5".
            attributeValueMatches = (webAttribute IsNot Nothing AndAlso String.Compare(Convert.ToString(webAttribute.Value), Convert.ToString(attributeValue), StringComparison.OrdinalIgnoreCase) = 0)
        End If

        Return attributeValueMatches
    End Function

    ''' <summary>
    ''' Set or Add the given 'WebAttributeDictionary' attribute 'value' to this attribute collection.
    ''' </summary>
    ''' <param name="webAttributes">Attribute collection.</param>
    ''' <param name="attributeName">Name of the attribute.</param>
    ''' <param name="attributeValue">Value of the attribute.</param>
    <Extension()> _
    Public Sub SetAttributeValue(ByRef webAttributes As WebAttributeDictionary, attributeName As String, attributeValue As Object, Optional removeDefault As Boolean = False, Optional isObjectField As Boolean = False, Optional statusCodeId As Integer = 1)
        Call EnsureValid(webAttributes)

        Dim webAttribute As WebAttribute = GetAttribute(webAttributes, attributeName)

        If webAttribute IsNot Nothing Then
            ' With removeDefault, a Nothing value deletes the entry instead of storing Nothing.
            If attributeValue Is Nothing AndAlso removeDefault Then
                webAttributes.Remove(webAttribute.Name)
            Else
                ' The existing instance is updated in place, so its IsObjectField is kept;
                ' isObjectField only takes effect when a new attribute is added.
                webAttribute.Value = attributeValue
                ' StatusCode is overwritten even when the value is unchanged.
                webAttribute.StatusCode = statusCodeId
            End If
        Else
            ' With removeDefault, a Nothing value for an absent name adds nothing.
            If attributeValue Is Nothing AndAlso removeDefault Then Exit Sub

            webAttributes.Add(New WebAttribute(attributeName, attributeValue, isObjectField, statusCodeId))
        End If
    End Sub

    ''' <summary>
    ''' Add the given 'WebAttribute' 'value' to this attribute Dictionary or updates
    ''' the existing attribute value by the given name.
    ''' </summary>
    ''' <param name="webAttributes">WebAttributes collection containing attributes.</param>
    ''' <param name="webAttribute">WebAttribute to add or replace with a value.</param>
    <Extension()>
    Public Sub SetAttributeValue(ByRef webAttributes As WebAttributeDictionary, webAttribute As WebAttribute)
        Call EnsureValid(webAttributes)
        ' The incoming instance is not inserted; only its name, value and status code are used.
        ' removeDefault is False, so a Nothing value is stored. When the name is new, the added
        ' attribute gets IsObjectField False whatever the incoming one had.
        If webAttribute IsNot Nothing Then SetAttributeValue(webAttributes, webAttribute.Name, webAttribute.Value, False, False, webAttribute.StatusCode)
    End Sub

    ''' <summary>
    ''' If the attribute "attributeName" of the XElement don't exist then it will add a new WebAttribute to the attribute dictionary. Otherwise updates
    ''' the existing attribute value by the given name.
    ''' </summary>
    ''' <param name="webAttributes">WebAttributes collection containing attributes.</param>
    ''' <param name="element">XElement to check.</param>
    ''' <param name="attributeName">WebAttribute to add or replace with a value.</param>
    <Extension()>
    Public Sub SetAttributeValue(ByRef webAttributes As WebAttributeDictionary, element As XElement, attributeName As String)
        Call EnsureValid(webAttributes)

        If element IsNot Nothing Then
            Dim attribute As XAttribute = GetAttribute(element, attributeName)
            ' Nothing is set when the element lacks the attribute. XML values are strings, so the
            ' stored value is always a String.
            If attribute IsNot Nothing Then SetAttributeValue(webAttributes, attributeName, attribute.Value)
        End If
    End Sub

    ''' <summary>
    ''' If the attribute of the XAttribute don't exist then it will add a new WebAttribute to the attribute dictionary. Otherwise updates
    ''' the existing attribute value by the given name.
    ''' </summary>
    ''' <param name="webAttributes">WebAttributes collection containing attributes.</param>
    ''' <param name="attribute">WebAttribute to add or replace with a value.</param>
    <Extension()>
    Public Sub SetAttributeValue(ByRef webAttributes As WebAttributeDictionary, attribute As XAttribute)
        Call EnsureValid(webAttributes)
        ' LocalName is used, so any XML namespace on the attribute is dropped from the stored
        ' name.
        If attribute IsNot Nothing Then SetAttributeValue(webAttributes, attribute.Name.LocalName, attribute.Value)
    End Sub

    ''' <summary>
    ''' Set the given 'WebAttributeDictionary' attribute 'value' to this attribute collection if the attribute doesn't exists.
    ''' </summary>
    ''' <param name="webAttributes">Attribute collection.</param>
    ''' <param name="attributeName">Name of the attribute.</param>
    ''' <param name="attributeValue">Value of the attribute.</param>
    <Extension()> _
    Public Sub SetAttributeValueIfMissing(ByRef webAttributes As WebAttributeDictionary, attributeName As String, attributeValue As Object)
        Call EnsureValid(webAttributes)

        ' Check to see if attribute already exists or not.
        Dim webAttribute As WebAttribute = GetAttribute(webAttributes, attributeName)

        ' Only add if attribute doesn't exists.
        If webAttribute Is Nothing Then webAttributes.Add(New WebAttribute(attributeName, attributeValue))
    End Sub

    ''' <summary>
    ''' Removes the given 'WebAttributeDictionary' attribute from this attribute collection by attribute name.
    ''' </summary>
    ''' <param name="webAttributes">Attribute collection.</param>
    ''' <param name="attributeName">Name of the attribute.</param>
    <Extension()> _
    Public Sub RemoveAttribute(webAttributes As WebAttributeDictionary, attributeName As String)
        ' Returns at once on an empty collection. EnsureValid is not called here, so no collection
        ' is ever created.
        If webAttributes.SafeCount() = 0 Then Exit Sub

        ' Check to see if attribute already exists or not.
        Dim webAttribute As WebAttribute = GetAttribute(webAttributes, attributeName)

        ' Only remove if attribute exists.
        If webAttribute IsNot Nothing Then webAttributes.Remove(attributeName)
    End Sub

    ''' <summary>
    ''' Gets the first WebAttribute in the WebAttributes collection by the given attribute name. 
    ''' If a WebAttribute is not found then nothing is returned.
    ''' </summary>
    ''' <param name="webAttributes">WebAttributes collection containing attributes.</param>
    ''' <param name="attributeName">Name of the WebAttribute to find.</param>
    ''' <returns>The WebAttribute value if found else nothing.</returns>
    <Extension()>
    Public Function GetAttribute(webAttributes As WebAttributeDictionary, attributeName As String) As WebAttribute
        Dim webAttribute As WebAttribute = Nothing
        ' TryGetValue leaves webAttribute as Nothing when the name is absent.
        If webAttributes IsNot Nothing Then webAttributes.TryGetValue(attributeName, webAttribute)
        Return webAttribute
    End Function

    <Extension()>
    Public Function GetAttributeAt(webAttributes As WebAttributeDictionary, attributeIndex As Integer) As WebAttribute
        Dim webAttribute As WebAttribute = Nothing
        If webAttributes IsNot Nothing Then
            ' For an index outside the collection, negative included, ElementAtOrDefault returns
            ' an empty pair whose Key is Nothing. The check below turns that into Nothing. For
            ' example, index 2 of a two-entry dictionary gives Nothing.
            Dim kvp As KeyValuePair(Of String, WebAttribute) = webAttributes.ElementAtOrDefault(attributeIndex)
            If Not String.IsNullOrWhiteSpace(kvp.Key) Then webAttribute = kvp.Value
        End If
        Return webAttribute
    End Function

    <Extension()>
    Public Function GetAttributeValue(webAttributes As WebAttributeDictionary, attributeName As String, Optional defaultValue As String = Nothing) As String
        ' A Nothing default becomes an empty string, so callers never get Nothing back.
        If defaultValue Is Nothing Then defaultValue = String.Empty

        Dim value As String = defaultValue
        If webAttributes.SafeCount() > 0 Then value = GetAttribute(webAttributes, attributeName).GetStringValue(defaultValue)
        Return value
    End Function

    <Extension()>
    Public Function GetAttributeValueAt(webAttributes As WebAttributeDictionary, attributeIndex As Integer, Optional defaultValue As String = Nothing) As String
        If defaultValue Is Nothing Then defaultValue = String.Empty

        Dim value As String = defaultValue
        If webAttributes.SafeCount() > 0 Then value = GetAttributeAt(webAttributes, attributeIndex).GetStringValue(defaultValue)
        Return value
    End Function

    ''' <summary>
    ''' Copies the single attribute source name to the destination attribute name but NOT override or adds the attribute if the 
    ''' source attributes value is missing or not found.
    ''' </summary>
    ''' <param name="sourceAttributes">Source WebAttributes collection that has the single attribute to copy.</param>
    ''' <param name="sourceAttributeName">Name of the attribute to find on the source.</param>
    ''' <param name="destinationAttributes">Destination WebAttributes collection to copy the attributes to.</param>
    ''' <param name="destinationAttributeName">Optional Destination name of the attribute to set the found source attribute to.
    ''' If not provided then just copied to same source name.
    ''' </param>
    ''' <returns>Returns the source WebAttribute if found otherwise nothing is returned.</returns>
    <Extension()>
    Public Function CopyAttribute(sourceAttributes As WebAttributeDictionary, sourceAttributeName As String, ByRef destinationAttributes As WebAttributeDictionary, Optional destinationAttributeName As String = Nothing) As WebAttribute
        Dim sourceAttribute As WebAttribute = Nothing

        ' Can't copy collection or attribute if the collection is empty or if trying to copy to the same collection.
        If sourceAttributes.SafeCount() = 0 OrElse sourceAttributes.Equals(destinationAttributes) Then Return Nothing

        ' If a destination attribute name NOT provided then just use the source attribute name, else just use the destination provided.
        If String.IsNullOrWhiteSpace(destinationAttributeName) Then destinationAttributeName = sourceAttributeName

        sourceAttribute = sourceAttributes.GetAttribute(sourceAttributeName)

        If sourceAttribute IsNot Nothing Then
            ' The destination is only ensured once there is something to copy, so a missing source
            ' attribute leaves the destination untouched.
            Call EnsureValid(destinationAttributes)
            ' StatusCode is not copied, so the destination gets the default of 1. IsObjectField
            ' only takes effect if the destination lacks the name.
            Call SetAttributeValue(destinationAttributes, destinationAttributeName, sourceAttribute.Value, False, sourceAttribute.IsObjectField)
        End If

        ' Returning the source attribute lets MoveAttribute tell whether anything was copied.
        Return sourceAttribute
    End Function

    ''' <summary>
    ''' Copies the single source attribute to the destination attribute but NOT override or adds the destination attribute if the 
    ''' source attribute or value is missing or not found.
    ''' </summary>
    ''' <param name="sourceAttributes">Source WebAttributes collection that has the single attribute to copy.</param>
    ''' <param name="sourceAttribute">Source attribute to copy to destination attribute collection.</param>
    ''' <param name="destinationAttributes">Destination WebAttributes collection to copy the attribute to.</param>
    ''' <param name="destinationAttributeName">Optional destination name of the attribute to set the source attribute value to.
    ''' If not provided then just copied to same source attribute name.
    ''' </param>
    <Extension()>
    Public Sub CopyAttribute(sourceAttributes As WebAttributeDictionary, sourceAttribute As WebAttribute, ByRef destinationAttributes As WebAttributeDictionary, Optional destinationAttributeName As String = Nothing)
        ' Can't copy attribute if the collection is empty or if trying to copy to the same collection.
        If sourceAttributes.SafeCount() = 0 OrElse sourceAttribute Is Nothing OrElse sourceAttributes.Equals(destinationAttributes) Then Exit Sub

        ' If destination attribute name NOT provided then just use the source attribute name, otherwise use what was provided.
        If String.IsNullOrWhiteSpace(destinationAttributeName) Then destinationAttributeName = sourceAttribute.Name

        ' The copy looks the name up again in sourceAttributes, so an attribute instance that is
        ' not in that collection copies whatever is stored there under its name, or nothing.
        Call sourceAttributes.CopyAttribute(sourceAttribute.Name, destinationAttributes, destinationAttributeName)
    End Sub

    ''' <summary>
    ''' Copies All the source attributes to the destination attributes and NOT override any of the same destination attributes if the 
    ''' source attributes has nothing.
    ''' </summary>
    ''' <param name="sourceAttributes">Source WebAttributes collection that has the attributes to copy.</param>
    ''' <param name="destinationAttributes">Destination WebAttributes collection to copy the attributes to. These attributes
    ''' are not override by the source unless they match.
    ''' </param>
    <Extension()>
    Public Sub CopyAttributes(sourceAttributes As WebAttributeDictionary, ByRef destinationAttributes As WebAttributeDictionary)
        ' Can't copy attribute if the collection is empty or if trying to copy to the same collection.
        If sourceAttributes.SafeCount() = 0 OrElse sourceAttributes.Equals(destinationAttributes) Then Exit Sub

        ' Each attribute keeps its own name. Destination entries whose names the source lacks are
        ' left alone.
        For Each attribute As WebAttribute In sourceAttributes.Values
            Call sourceAttributes.CopyAttribute(attribute, destinationAttributes, Nothing)
        Next
    End Sub

    ''' <summary>
    ''' Moves the single attribute source name to the destination attribute name but NOT override or adds the attribute if the 
    ''' source attributes value is missing or not found.
    ''' </summary>
    ''' <param name="sourceAttributes">Source WebAttributes collection that has the single attribute to move.</param>
    ''' <param name="sourceAttributeName">Name of the attribute to find on the source.</param>
    ''' <param name="destinationAttributes">Destination WebAttributes collection to move the attributes to.</param>
    ''' <param name="destinationAttributeName">Optional Destination name of the attribute to set the found source attribute to.
    ''' If not provided then just moved to same source name.
    ''' </param>
    <Extension()>
    Public Sub MoveAttribute(sourceAttributes As WebAttributeDictionary, sourceAttributeName As String, ByRef destinationAttributes As WebAttributeDictionary, Optional destinationAttributeName As String = Nothing)
        ' Can't move attribute if the collection is empty or if trying to move to the same collection.
        If sourceAttributes.SafeCount() = 0 OrElse sourceAttributes.Equals(destinationAttributes) Then Exit Sub

        ' Copy first and remove from the source only after a successful copy, so a failed lookup
        ' never loses the attribute.
        Dim sourceAttribute As WebAttribute = sourceAttributes.CopyAttribute(sourceAttributeName, destinationAttributes, destinationAttributeName)
        If sourceAttribute IsNot Nothing Then Call sourceAttributes.Remove(sourceAttributeName)
    End Sub

    ''' <summary>
    ''' Renames the given old attribute to a new attribute. 
    ''' </summary>
    ''' <param name="webAttributes">Attribute collection.</param>
    ''' <param name="oldAttributeName">Name of the old attribute to find & remove.</param>
    ''' <param name="newAttributeName">Name of the new attribute to save with old attribute value.</param>
    <Extension()> _
    Public Sub RenameAttribute(webAttributes As WebAttributeDictionary, oldAttributeName As String, newAttributeName As String)
        If webAttributes.SafeCount() = 0 Then Exit Sub

        Dim webAttribute As WebAttribute = GetAttribute(webAttributes, oldAttributeName)
        If webAttribute Is Nothing Then Exit Sub

        ' The target name is cleared first so the Add below cannot collide with an existing entry
        ' of that name. If both names are equal, this removes the attribute itself and the Add
        ' puts it back.
        Call RemoveAttribute(webAttributes, newAttributeName)
        Call webAttributes.Remove(webAttribute)
        ' A new instance is built from the name and value only, so IsObjectField and StatusCode of
        ' the old attribute are not carried over. The attribute also moves to the end of the
        ' enumeration order.
        Call webAttributes.Add(New WebAttribute(newAttributeName, webAttribute.Value))
    End Sub

    ''' <summary>
    ''' Gets the HTML attribute for each WebAttribute in the collection.
    ''' </summary>
    ''' <param name="webAttributes">WebAttribute collection to loop through.</param>
    ''' <returns>Return the HTML attribute as string for each attribute in the collection.</returns>
    <Extension()>
    Public Function ToHtml(webAttributes As WebAttributeDictionary, tagName As String) As String
        Dim html As New System.Text.StringBuilder()
        Call ToHtml(html, webAttributes, tagName)
        Return html.ToString()
    End Function

    ''' <summary>
    ''' Adds the HTML attribute for each WebAttribute in the collection.
    ''' </summary>
    ''' <param name="sb">StringBuilder to add the ouput into.</param>
    ''' <param name="webAttributes">WebAttribute collection to loop through.</param>
    <Extension()>
    Private Sub ToHtml(sb As System.Text.StringBuilder, webAttributes As WebAttributeDictionary, tagName As String)
        If webAttributes.SafeCount() = 0 Then Exit Sub

        ' Attributes render in dictionary enumeration order, each with a leading space.
        For Each webAttribute As WebAttribute In webAttributes.Values
            Call ToHtml(sb, webAttribute, tagName)
        Next
    End Sub

    <Extension()>
    Public Function Load(ByRef webAttributes As WebAttributeDictionary, attributesXElement As XElement, Optional ignoredAttributes As IEnumerable(Of String) = Nothing) As WebAttributeDictionary
        EnsureValid(webAttributes)

        Dim hasIgnoredAttributes As Boolean
        If attributesXElement IsNot Nothing Then
            ' Ignored names are matched ignoring case, whatever comparer the list itself uses.
            hasIgnoredAttributes = (ignoredAttributes.SafeCount > 0)
            For Each attribute As XAttribute In attributesXElement.Attributes
                Dim attributeName As String = attribute.Name.LocalName
                If hasIgnoredAttributes AndAlso ignoredAttributes.Contains(attributeName, StringComparer.OrdinalIgnoreCase) Then Continue For
                ' Existing entries with the same name are overwritten. Entries the XML does not
                ' mention are kept.
                webAttributes.SetAttributeValue(attributeName, attribute.Value)
            Next
        End If
        ' The same dictionary is returned so calls can be chained. It is also written back through
        ' ByRef when it had to be created.
        Return webAttributes
    End Function

#End Region

#Region " WebAttribute Extensions "

    ''' <summary>
    ''' Returns if the WebAttribute is not nothing returns it's Value otherwise nothing.
    ''' </summary>
    ''' <param name="attribute">WebAttribute to check.</param>
    ''' <returns>Returns the WebAttribute Value or Nothing if the WebAttribute is nothing.</returns>
    <Extension()>
    Public Function SafeValue(attribute As WebAttribute) As Object
        Return If(attribute IsNot Nothing, attribute.Value, Nothing)
    End Function

    ''' <summary>
    ''' Check if a WebAttribute value is empty or nothing.
    ''' </summary>
    ''' <param name="attribute">WebAttribute to check empty value on.</param>
    ''' <returns>Returns if the WebAttribute is nothing or contains a nothing or empty string.</returns>
    <Extension()>
    Public Function IsEmptyValue(attribute As WebAttribute) As Boolean
        ' Whitespace-only values and a Nothing attribute both count as empty.
        Return If(attribute IsNot Nothing, String.IsNullOrWhiteSpace(Convert.ToString(attribute.Value)), True)
    End Function

    ''' <summary>
    ''' Compares the WebAttributes value and checks if they are not equal.
    ''' </summary>
    ''' <param name="sourceWebAttribute">The original WebAttribute</param>
    ''' <param name="comparisonWebAttribute">The comparing WebAttribute</param>
    ''' <returns>Boolean of value changed</returns>
    <Extension()>
    Public Function HasValueChanged(sourceWebAttribute As WebAttribute, comparisonWebAttribute As WebAttribute) As Boolean
        Dim valueChanged As Boolean = False

        If sourceWebAttribute IsNot Nothing AndAlso comparisonWebAttribute IsNot Nothing Then
            With sourceWebAttribute
                ' Values are compared through ToString, so Integer 1 and String "1" count as
                ' unchanged. If either attribute is Nothing, the result is False.
                If (comparisonWebAttribute.Value IsNot Nothing AndAlso .Value Is Nothing) OrElse
                    (comparisonWebAttribute.Value Is Nothing AndAlso .Value IsNot Nothing) OrElse
                    (comparisonWebAttribute.Value IsNot Nothing AndAlso .Value IsNot Nothing AndAlso comparisonWebAttribute.Value.ToString <> .Value.ToString) Then valueChanged = True
            End With
        End If

        Return valueChanged
    End Function

    ''' <summary>
    ''' Checks if the attribute Name matches the given name.
    ''' </summary>
    ''' <param name="attribute">WebAttribute to check if has the attribute name.</param>
    ''' <param name="attributeName">Name of the attribute to find.</param>
    ''' <returns>True if the attribute name matches otherwise False</returns>
    <Extension()>
    Public Function IsNamed(attribute As WebAttribute, attributeName As String) As Boolean
        Dim hasAttributeName As Boolean = False
        ' Names are compared ordinally, ignoring case. A Nothing attribute gives False.
        If attribute IsNot Nothing Then hasAttributeName = (String.Compare(attribute.Name, attributeName, StringComparison.OrdinalIgnoreCase) = 0)
        Return hasAttributeName
    End Function

    ''' <summary>
    ''' Returns true if the attribute name is any-of the given attributeNames or it is in the list of names.
    ''' </summary>
    ''' <param name="attribute">Attribute to check.</param>
    ''' <param name="attributeNames">Is the attribute name any of the given attributeNames?</param>
    ''' <returns>Whether or not the attribute name is any-of the given attributeNames.</returns>
    <Extension()>
    Public Function IsNamedAnyOf(attribute As WebAttribute, attributeNames As IEnumerable(Of String)) As Boolean
        Dim hasAttributeName As Boolean = False
        ' The loop stops at the first name that matches, ignoring case as IsNamed does. An empty
        ' or Nothing list gives False.
        If attribute IsNot Nothing AndAlso attributeNames IsNot Nothing AndAlso attributeNames.Count > 0 Then
            For Each name As String In attributeNames
                hasAttributeName = attribute.IsNamed(name)
                If hasAttributeName Then Exit For
            Next
        End If
        Return hasAttributeName
    End Function

    ''' <summary>
    ''' Gets the HTML attribute for a single WebAttribute.
    ''' </summary>
    ''' <param name="attribute">WebAttribute to get the HTML attribute from.</param>
    ''' <returns>Return the HTML attribute as string.</returns>
    <Extension()>
    Public Function ToHtml(attribute As WebAttribute, tagName As String) As String
        Dim html As New System.Text.StringBuilder()
        Call ToHtml(html, attribute, tagName)
        Return html.ToString()
    End Function

    ''' <summary>
    ''' Adds the HTML attribute for a single WebAttribute.
    ''' </summary>
    ''' <param name="sb">StringBuilder to add the ouput into.</param>
    ''' <param name="attribute">WebAttribute to get the HTML attribute from.</param>
    <Extension()>
    Private Sub ToHtml(sb As System.Text.StringBuilder, attribute As WebAttribute, tagName As String)
        ' Standalone tags render every attribute, internal ones included. Other tags skip internal
        ' attributes.
        If attribute IsNot Nothing AndAlso (WebControl.StandaloneHtmlTags.Contains(tagName) OrElse Not WebControl.IsInternalAttribute(attribute.Name)) Then
            sb.Append(" "c)
            sb.Append(attribute.Name)

            ' A Nothing value renders the bare name, such as " disabled", with no equals sign.
            If attribute.Value IsNot Nothing Then
                sb.Append("="c)
                sb.Append(""""c)
                ' Only double quotes are replaced, so the value stays inside its quotes. For
                ' example, a"b renders as ="a&quot;b".
                sb.Append(attribute.Value.ToString.Replace("""", "&quot;"))
                sb.Append(""""c)
            End If
        End If
    End Sub

#End Region

#Region " WebRegister Extensions "

    <Extension()>
    Public Function ContainsWebRegister(webRegisters As InsCollection(Of WebRegister), webRegister As WebRegister) As Boolean
        ' Two Nothing entries count as a match, so a Nothing register is found if the collection
        ' holds one.
        Return webRegisters.ItemByKey(Function(wr As WebRegister) (wr Is Nothing AndAlso webRegister Is Nothing) OrElse (wr IsNot Nothing AndAlso webRegister IsNot Nothing AndAlso wr.Equals(webRegister))) IsNot Nothing
    End Function

    <Extension()>
    Public Function ToXML(webRegisters As InsCollection(Of WebRegister), Optional indent As String = Nothing) As String
        Dim xml As New System.Text.StringBuilder()

        If indent Is Nothing Then indent = String.Empty
        ' Only server controls produce a Register line; ToHtml below writes every register.
        For Each webRegister As WebRegister In webRegisters
            If webRegister.IsServerControl Then
                xml.Append(indent)
                xml.Append("<Register Assembly='")
                xml.Append(webRegister.Assembly)
                xml.Append("' ")
                ' Namespace is written only when it differs from Assembly ignoring case. For
                ' example, Assembly 'A.B' with Namespace 'a.b' gets no Namespace attribute.
                If String.Compare(webRegister.Assembly, webRegister.Namespace, StringComparison.OrdinalIgnoreCase) <> 0 Then
                    xml.Append("Namespace='")
                    xml.Append(webRegister.Namespace)
                    xml.Append("' ")
                End If
                xml.Append("TagPrefix='")
                xml.Append(webRegister.TagPrefix)
                xml.Append("' />")
                xml.Append(Environment.NewLine)
            End If
        Next

        Return xml.ToString()
    End Function

    <Extension()>
    Public Function ToHtml(webRegisters As InsCollection(Of WebRegister), Optional indent As String = Nothing) As String
        Dim html As New System.Text.StringBuilder()
        Call ToHtml(html, webRegisters, indent)
        Return html.ToString()
    End Function

    <Extension()>
    Private Sub ToHtml(sb As System.Text.StringBuilder, webRegisters As InsCollection(Of WebRegister), Optional indent As String = Nothing)
        If webRegisters.SafeCount() = 0 Then Exit Sub

        If indent Is Nothing Then indent = String.Empty
        For Each webRegister As WebRegister In webRegisters
            sb.Append(indent)
            sb.Append(webRegister.ToString())
            sb.Append(Environment.NewLine)
        Next
    End Sub

    <Extension()>
    Public Function HasAssembly(webRegister As WebRegister) As Boolean
        Return webRegister IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(webRegister.Assembly)
    End Function

    <Extension()>
    Public Function HasNamespace(webRegister As WebRegister) As Boolean
        Return webRegister IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(webRegister.Namespace)
    End Function

    <Extension()>
    Public Function HasTagPrefix(webRegister As WebRegister) As Boolean
        Return webRegister IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(webRegister.TagPrefix)
    End Function

    <Extension()>
    Public Function IsValid(webRegister As WebRegister) As Boolean
        ' All three parts must be non-blank for the register to be valid.
        Return webRegister IsNot Nothing AndAlso webRegister.HasAssembly AndAlso webRegister.HasNamespace AndAlso webRegister.HasTagPrefix
    End Function

#End Region

#Region " XElement Extensions "

    <Extension()>
    Public Function GetAttribute(element As XElement, attributeName As String) As XAttribute
        ' The name is matched on its local part, ignoring case, as web attribute names are.
        If element Is Nothing OrElse String.IsNullOrEmpty(attributeName) Then Return Nothing
        Return element.Attributes().FirstOrDefault(Function(a) String.Compare(a.Name.LocalName, attributeName, StringComparison.OrdinalIgnoreCase) = 0)
    End Function

    <Extension()>
    Public Function HasAttribute(element As XElement, attributeName As String) As Boolean
        Return GetAttribute(element, attributeName) IsNot Nothing
    End Function

    <Extension()>
    Public Function GetAttributeValue(element As XElement, attributeName As String, Optional defaultValue As String = Nothing) As String
        ' As for web attributes, a Nothing default becomes an empty string.
        If defaultValue Is Nothing Then defaultValue = String.Empty
        Dim attribute As XAttribute = GetAttribute(element, attributeName)
        Return If(attribute IsNot Nothing, attribute.Value, defaultValue)
    End Function

    ''' <summary>
    ''' Writes the web attributes onto the element, in the dictionary's order, skipping the ignored
    ''' names and any whose value is Nothing or blank. An attribute the element already has is
    ''' overwritten.
    ''' </summary>
    <Extension()>
    Public Sub AddAttributes(element As XElement, webAttributes As WebAttributeDictionary, ignoredAttributes As IEnumerable(Of String))
        AddAttributes(element, webAttributes, ignoredAttributes, False)
    End Sub

    ''' <summary>
    ''' As AddAttributes, but blank values are written too, as empty strings.
    ''' </summary>
    <Extension()>
    Public Sub AddAttributesWithBlankValues(element As XElement, webAttributes As WebAttributeDictionary, ignoredAttributes As IEnumerable(Of String))
        AddAttributes(element, webAttributes, ignoredAttributes, True)
    End Sub

    Private Sub AddAttributes(element As XElement, webAttributes As WebAttributeDictionary, ignoredAttributes As IEnumerable(Of String), withBlankValues As Boolean)
        If element Is Nothing OrElse webAttributes.SafeCount() = 0 Then Exit Sub
        Dim hasIgnoredAttributes As Boolean = ignoredAttributes.SafeCount > 0
        For Each webAttribute As WebAttribute In webAttributes.Values
            If webAttribute Is Nothing OrElse String.IsNullOrWhiteSpace(webAttribute.Name) Then Continue For
            If hasIgnoredAttributes AndAlso ignoredAttributes.Contains(webAttribute.Name, StringComparer.OrdinalIgnoreCase) Then Continue For
            Dim value As String = Convert.ToString(webAttribute.Value)
            ' Dates are written as date-only text, the form the loaders read back.
            If TypeOf webAttribute.Value Is InsDateTime Then value = DirectCast(webAttribute.Value, InsDateTime).DateTime.ToShortDateString()
            If Not withBlankValues AndAlso String.IsNullOrWhiteSpace(value) Then Continue For
            element.SetAttributeValue(webAttribute.Name, If(value, String.Empty))
        Next
    End Sub

#End Region

#Region " WebControl Extensions "

    <Extension()>
    Public Sub EnsureValid(ByRef webControls As InsCollection(Of WebControl))
        ' ByRef lets the caller's variable receive the new collection.
        If webControls Is Nothing Then webControls = New InsCollection(Of WebControl)
    End Sub

    <Extension()>
    Public Function FindWebControl(webControls As IEnumerable(Of WebControl), assemblyNamespace As String, title As String) As WebControl
        Dim webControl As WebControl = Nothing
        ' Both values are compared ignoring case, and the first match in sequence order wins.
        If webControls.SafeCount > 0 Then webControl = webControls.FirstOrDefault(Function(wc As WebControl) (String.Compare(assemblyNamespace, wc.AssemblyNamespace, StringComparison.OrdinalIgnoreCase) = 0 AndAlso String.Compare(title, wc.Title, StringComparison.OrdinalIgnoreCase) = 0))
        Return webControl
    End Function

    <Extension()>
    Public Function FindWebControl(webControls As IEnumerable(Of WebControl), configName As String) As WebControl
        Dim webControl As WebControl = Nothing
        ' A blank configName returns Nothing rather than matching controls whose ConfigName is
        ' blank.
        If webControls.SafeCount > 0 AndAlso Not String.IsNullOrWhiteSpace(configName) Then webControl = webControls.FirstOrDefault(Function(wc As WebControl) (String.Compare(configName, wc.ConfigName, StringComparison.OrdinalIgnoreCase) = 0))
        Return webControl
    End Function

    <Extension()>
    Public Sub Load(ByRef webControls As InsCollection(Of WebControl), parentXElement As XElement, validation As DiamondValidation)
        EnsureValid(webControls)

        Dim controlCount As Integer
        Dim xPath As String
        Dim errorIndex As Integer
        If parentXElement IsNot Nothing Then
            controlCount = 0
            ' The count is checked before loading, and loading goes on either way, so a tab with
            ' zero or several controls still loads all of them. The error is only recorded in the
            ' validation.
            If Not parentXElement.<WebControl>.SafeCount = 1 Then
                xPath = Objects._Shared.GetWebHierarchyXPathFromXElement(parentXElement, "")
                Dim errorMessage As String = "Invalid WebVersion XML: Must have exactly 1 control under tab: " & xPath
                ' The same tab can be loaded more than once, so a message already present (matched
                ' ignoring case) is not added again.
                errorIndex = validation.ValidationItems.FindIndex(Function(item As ValidationItem) item IsNot Nothing AndAlso String.Compare(item.Message, errorMessage, StringComparison.OrdinalIgnoreCase) = 0)
                If errorIndex = -1 Then validation.AddError(errorMessage)
            End If

            For Each webControlXElement As XElement In parentXElement.<WebControl>
                Dim webControl As New WebControl()
                With webControl
                    Dim layoutXElement As XElement
                    Dim ignoredAttributes As IEnumerable(Of String)

                    ' TryParse writes its result back through the property, so a present but
                    ' non-numeric WebControlId sets the property to 0.
                    If webControlXElement.@WebControlId IsNot Nothing Then Integer.TryParse(webControlXElement.@WebControlId, .WebControlId)
                    .WebControlReference = webControlXElement.@WebControlReference
                    .ConfigName = webControlXElement.@ConfigName
                    .Title = webControlXElement.@Title
                    .AssemblyNamespace = webControlXElement.@AssemblyNamespace
                    ' A missing or unparsable UseDefaultConstructor leaves the property False.
                    Boolean.TryParse(webControlXElement.@UseDefaultConstructor, .UseDefaultConstructor)

                    layoutXElement = webControlXElement.Element("Layout")
                    If layoutXElement IsNot Nothing Then .SetLayout(layoutXElement)

                    ' Title and AssemblyNamespace are kept out of Attributes because they are
                    ' already held in their own properties. Every other XML attribute, ConfigName
                    ' and WebControlId included, also lands in Attributes.
                    ignoredAttributes = {"Title", "AssemblyNamespace"}
                    .Attributes.Load(webControlXElement, ignoredAttributes)
                    .WebWorkflows.Load(webControlXElement, validation)
                    ' Every control loaded from XML is flagged for preload.
                    .NeedPreload = True
                    controlCount += 1
                End With
                webControls.Add(webControl)
            Next
        End If
    End Sub

    <Extension()>
    Public Function HasAttribute(webControls As IEnumerable(Of WebControl), attributeName As String) As Boolean
        Dim hasAttributeName As Boolean = False
        If webControls.SafeCount > 0 Then
            For Each webControl As WebControl In webControls
                If webControl.HasAttribute(attributeName) Then
                    hasAttributeName = True
                    Exit For
                End If
            Next
        End If
        Return hasAttributeName
    End Function

    <Extension()>
    Public Function HasAttributeValue(webControls As IEnumerable(Of WebControl), attributeName As String, attributeValue As Object) As Boolean
        Dim attributeValueFound As Boolean = False
        If webControls.SafeCount > 0 Then
            For Each webControl As WebControl In webControls
                If webControl.HasAttributeValue(attributeName, attributeValue) Then
                    attributeValueFound = True
                    Exit For
                End If
            Next
        End If
        Return attributeValueFound
    End Function

    <Extension()>
    Public Function GetAttribute(webControls As IEnumerable(Of WebControl), attributeName As String) As WebAttribute
        Dim webAttribute As WebAttribute = Nothing
        If webControls.SafeCount > 0 Then
            For Each webControl As WebControl In webControls
                ' The first control in sequence order that has the attribute wins.
                webAttribute = webControl.GetAttribute(attributeName)
                If webAttribute IsNot Nothing Then Exit For
            Next
        End If
        Return webAttribute
    End Function

    <Extension()>
    Public Function GetAttributeValue(webControls As IEnumerable(Of WebControl), attributeName As String, Optional defaultValue As String = Nothing) As String
        If defaultValue Is Nothing Then defaultValue = String.Empty

        Dim value As String = defaultValue
        Dim webAttribute As WebAttribute = GetAttribute(webControls, attributeName)
        If webAttribute IsNot Nothing Then value = webAttribute.GetStringValue(defaultValue)
        Return value
    End Function

    <Extension()>
    Public Function FilteredAttributes(webControl As WebControl, predicate As Func(Of KeyValuePair(Of String, WebAttribute), Boolean)) As WebAttributeDictionary
        ' The result is a new dictionary, but it holds the same WebAttribute instances as the
        ' control. Changing a value through it changes the control's attribute.
        Dim attributes As New WebAttributeDictionary()
        If webControl IsNot Nothing Then
            For Each kvp As KeyValuePair(Of String, WebAttribute) In webControl.Attributes.Where(predicate)
                attributes.Add(kvp.Key, kvp.Value)
            Next
        End If
        Return attributes
    End Function

    <Extension()>
    Public Function NonConfigAttributes(webControl As WebControl) As WebAttributeDictionary
        Return FilteredAttributes(webControl, Function(kvp As KeyValuePair(Of String, WebAttribute)) Not Objects.Web.WebControl.IsConfigAttribute(kvp.Value))
    End Function

    <Extension()>
    Public Function NonInternalAttributes(webControl As WebControl) As WebAttributeDictionary
        Return FilteredAttributes(webControl, Function(kvp As KeyValuePair(Of String, WebAttribute)) Not Objects.Web.WebControl.IsInternalAttribute(kvp.Value))
    End Function

#End Region

End Module
