' Caches reflection lookups so that repeated queries about a Type or an ExtendedMemberInfo do not
' re-run reflection. Fields and properties are stored in ConcurrentDictionary maps keyed by Type,
' and each map's value is a case-insensitive name lookup that GetOrAdd builds on first use. Every
' other lookup goes through a TypeCache that is given a factory lambda, which computes the value
' from its key. Some caches build on others: the data-contract and data-member lookups read the
' custom-attribute-data caches, and the data-member field list reads Fields. Name lookups try
' fields before properties.
Imports System.Reflection
Imports System.Runtime.Serialization

Namespace Objects
Public Class Cache
	''' <summary>
	''' Static is absent, so only instance members are returned. IgnoreCase only affects lookups by
	''' name, not the members that GetFields and GetProperties enumerate.
	''' </summary>
	Private Const AllBindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase
	''' <summary>
	''' Each value is a name map using OrdinalIgnoreCase, exposed to callers as IReadOnlyDictionary.
	''' </summary>
	Private Shared ReadOnly FieldCache As New Concurrent.ConcurrentDictionary(Of Type, Dictionary(Of String, ExtendedMemberInfo))
	Private Shared ReadOnly PropertyCache As New Concurrent.ConcurrentDictionary(Of Type, Dictionary(Of String, ExtendedMemberInfo))
	''' <summary>
	''' A closed generic maps to its definition's name, so List(Of Integer) yields
	''' "System.Collections.Generic.List`1" rather than a name carrying the type argument.
	''' </summary>
	Private Shared ReadOnly FullNameCache As New TypeCache(Of Type, String)(Function(t As Type) (If(t.IsGenericType AndAlso Not t.IsGenericTypeDefinition, t.GetGenericTypeDefinition, t).FullName))
	Private Shared ReadOnly TypeCustomAttributesDataCache As New TypeCache(Of Type, IList(Of CustomAttributeData))(Function(t As Type) t.GetCustomAttributesData)
	Private Shared ReadOnly MemberCustomAttributesDataCache As New TypeCache(Of ExtendedMemberInfo, IList(Of CustomAttributeData))(Function(m As ExtendedMemberInfo) m.MemberInfo.GetCustomAttributesData)
	''' <summary>
	''' Matches on the attribute constructor's declaring type, so no attribute instance is created.
	''' Returns Nothing when the type has no DataContractAttribute.
	''' </summary>
	Private Shared ReadOnly DataContractAttributeDataCache As New TypeCache(Of Type, CustomAttributeData)(Function(t As Type) TypeCustomAttributesDataCache.Get(t).Where(Function(x) (x.Constructor?.DeclaringType Is GetType(DataContractAttribute))).FirstOrDefault)
	Private Shared ReadOnly DataMemberAttributeDataCache As New TypeCache(Of ExtendedMemberInfo, CustomAttributeData)(Function(m As ExtendedMemberInfo) MemberCustomAttributesDataCache.Get(m).Where(Function(x) (x.Constructor?.DeclaringType Is GetType(DataMemberAttribute))).FirstOrDefault)
	''' <summary>
	''' Keeps fields whose DataMemberAttribute count is exactly 1. The null-conditional chain turns
	''' a missing member or result into 0, so such entries are dropped rather than throwing.
	''' </summary>
	Private Shared ReadOnly DataMemberFieldCache As New TypeCache(Of Type, ExtendedMemberInfo())(Function(t As Type) Fields(t).Where(Function(x) (x?.GetCustomAttributes(GetType(DataMemberAttribute), False)?.Count).GetValueOrDefault = 1).ToArray)
	Private Shared ReadOnly NestedTypeCache As New TypeCache(Of Type, Type())(Function(t As Type) t.GetNestedTypes(AllBindingFlags))
	''' <summary>
	''' Open generic parameters are removed, so the result can be shorter than the declared argument
	''' list. For Dictionary(Of String, T) only String remains, and positions no longer line up with
	''' the declaration.
	''' </summary>
	Private Shared ReadOnly GenericArgumentCache As New TypeCache(Of Type, Type())(Function(t As Type) t.GetGenericArguments.Where(Function(x) (Not x.ContainsGenericParameters)).ToArray)

	''' <summary>
	''' Attribute.GetCustomAttribute searches base types by default. TryCast yields Nothing when the
	''' attribute is absent, so callers test for Nothing instead of catching errors.
	''' </summary>
	Private Shared ReadOnly DataTableAttributeCache As New TypeCache(Of Type, Attributes.DataTableAttribute)(Function(t As Type) TryCast(Attribute.GetCustomAttribute(t, GetType(Attributes.DataTableAttribute)), Attributes.DataTableAttribute))
	Private Shared ReadOnly DataSelectAttributeCache As New TypeCache(Of Type, Attributes.DataSelectAttribute)(Function(t As Type) TryCast(Attribute.GetCustomAttribute(t, GetType(Attributes.DataSelectAttribute)), Attributes.DataSelectAttribute))
	Private Shared ReadOnly IgnoreDuringClearKeysAttributeCache As New TypeCache(Of Type, Attributes.IgnoreDuringClearKeysAttribute)(Function(t As Type) TryCast(Attribute.GetCustomAttribute(t, GetType(Attributes.IgnoreDuringClearKeysAttribute)), Attributes.IgnoreDuringClearKeysAttribute))
	Private Shared ReadOnly EntityAttributeCache As New TypeCache(Of Type, Attributes.EntityAttribute)(Function(t As Type) TryCast(Attribute.GetCustomAttribute(t, GetType(Attributes.EntityAttribute)), Attributes.EntityAttribute))
	Private Shared ReadOnly CoverageAttributeCache As New TypeCache(Of Type, Attributes.CoverageAttribute)(Function(t As Type) TryCast(Attribute.GetCustomAttribute(t, GetType(Attributes.CoverageAttribute)), Attributes.CoverageAttribute))
	Private Shared ReadOnly CoverageCollectionAttributeCache As New TypeCache(Of Type, Attributes.CoverageCollectionAttribute)(Function(t As Type) TryCast(Attribute.GetCustomAttribute(t, GetType(Attributes.CoverageCollectionAttribute)), Attributes.CoverageCollectionAttribute))
	Private Shared ReadOnly AdditionalInterestCollectionAttributeCache As New TypeCache(Of Type, Attributes.AdditionalInterestCollectionAttribute)(Function(t As Type) TryCast(Attribute.GetCustomAttribute(t, GetType(Attributes.AdditionalInterestCollectionAttribute)), Attributes.AdditionalInterestCollectionAttribute))
	Private Shared ReadOnly DataFieldMissingAttributeCache As New TypeCache(Of Type, Attributes.DataFieldMissingAttribute)(Function(t As Type) TryCast(Attribute.GetCustomAttribute(t, GetType(Attributes.DataFieldMissingAttribute)), Attributes.DataFieldMissingAttribute))
	Private Shared ReadOnly PolicyFormAttributeCache As New TypeCache(Of Type, Attributes.PolicyFormAttribute)(Function(t As Type) TryCast(Attribute.GetCustomAttribute(t, GetType(Attributes.PolicyFormAttribute)), Attributes.PolicyFormAttribute))

	Public Shared Function DataTableAttribute(ByVal t As Type) As Attributes.DataTableAttribute
		Return DataTableAttributeCache.Get(t)
	End Function

	Public Shared Function DataSelectAttribute(ByVal t As Type) As Attributes.DataSelectAttribute
		Return DataSelectAttributeCache.Get(t)
	End Function

	Public Shared Function IgnoreDuringClearKeysAttribute(ByVal t As Type) As Attributes.IgnoreDuringClearKeysAttribute
		Return IgnoreDuringClearKeysAttributeCache.Get(t)
	End Function

	Public Shared Function EntityAttribute(ByVal t As Type) As Attributes.EntityAttribute
		Return EntityAttributeCache.Get(t)
	End Function

	Public Shared Function CoverageAttribute(ByVal t As Type) As Attributes.CoverageAttribute
		Return CoverageAttributeCache.Get(t)
	End Function

	Public Shared Function CoverageCollectionAttribute(ByVal t As Type) As Attributes.CoverageCollectionAttribute
		Return CoverageCollectionAttributeCache.Get(t)
	End Function

	Public Shared Function AdditionalInterestCollectionAttribute(ByVal t As Type) As Attributes.AdditionalInterestCollectionAttribute
		Return AdditionalInterestCollectionAttributeCache.Get(t)
	End Function

	Public Shared Function DataFieldMissingAttribute(ByVal t As Type) As Attributes.DataFieldMissingAttribute
		Return DataFieldMissingAttributeCache.Get(t)
	End Function

	Public Shared Function PolicyFormAttribute(ByVal t As Type) As Attributes.PolicyFormAttribute
		Return PolicyFormAttributeCache.Get(t)
	End Function

	Public Shared Function FullName(ByVal t As Type) As String
		Return FullNameCache.Get(t)
	End Function

	Public Shared Function CustomAttributesData(ByVal t As Type) As IList(Of CustomAttributeData)
		Return TypeCustomAttributesDataCache.Get(t)
	End Function

	Public Shared Function DataContractAttributeData(ByVal t As Type) As CustomAttributeData
		Return DataContractAttributeDataCache.Get(t)
	End Function

	Public Shared Function DataMemberAttributeData(ByVal m As ExtendedMemberInfo) As CustomAttributeData
		Return DataMemberAttributeDataCache.Get(m)
	End Function

	Public Shared Function NestedTypes(ByVal t As Type) As Type()
		Return NestedTypeCache.Get(t)
	End Function

	Public Shared Function GenericArguments(ByVal t As Type) As Type()
		Return GenericArgumentCache.Get(t)
	End Function

	''' <summary>
	''' The filtered array is stored per type, so the field scan runs through the cache rather than
	''' on every call.
	''' </summary>
	Public Shared Function DataMemberFields(ByVal t As Type) As IEnumerable(Of ExtendedMemberInfo)
		Return DataMemberFieldCache.Get(t)
	End Function

	Public Shared Function Fields(t As Type) As IEnumerable(Of ExtendedMemberInfo)
		' Returns Nothing rather than an empty sequence when t is Nothing, because AllFields
		' short-circuits on a null type.
		Return AllFields(t)?.Values
	End Function

	Public Shared Function Properties(t As Type) As IEnumerable(Of ExtendedMemberInfo)
		Return AllProperties(t)?.Values
	End Function

	''' <summary>
	''' Fields take priority: if a field and a property share a name, ignoring case, the field is
	''' returned. The result is Nothing when neither exists or when t is Nothing.
	''' </summary>
	Public Shared Function Member(ByVal t As Type, name As String) As ExtendedMemberInfo
		Dim m = Field(t, name)
		If (m Is Nothing) Then m = [Property](t, name)
		Return m
	End Function

	Public Shared Function Field(ByVal t As Type, name As String) As ExtendedMemberInfo
		Dim m As ExtendedMemberInfo = Nothing
		' When t is Nothing, the null-conditional call skips TryGetValue and m stays Nothing.
		' Names match case-insensitively through the map's comparer.
		Cache.AllFields(t)?.TryGetValue(name, m)
		Return m
	End Function

	Public Shared Function [Property](ByVal t As Type, name As String) As ExtendedMemberInfo
		Dim m As ExtendedMemberInfo = Nothing
		Cache.AllProperties(t)?.TryGetValue(name, m)
		Return m
	End Function

	Public Shared Function AllFields(ByVal t As Type) As IReadOnlyDictionary(Of String, ExtendedMemberInfo)
		' Guarding here keeps a null key out of GetOrAdd, which rejects null keys, and gives every
		' caller a Nothing result.
		If (t Is Nothing) Then
			Return Nothing
		End If

		' Under concurrent first access, GetOrAdd may run this factory more than once, but only
		' one map is stored and returned to every caller. The factory must therefore stay free of
		' side effects.
		Return Cache.FieldCache.GetOrAdd(t, Function(x)
			Dim map As New Dictionary(Of String, ExtendedMemberInfo)(StringComparer.OrdinalIgnoreCase)
			For Each memberInfo In x.GetFields(Cache.AllBindingFlags).Select(Function(y) (New ExtendedMemberInfo(y)))
				Dim existing As ExtendedMemberInfo = Nothing
				' Names that collide under the case-insensitive comparer, such as "value" and
				' "Value", keep whichever GetFields returned first. The later one is silently
				' dropped instead of causing Add to throw.
				If Not map.TryGetValue(memberInfo.Name, existing) Then
					map.Add(memberInfo.Name, memberInfo)
				End If
			Next
			Return map
		End Function)
	End Function

	Public Shared Function AllProperties(ByVal t As Type) As IReadOnlyDictionary(Of String, ExtendedMemberInfo)
		If (t Is Nothing) Then
			Return Nothing
		End If

		' Built the same way as the field map, so the same null, concurrency and duplicate-name
		' rules apply.
		Return Cache.PropertyCache.GetOrAdd(t, Function(x)
			Dim map As New Dictionary(Of String, ExtendedMemberInfo)(StringComparer.OrdinalIgnoreCase)
			' Indexed properties are excluded because they need arguments to read. The map
			' therefore holds only parameterless properties, and a type's default indexer is never
			' found by name.
			For Each memberInfo In x.GetProperties(Cache.AllBindingFlags).Where(Function(y) (y.GetIndexParameters.Count = 0)).Select(Function(y) (New ExtendedMemberInfo(y)))
				Dim existing As ExtendedMemberInfo = Nothing
				' When an inherited property has the same name as a redeclared or hiding property,
				' only the first one GetProperties yields is kept.
				If Not map.TryGetValue(memberInfo.Name, existing) Then
					map.Add(memberInfo.Name, memberInfo)
				End If
			Next
			Return map
		End Function)
	End Function

End Class
End Namespace
