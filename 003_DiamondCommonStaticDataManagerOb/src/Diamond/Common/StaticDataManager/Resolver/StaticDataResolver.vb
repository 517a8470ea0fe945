' Resolves numeric ids and codes in an XML document by writing attributes taken from matching
' lookup objects onto the elements that hold them. Resolve hands the document to ProcessItems,
' which runs in a fixed order. First, user and claim personnel items are fetched through a
' services class. Next, system static data items are resolved across the whole document. Last,
' version items are resolved for the first Image element and for each PackagePart inside it that
' has its own version. Collections are found by reflection on the system or version data object;
' the only shared state is the lock around collection filtering.
Option Strict On
Option Explicit On
Option Infer On

Imports Diamond.Common.StaticDataManager.Objects
Imports System.Runtime.CompilerServices
Imports System.Xml.Linq
Imports System.Xml.XPath
Imports Diamond.Common.Diagnostics
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager.Resolver

    ''' <summary>
    ''' Apart from the lock, every lookup dictionary and cache is built inside a single call, so one
    ''' instance can process many documents.
    ''' </summary>
    Public Class StaticDataResolver

#Region " Private Members "
        ''' <summary>
        ''' Guards the filter over a static data collection in GetStaticDataItems; being per
        ''' instance, it only orders calls made through the same resolver.
        ''' </summary>
        Private ReadOnly FilterSyncLock As New Object
#End Region

#Region " Public Methods "


        ''' <summary>
        ''' Process an XML document to fill in additional details requested. If a request fails, ignore it. 
        ''' </summary>
        ''' <param name="xmlDoc">XML string</param>
        ''' <param name="config">User configuation object</param>
        ''' <param name="systemData">System, Version data</param>
        ''' <returns>XmlDocument</returns>
        Public Function Resolve(xmlDoc As Xml.XmlDocument, config As Objects.ResolverConfig, _
                                systemData As SystemData, versionDatas As Dictionary(Of Integer, VersionData)) As Xml.XmlDocument
            ' Only xmlDoc is checked here; config and systemData are checked by the XDocument
            ' overload this delegates to.
            If xmlDoc Is Nothing Then Throw New ArgumentNullException("xmlDoc")

            ' The XDocument overload edits the converted document in place and returns it, and
            ' that result is converted back to XmlDocument.
            Return ToXmlDocument(Resolve(ToXDocument(xmlDoc), config, systemData, versionDatas))
        End Function

        ''' <summary>
        ''' Process an XDocument to fill in additional details requested. If a request fails, ignore it. 
        ''' </summary>
        ''' <param name="doc">XDocument</param>
        ''' <param name="config">User configuation object</param>
        ''' <param name="systemData">System, Version data</param>
        ''' <returns>XDocument</returns>
        Public Function Resolve(doc As XDocument, config As Objects.ResolverConfig,
                                systemData As SystemData, versionDatas As Dictionary(Of Integer, VersionData)) As XDocument
            If doc Is Nothing Then Throw New ArgumentNullException("doc")
            If config Is Nothing Then Throw New ArgumentNullException("config")
            ' versionDatas is not checked: Nothing or an empty dictionary makes ProcessItems stop
            ' once the system items are done.
            If systemData Is Nothing Then Throw New ArgumentNullException("systemData")

            ' Every lookup uses one fixed namespace, so element names from config only match
            ' elements in that namespace.
            ProcessItems(doc, config, systemData, versionDatas, "http://www.ralrolor.com/common/objects/1.0")

            ' Returns the same instance that was passed in, now carrying the added attributes.
            Return doc
        End Function

#End Region

#Region " Protected Methods "

        ''' <summary>
        ''' Runs the user and claim personnel lookups first, then the system static data lookups
        ''' against the document root; any exception is traced and rethrown.
        ''' </summary>
        Protected Sub ProcessItemsSystem(doc As XDocument, config As Objects.ResolverConfig, _
                                         systemData As SystemData, ns As XNamespace)
            Try
                ' The services support class is loaded by name only when there are user or claim
                ' personnel items to resolve. TryCast gives Nothing when the class cannot be cast;
                ' ResolveNonStaticData then returns at once, so those items are skipped silently.
                Dim services As IStaticDataResolverSupport = Nothing
                If config.LookupItems(Objects.ManagerType.NotAssigned).Count > 0 Then
                    services = TryCast(_Shared.CreateClassDynamically("Diamond.Common.Services", "StaticDataResolverSupport"), IStaticDataResolverSupport)
                End If

                ' Process items that come from Diamond users and claim personnel
                For Each item In config.LookupItems(Objects.ManagerType.NotAssigned)
                    ' Each non-static item must carry a known category; any other category aborts
                    ' the whole pass with InvalidOperationException.
                    Select Case item.NonstaticCategoryId
                        Case Objects.NonstaticCategory.DiamondUser
                            ResolveNonStaticData(doc, item,
                                services, Function(r, id) r.GetUserById(id), ns)
                        Case Objects.NonstaticCategory.ClaimPersonnel
                            ResolveNonStaticData(doc, item,
                                services, Function(r, id) r.LoadClaimPersonnelItem(id), ns)
                        Case Else
                            Throw New InvalidOperationException(String.Format(
                                "StaticDataResolver category not assigned for LookupItem field {0}.", item.XMLFieldName))
                    End Select
                Next

                ' Process items that come from static data manager
                Dim systemProps = CreateLookupProperties(Objects.ManagerType.System, config, systemData)
                ' System lookups search the entire document, unlike version lookups, which are
                ' confined to the Image or PackagePart subtree their version belongs to.
                Dim rootNode = doc?.Root
                For Each item In config.LookupItems(Objects.ManagerType.System)
                    ' The collection can be Nothing when reflection found no suitable property;
                    ' PullFromStaticDataManager then gets no property info and skips the item.
                    PullFromStaticDataManager(rootNode, item, GetStaticDataCollection(item.StaticDataCollectionName, systemProps), ns)
                Next

            Catch ex As Exception
                ' A bare Throw rethrows the same exception with its original stack trace after it
                ' is traced.
                DebugUtils.TraceException(ex, "", True)
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Applies each version lookup item to one subtree, using collections already loaded for
        ''' that subtree's version.
        ''' </summary>
        Protected Sub ProcessItemsVersion(node As XElement, items As IEnumerable(Of Objects.LookupItem), _
                                          lookupProps As Dictionary(Of String, IEnumerable(Of Object)),
                                          ns As XNamespace)
            'Process items that come from version data 
            For Each item In items
                PullFromStaticDataManager(node, item, GetStaticDataCollection(item.StaticDataCollectionName, lookupProps), ns)
            Next
        End Sub

        ''' <summary>
        ''' Reads the direct VersionId child of node; a missing node, a missing or non-numeric
        ''' value, or a value of zero or less all give -1. For example,
        ''' &lt;VersionId&gt;7&lt;/VersionId&gt; gives 7 and &lt;VersionId&gt;0&lt;/VersionId&gt;
        ''' gives -1.
        ''' </summary>
        Private Function GetVersionId(node As XElement, ns As XNamespace) As Integer
            Dim versionId As Integer
            If Integer.TryParse(node?.Elements(ns + "VersionId").FirstOrDefault()?.Value, versionId) _
                    AndAlso versionId > 0 Then
                Return versionId
            End If
            Return -1
        End Function

        ''' <summary>
        ''' Order matters: system items first, then the first Image node's version, then each
        ''' PackagePart under it whose version differs. Failures are traced and rethrown.
        ''' </summary>
        Protected Sub ProcessItems(doc As XDocument, config As Objects.ResolverConfig, _
                                    systemData As SystemData, versionDatas As Dictionary(Of Integer, VersionData),
                                    ns As XNamespace)
            Try
                ' Process items that come from system
                ProcessItemsSystem(doc, config, systemData, ns)

                ' With no version data there is nothing to load version collections from, so only
                ' system items are resolved.
                If (versionDatas?.Count).GetValueOrDefault() = 0 Then Return

                'Get the version node from document which will get processed first.
                Dim firstVersionNode = doc.Descendants(ns + "Image").FirstOrDefault()
                Dim firstVersionId As Integer = GetVersionId(firstVersionNode, ns)
                ' An Image with no usable VersionId stops version processing entirely, including
                ' its package parts.
                If firstVersionId <= 0 Then Return
                Dim versionLookupItems = config.LookupItems(Objects.ManagerType.Version)

                ' versionDatas must hold an entry for this id; a missing key raises
                ' KeyNotFoundException, which the handler below traces and rethrows.
                Dim lookupProps As Dictionary(Of String, IEnumerable(Of Object)) = CreateLookupProperties(Objects.ManagerType.Version, config, versionDatas(firstVersionId))
                ' This subtree includes the PackagePart descendants, so they are first resolved
                ' with the Image's version. The loop below overwrites attributes only where a
                ' part's own version finds a match; otherwise the Image-version attributes stay.
                ProcessItemsVersion(firstVersionNode, versionLookupItems, lookupProps, ns)

                'Get the Package Part nodes from document which needs to be proecessed after main image node.
                Dim descendantPackagePartNodes = firstVersionNode.Descendants(ns + "PackagePart")
                If descendantPackagePartNodes.Any() Then
                    For Each packagePartNode In descendantPackagePartNodes
                        Dim versionId As Integer = GetVersionId(packagePartNode, ns)
                        ' Parts with no valid VersionId, or with the Image's own version, were
                        ' already covered by the pass above, so they are skipped.
                        If versionId <= 0 OrElse versionId = firstVersionId Then
                            Continue For
                        End If
                        ' Collections are reloaded for each part, even when two parts share a
                        ' version id.
                        lookupProps = CreateLookupProperties(Objects.ManagerType.Version, config, versionDatas(versionId))
                        ProcessItemsVersion(packagePartNode, versionLookupItems, lookupProps, ns)
                    Next
                End If

            Catch ex As Exception
                DebugUtils.TraceException(ex, "", True)
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Returns Nothing when name is not a key; dictionaries built by CreateLookupProperties
        ''' compare keys ignoring case.
        ''' </summary>
        Private Function GetStaticDataCollection(name As String, d As Dictionary(Of String, IEnumerable(Of Object))) As IEnumerable(Of Object)
            Dim current As IEnumerable(Of Object) = Nothing
            d.TryGetValue(name, current)
            Return current
        End Function

        ''' <summary>
        ''' Create a dictionary contains all properties needed extracted from static data manager. 
        ''' </summary>
        ''' <param name="manager">Static data manager, system or version</param>
        ''' <param name="config">User configuation object</param>
        ''' <param name="dataManager">StaticDataCollection loaded from static data manager</param>
        ''' <returns>Dictionary </returns>
        Protected Function CreateLookupProperties(manager As Objects.ManagerType, config As Objects.ResolverConfig, dataManager As Object) _
                            As Dictionary(Of String, IEnumerable(Of Object))

            ' Keys ignore case, so two items naming the same collection with different casing
            ' share one load.
            Dim current As New Dictionary(Of String, IEnumerable(Of Object))(StringComparer.OrdinalIgnoreCase)

            ' The filter runs per item while the dictionary grows, so a name already loaded is not
            ' loaded again.
            For Each lookupItem In config.LookupItems(manager).Where(Function(x) Not current.ContainsKey(x.StaticDataCollectionName))
                ' The value can be Nothing when no matching property exists or its value is not an
                ' IEnumerable(Of Object); the key is still added, so later lookups by that name
                ' get Nothing.
                current.Add(lookupItem.StaticDataCollectionName, FindStaticDataCollection(lookupItem, dataManager))
            Next

            Return current
        End Function

        ''' <summary>
        ''' Finds a property, including an indexed one, by name and exact parameter types. Returns
        ''' True whenever the property exists, even when its value is Nothing or not an
        ''' IEnumerable(Of Object); in that case staticDataCollection is set to Nothing.
        ''' </summary>
        Private Function TryLoadStaticDataCollection(name As String, dataManager As Object, argTypes As Type(), args As Object(),
                                                    ByRef staticDataCollection As IEnumerable(Of Object)) As Boolean
            Dim current As Reflection.PropertyInfo = dataManager?.GetType()?.GetProperty(name, argTypes)

            staticDataCollection = TryCast(current?.GetValue(dataManager, args), IEnumerable(Of Object))
            Return current IsNot Nothing
        End Function

        ''' <summary>
        ''' Tries signatures in a fixed order: no index, one Boolean, one String, Boolean plus
        ''' configuration, then Boolean plus configuration plus SystemData. The first one the data
        ''' object exposes wins, even if its value is Nothing. The argument arrays hold only Nothing
        ''' entries. Any exception from reflection or the getter is swallowed, and whatever
        ''' staticDataCollection held at that point is returned.
        ''' </summary>
        Protected Function FindStaticDataCollection(item As Objects.LookupItem, dataManager As Object) As IEnumerable(Of Object)
            Dim staticDataCollection As IEnumerable(Of Object) = Nothing

            Try
                Dim methodName = item.StaticDataCollectionName
                If TryLoadStaticDataCollection(methodName, dataManager, {}, Nothing, staticDataCollection) Then Return staticDataCollection
                If TryLoadStaticDataCollection(methodName, dataManager, {GetType(Boolean)}, New Object(0) {}, staticDataCollection) Then Return staticDataCollection
                If TryLoadStaticDataCollection(methodName, dataManager, {GetType(String)}, New Object(0) {}, staticDataCollection) Then Return staticDataCollection
                If TryLoadStaticDataCollection(methodName, dataManager, {GetType(Boolean), GetType(Global.Diamond.Common.StaticDataManager.Objects.StaticDataConfiguration)}, New Object(1) {}, staticDataCollection) Then Return staticDataCollection
                TryLoadStaticDataCollection(methodName, dataManager, {GetType(Boolean), GetType(Global.Diamond.Common.StaticDataManager.Objects.StaticDataConfiguration), GetType(SystemData)}, New Object(2) {}, staticDataCollection)
            Catch
            End Try
            Return staticDataCollection
        End Function

        ''' <summary>
        ''' Pairs an element with its parsed integer so the filter and the cache key share one
        ''' parse.
        ''' </summary>
        Private Class NodeValue
            Public Node As XElement
            Public Id As Integer
        End Class

        ''' <summary>
        ''' Gives -1 for a missing node or text that is not a whole number; for example, "12" gives
        ''' 12 and "abc" gives -1.
        ''' </summary>
        Private Function GetIntegerValue(node As XElement) As Integer
            Dim value As Integer = -1

            Return If(Integer.TryParse(node?.Value, value), value, -1)
        End Function

        ''' <summary>
        ''' Adds attributes to each element named by item.XMLFieldName whose content is a positive
        ''' id, fetching the object through lookupFunc on the services instance.
        ''' </summary>
        Protected Sub ResolveNonStaticData(doc As XDocument, item As Objects.LookupItem, s As IStaticDataResolverSupport, lookupFunc As Func(Of IStaticDataResolverSupport, Integer, Object), _
                                           ns As XNamespace)
            If item Is Nothing OrElse doc Is Nothing OrElse s Is Nothing OrElse lookupFunc Is Nothing Then Return

            ' The cache lasts for one call, so an id that resolves is fetched once per item. A
            ' Nothing result is not cached, so an unknown id is looked up again at each
            ' occurrence.
            Dim valueCache As New Dictionary(Of String, Object)

            For Each nv In doc.Descendants(ns + item.XMLFieldName) _
                                .Select(Function(n) New NodeValue With {.Node = n, .Id = GetIntegerValue(n)}) _
                                .Where(Function(n) n.Id > 0)

                ' The key joins category and id with a dot, so equal ids from different categories
                ' do not collide.
                Dim key = item.NonstaticCategoryId.ToString() + "." + nv.Id.ToString()
                Dim value As Object = Nothing
                If Not valueCache.TryGetValue(key, value) Then
                    value = lookupFunc(s, nv.Id)
                    If value IsNot Nothing Then valueCache.Add(key, value)
                End If

                ' When value is Nothing, SetAttributeValues does nothing and the element keeps its
                ' current attributes.
                SetAttributeValues(nv.Node, value, item)
            Next
        End Sub

        ''' <summary>
        ''' Returns Nothing for a missing object or name; otherwise the lookup goes to the shared
        ''' property cache, keyed by the object's runtime type.
        ''' </summary>
        Private Function GetPropertyInfo(obj As Object, propertyName As String) As ExtendedMemberInfo
            If obj Is Nothing OrElse propertyName Is Nothing Then Return Nothing

            Return Global.Diamond.Common.Objects.Cache.Property(obj.GetType(), propertyName)
        End Function

        ''' <summary>
        ''' CStr turns numbers and other convertible values into strings; a missing property info,
        ''' getter or value gives an empty string.
        ''' </summary>
        Private Function GetPropertyValue(obj As Object, propInfo As ExtendedMemberInfo) As String
            Return If(CStr(propInfo?.Getter?.Invoke(obj)), String.Empty)
        End Function

        ''' <summary>
        ''' Writes one attribute per subitem, named by XMLName or by FieldName when XMLName is
        ''' empty. Subitems the object has no property for are skipped, and SetAttributeValue
        ''' replaces an attribute that already exists.
        ''' </summary>
        Private Sub SetAttributeValues(node As XElement, obj As Object, item As Objects.LookupItem)
            If obj Is Nothing Then Return

            For Each si In item.Subitems
                Dim propInfo = GetPropertyInfo(obj, si.FieldName)
                If propInfo Is Nothing Then Continue For

                node.SetAttributeValue(If(String.IsNullOrEmpty(si.XMLName), si.FieldName, si.XMLName),
                                       GetPropertyValue(obj, propInfo))
            Next
        End Sub

        ''' <summary>
        ''' Returns the collection members whose key property, as a string, equals key exactly,
        ''' caching the list per distinct key in values. An empty or Nothing key gives Nothing,
        ''' which the caller treats as no match.
        ''' </summary>
        Private Function GetStaticDataItems(key As String, values As Dictionary(Of String, IEnumerable(Of Object)),
                                            staticDataCollection As IEnumerable(Of Object), p As ExtendedMemberInfo) _
                                            As IEnumerable(Of Object)
            If (key?.Length).GetValueOrDefault() = 0 Then Return Nothing

            Dim current As IEnumerable(Of Object) = Nothing

            If Not values.TryGetValue(key, current) Then
                ' Only the filter over the shared collection runs under the lock, and ToList
                ' materialises it there so no deferred query runs later outside it.
                SyncLock FilterSyncLock
                    current = staticDataCollection.Where(Function(x) GetPropertyValue(x, p) = key).ToList()
                End SyncLock

                values.Add(key, current)
            End If

            Return current
        End Function

        ''' <summary>
        ''' For each element named item.XMLFieldName under rootNode, finds static items whose
        ''' FieldName value equals the element text, narrows them by sibling keys, and writes the
        ''' first remaining item's subitem properties as attributes.
        ''' </summary>
        Protected Sub PullFromStaticDataManager(rootNode As XElement, item As Objects.LookupItem, staticDataCollection As IEnumerable(Of Object), 
                                                ns As XNamespace)
            If rootNode Is Nothing OrElse item Is Nothing Then Return

            Try
                ' The key property is taken from the first item's runtime type and used for every
                ' item; an empty or Nothing collection yields no property, so the item is skipped.
                Dim p = GetPropertyInfo(If(staticDataCollection IsNot Nothing, staticDataCollection.FirstOrDefault(), Nothing), item.FieldName)

                If p Is Nothing Then Return
                ' Ordinal comparison here, unlike the case-insensitive collection names, so
                ' element texts that differ only in case are filtered and cached separately.
                Dim filterCache As New Dictionary(Of String, IEnumerable(Of Object))(StringComparer.Ordinal)
                'For each node in claim xml with name spacified in config object
                For Each n In rootNode.Descendants(ns + item.XMLFieldName)
                    Dim strValue = n?.Value

                    ' Get static data sub-collection to satisfy conditions that can be used to uniquely identify the static item
                    Dim items = GetStaticDataItems(strValue, filterCache, staticDataCollection, p)
                    If (items?.Count()).GetValueOrDefault() = 0 Then Continue For

                    'Get the parent node and satisfy the condition based on this parent node.
                    Dim parentNode = n.Parent
                    ' Sibling keys are other children of the same parent. Each one present narrows
                    ' the matches to items whose same-named property equals its text; a sibling
                    ' missing from the parent is ignored rather than treated as a mismatch. For
                    ' example, if the element text matches three items and one sibling's text
                    ' matches only one of them, that one remains.
                    If parentNode IsNot Nothing AndAlso item.SiblingKeys.Count > 0 Then
                        For Each sk In item.SiblingKeys
                            strValue = parentNode.Elements(ns + sk.FieldName).FirstOrDefault()?.Value

                            If strValue IsNot Nothing Then
                                items = items.Where(Function(x) GetPropertyValue(x, GetPropertyInfo(x, sk.FieldName)) = strValue).ToList()
                                ' Once nothing is left, no later key can restore a match, so the
                                ' loop stops and SetAttributeValues receives Nothing.
                                If items.Count = 0 Then Exit For
                            End If
                        Next
                    End If

                    ' When several items still match, the first in collection order is used.
                    SetAttributeValues(n, items.FirstOrDefault(), item)
                Next
            Catch ex As Exception
                ' Any failure, including one from a property getter, is wrapped with the field and
                ' collection names, and the inner exception keeps the cause.
                Throw New InvalidOperationException(String.Format("Failed to access field {0} in static data collection {1}.",
                        item.FieldName, item.StaticDataCollectionName), ex)
            End Try
        End Sub

#End Region

    End Class

End Namespace
