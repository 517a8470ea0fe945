' Makes DataContractSerializer write every data member of IInsObject types even when it holds its
' default value. GetDataContractType swaps each such type for a mirror type built at runtime with
' Reflection.Emit. The mirror keeps the original's attributes and data-member fields, but drops
' EmitDefaultValue, so the attribute's default of true applies. GetObjectToSerialize copies an
' original into its mirror when writing, and GetDeserializedObject copies a mirror back into the
' original type when reading. Both copy methods act only on types already recorded in the shared
' static dictionary, which only GetDataContractType and its helpers fill, so a type must be mapped
' before its values are converted.
Option Strict On

Imports System.Reflection
Imports System.Reflection.Emit
Imports System.Runtime.Serialization
Imports System.Threading
Imports Diamond.Common.Enums

Namespace Objects
    ''' <summary>
    ''' Acts as the serializer's surrogate: InsObjectFlags travels as Integer, IInsObject types
    ''' travel as their emitted mirrors, and every other type passes through unchanged.
    ''' </summary>
    Public Class InsObjectEmitDefaultValueDataContractSurrogate
        Implements System.Runtime.Serialization.IDataContractSurrogate

        ''' <summary>
        ''' Maps an original type's full name to its generated type. It is only written inside
        ''' DoGetOrCreateEmitDefaultValueTrueTypes, whose callers all hold
        ''' emitDefaultValueTrueTypes_SyncLock. Reads take no lock, so the dictionary is a
        ''' concurrent one.
        ''' </summary>
        Private Shared ReadOnly emitDefaultValueTrueTypes As New System.Collections.Concurrent.ConcurrentDictionary(Of String, Type)()
        ''' <summary>
        ''' Dynamic assembly that holds every mirror type. It lives for the application domain, so
        ''' mirrors are built once and reused.
        ''' </summary>
        Private Shared ReadOnly emitDefaultValueTrueAssemblyBuilder As AssemblyBuilder
        ''' <summary>
        ''' Used only by the static constructor.
        ''' </summary>
        Private Shared ReadOnly emitDefaultValueTrueAssemblyBuilder_SyncLock As New Object()
        ''' <summary>
        ''' Module in which DoGetOrCreateEmitDefaultValueTrueTypes defines and looks up mirror types
        ''' by name.
        ''' </summary>
        Private Shared ReadOnly emitDefaultValueTrueModuleBuilder As ModuleBuilder
        ''' <summary>
        ''' Serializes mirror generation so that two threads cannot define the same type name in the
        ''' module at once.
        ''' </summary>
        Private Shared ReadOnly emitDefaultValueTrueTypes_SyncLock As New Object()

        ''' <summary>
        ''' Creates the assembly and module before any member can use them. Shared constructors run
        ''' once per domain, so the checks inside only repeat that guarantee.
        ''' </summary>
        Shared Sub New()
            If emitDefaultValueTrueAssemblyBuilder Is Nothing Then
                SyncLock emitDefaultValueTrueAssemblyBuilder_SyncLock
                    If emitDefaultValueTrueAssemblyBuilder Is Nothing Then
                        Dim assemblyName = New AssemblyName("InsObjectEmitDefaultValueTrue")
                        ' Run access means the assembly can be executed in memory but not saved.
                        emitDefaultValueTrueAssemblyBuilder = Thread.GetDomain().DefineDynamicAssembly(assemblyName, AssemblyBuilderAccess.Run)
                        emitDefaultValueTrueModuleBuilder = emitDefaultValueTrueAssemblyBuilder.DefineDynamicModule(assemblyName.Name)
                    End If
                End SyncLock
            End If
        End Sub

        ''' <summary>
        ''' Called by the serializer for each type it meets. For example, an IInsObject class named
        ''' Order is replaced by a generated type carrying the same data-member fields.
        ''' </summary>
        Public Function GetDataContractType(ByVal type As System.Type) As System.Type Implements System.Runtime.Serialization.IDataContractSurrogate.GetDataContractType
            If type Is GetType(InsObjectFlags) Then
                Return GetType(Integer)
            ElseIf GetType(Interfaces.IInsObject).IsAssignableFrom(type) Then
                Return GetOrCreateEmitDefaultValueTrueTypes(type)
            Else
                ' Other types, such as generic collections, are returned unchanged. Their
                ' IInsObject type arguments and nested types are still generated, so that the copy
                ' methods find them in the dictionary later.
                EnsureGenericArgumentsAndNestedTypesMapped(type, False)
                Return type
            End If
        End Function

        ''' <summary>
        ''' Maps generic arguments and nested types first, outside the lock, and then the type
        ''' itself. Each of those steps takes the lock separately.
        ''' </summary>
        Private Shared Function GetOrCreateEmitDefaultValueTrueTypes(ByVal objType As System.Type) As Type
            EnsureGenericArgumentsAndNestedTypesMapped(objType, False)

            ' Lock-free fast path for types that are already generated. Entries are never removed,
            ' so a key found here stays valid.
            If EmitDefaultValueTrueTypeAlreadyGenerated(objType) Then Return emitDefaultValueTrueTypes(Cache.FullName(objType))

            SyncLock emitDefaultValueTrueTypes_SyncLock
                Return DoGetOrCreateEmitDefaultValueTrueTypes(objType)
            End SyncLock
        End Function

        ''' <summary>
        ''' alreadyInSyncLock picks the route for each inner type. With True, the caller already
        ''' holds the generation lock and DoGetOrCreate is called directly. With False, each inner
        ''' type goes through GetOrCreate, which takes the lock itself.
        ''' </summary>
        Private Shared Sub EnsureGenericArgumentsAndNestedTypesMapped(ByVal objType As Type, ByVal alreadyInSyncLock As Boolean)
            If objType.IsGenericType Then
                Dim innerTypes = Cache.GenericArguments(objType)

                For Each innerType In innerTypes
                    If alreadyInSyncLock Then
                        DoGetOrCreateEmitDefaultValueTrueTypes(innerType)
                    Else
                        GetOrCreateEmitDefaultValueTrueTypes(innerType)
                    End If
                Next
            End If

            ' Walks nested types depth first, so a nested type's own nested types and generic
            ' arguments are mapped before the nested type.
            For Each nestedType In Cache.NestedTypes(objType)
                EnsureGenericArgumentsAndNestedTypesMapped(nestedType, alreadyInSyncLock)

                If alreadyInSyncLock Then
                    DoGetOrCreateEmitDefaultValueTrueTypes(nestedType)
                Else
                    GetOrCreateEmitDefaultValueTrueTypes(nestedType)
                End If
            Next
        End Sub

        Private Shared Function EmitDefaultValueTrueTypeAlreadyGenerated(ByVal objType As System.Type) As Boolean
            Return emitDefaultValueTrueTypes.ContainsKey(Cache.FullName(objType))
        End Function

        ''' <summary>
        ''' Builds one mirror type while the caller holds the generation lock. Any IInsObject field
        ''' types are mirrored recursively within the same lock.
        ''' </summary>
        Private Shared Function DoGetOrCreateEmitDefaultValueTrueTypes(ByVal objType As System.Type) As Type
            Dim fullName = Cache.FullName(objType)

            Dim existing As Type = Nothing

            ' Re-checks the dictionary, since another thread may have finished this type while the
            ' current one waited for the lock.
            If emitDefaultValueTrueTypes.TryGetValue(fullName, existing) Then
                Return existing
            End If

            Dim attr = Cache.DataContractAttributeData(objType)

            ' Types without a DataContract attribute are not mirrored and not recorded. The caller
            ' gets the original type back, and the copy methods leave such values unchanged.
            If attr Is Nothing Then Return objType

            ' For a full name such as A.B.Order, the mirror is named EmitTrueInsObject.ABOrder. A
            ' generic name such as A.B.Box`1 also loses its backtick and becomes ABBox1.
            Dim fullModifiedClassName = fullName.Replace(".", String.Empty)

            If objType.IsGenericType Then fullModifiedClassName = fullModifiedClassName.Replace("`", String.Empty)

            Dim fullModifiedEmitTypeName = String.Format("EmitTrueInsObject.{0}", fullModifiedClassName)

            ' If the module already holds a type of this name, that type is returned without being
            ' added to the dictionary.
            Dim existingEmitTrueType = emitDefaultValueTrueModuleBuilder.GetType(fullModifiedEmitTypeName)

            If existingEmitTrueType IsNot Nothing Then Return existingEmitTrueType

            Dim typeBuilder = emitDefaultValueTrueModuleBuilder.DefineType(fullModifiedEmitTypeName, TypeAttributes.Public Or TypeAttributes.Serializable)

            ' Handle generics
            If objType.IsGenericType AndAlso objType.ContainsGenericParameters Then
                ' For open generic types, the mirror gets generic parameters with the same names
                ' as the original's parameters.
                Dim genericParameters = objType.GetGenericArguments()

                Dim parameterNames = genericParameters.Select(Function(x) x.Name).ToArray()

                Dim generics = typeBuilder.DefineGenericParameters(parameterNames)
            End If

            'save back the type attributes
            For Each attrData In Cache.CustomAttributesData(objType)
                Dim attrBuilder As CustomAttributeBuilder = Nothing

                ' DataContract is rebuilt by a separate helper so that the mirror keeps the
                ' original contract name. Every other attribute is copied as it is.
                If attrData.Constructor?.DeclaringType Is GetType(DataContractAttribute) Then
                    attrBuilder = DataContractToAttributeBuilder(attrData, objType)
                Else
                    attrBuilder = ToAttributeBuilder(attrData)
                End If

                typeBuilder.SetCustomAttribute(attrBuilder)
            Next

            ' save back the proper values of the fields
            For Each info As ExtendedMemberInfo In Cache.DataMemberFields(objType)
                Dim dataMemberAttr = Cache.DataMemberAttributeData(info)
                ' Copies each DataMember attribute without its EmitDefaultValue argument, which
                ' leaves the property at its default of true. This is the change the whole mirror
                ' exists for.
                Dim attrBuilder = ToAttributeBuilder(dataMemberAttr, NameOf(DataMemberAttribute.EmitDefaultValue))

                Dim fieldType = info.FieldType
                Dim originalModifiedFieldType = fieldType

                ' Field types whose names contain Youth keep their original type even when they
                ' implement IInsObject. Every other IInsObject field type is swapped for its
                ' mirror.
                If fieldType.Name.Contains("Youth") = False AndAlso GetType(Interfaces.IInsObject).IsAssignableFrom(fieldType) Then
                    Dim originalFieldType = fieldType

                    ' The generation lock is already held here, so inner types are mapped with the
                    ' in-lock route.
                    EnsureGenericArgumentsAndNestedTypesMapped(fieldType, True)
                    fieldType = DoGetOrCreateEmitDefaultValueTrueTypes(fieldType)

                    ' When the field's mirror is an open generic definition, it is closed over the
                    ' original field type's own type arguments. For a field of type Box(Of
                    ' Integer), that gives the Box mirror closed over Integer.
                    If fieldType.IsGenericType AndAlso fieldType.IsGenericTypeDefinition Then
                        fieldType = fieldType.MakeGenericType(originalFieldType.GetGenericArguments())
                    End If
                End If

                ' Replaces only the access bits with Public and keeps the other flags. For
                ' example, Private Or InitOnly (0x21) becomes Public Or InitOnly (0x26).
                Dim attributes = (info.FieldAttributes And (Not FieldAttributes.FieldAccessMask)) Or FieldAttributes.Public

                ' Matches GetDataContractType, where InsObjectFlags is stored as Integer.
                If fieldType Is GetType(InsObjectFlags) Then
                    fieldType = GetType(Integer)
                End If

                Dim modifiedField = typeBuilder.DefineField(info.Name, fieldType, info.GetRequiredCustomModifiers, info.GetOptionalCustomModifiers, attributes)

                modifiedField.SetCustomAttribute(attrBuilder)
            Next

            ' CreateType finalizes the type. Only after that is it recorded, keyed by the original
            ' full name, which is the key both copy methods look up.
            Dim finishedType = typeBuilder.CreateType()

            emitDefaultValueTrueTypes(fullName) = finishedType

            Return finishedType
        End Function

        ''' <summary>
        ''' Copies a DataContract attribute. If the original gave no Name, the original type's
        ''' simple name is added, so the contract name does not become the generated class name.
        ''' </summary>
        Private Shared Function DataContractToAttributeBuilder(ByVal data As CustomAttributeData, ByVal originalTypeWithAttributes As Type) As CustomAttributeBuilder
            Dim constructorArgs As New List(Of Object)()

            'Constructor args
            For Each arg In data.ConstructorArguments
                ' Array constructor arguments arrive as read-only collections of typed arguments.
                ' They must be turned back into a typed array of the element type before
                ' CustomAttributeBuilder will accept them.
                If arg.ArgumentType.IsArray Then
                    Dim argsAsArray = TryCast(arg.Value, System.Collections.ObjectModel.ReadOnlyCollection(Of CustomAttributeTypedArgument))

                    If argsAsArray IsNot Nothing Then
                        Dim valueArray = Array.CreateInstance(arg.ArgumentType.GetElementType(), argsAsArray.Count)

                        For k = 0 To argsAsArray.Count - 1
                            valueArray.SetValue(argsAsArray(k).Value, k)
                        Next

                        constructorArgs.Add(valueArray)
                    Else
                        constructorArgs.Add(arg.Value)
                    End If
                Else
                    constructorArgs.Add(arg.Value)
                End If
            Next

            ' Named args
            Dim propertyArgs As New List(Of PropertyInfo)()
            Dim propertyArgValues As New List(Of Object)()
            Dim fieldArgs As New List(Of FieldInfo)()
            Dim fieldArgValues As New List(Of Object)()

            Dim nameWasProvided = False

            For Each arg In data.NamedArguments
                Dim field = TryCast(arg.MemberInfo, FieldInfo)
                Dim prop = TryCast(arg.MemberInfo, PropertyInfo)

                ' Any explicit Name counts, even an empty one, and then the fallback below is
                ' skipped.
                If arg.MemberInfo.Name = NameOf(DataContractAttribute.Name) Then
                    nameWasProvided = True
                End If

                If field IsNot Nothing Then
                    fieldArgs.Add(field)
                    fieldArgValues.Add(arg.TypedValue.Value)
                ElseIf prop IsNot Nothing Then
                    propertyArgs.Add(prop)
                    propertyArgValues.Add(arg.TypedValue.Value)
                End If
            Next

            ' Name is set through the DataContractAttribute.Name property, looked up through
            ' Cache.
            If Not nameWasProvided Then
                Dim nameProp = Cache.Property(GetType(DataContractAttribute), NameOf(DataContractAttribute.Name))
                If nameProp?.PropertyInfo IsNot Nothing Then
                    propertyArgs.Add(nameProp.PropertyInfo)
                    propertyArgValues.Add(originalTypeWithAttributes.Name)
                End If
            End If

            Return New CustomAttributeBuilder(data.Constructor, constructorArgs.ToArray, propertyArgs.ToArray, propertyArgValues.ToArray, fieldArgs.ToArray, fieldArgValues.ToArray)
        End Function

        ''' <summary>
        ''' Rebuilds an attribute from its reflection data. Named arguments whose member names
        ''' appear in excludedNamedArguments are dropped, and everything else is copied, with array
        ''' arguments expanded as in DataContractToAttributeBuilder.
        ''' </summary>
        Private Shared Function ToAttributeBuilder(ByVal data As CustomAttributeData, ParamArray excludedNamedArguments As String()) As CustomAttributeBuilder
            Dim constructorArgs As New List(Of Object)()

            'Constructor args
            For Each arg In data.ConstructorArguments
                If arg.ArgumentType.IsArray Then
                    Dim argsAsArray = TryCast(arg.Value, System.Collections.ObjectModel.ReadOnlyCollection(Of CustomAttributeTypedArgument))

                    If argsAsArray IsNot Nothing Then
                        Dim valueArray = Array.CreateInstance(arg.ArgumentType.GetElementType(), argsAsArray.Count)

                        For k = 0 To argsAsArray.Count - 1
                            valueArray.SetValue(argsAsArray(k).Value, k)
                        Next

                        constructorArgs.Add(valueArray)
                    Else
                        constructorArgs.Add(arg.Value)
                    End If
                Else
                    constructorArgs.Add(arg.Value)
                End If
            Next

            ' Named args
            Dim propertyArgs As New List(Of PropertyInfo)()
            Dim propertyArgValues As New List(Of Object)()
            Dim fieldArgs As New List(Of FieldInfo)()
            Dim fieldArgValues As New List(Of Object)()

            ' Named arguments are split between fields and properties, because
            ' CustomAttributeBuilder takes them in separate arrays.
            For Each arg In data.NamedArguments.Where(Function(x) Not excludedNamedArguments.Contains(x.MemberInfo.Name))
                Dim field = TryCast(arg.MemberInfo, FieldInfo)
                Dim prop = TryCast(arg.MemberInfo, PropertyInfo)

                If field IsNot Nothing Then
                    fieldArgs.Add(field)
                    fieldArgValues.Add(arg.TypedValue.Value)
                ElseIf prop IsNot Nothing Then
                    propertyArgs.Add(prop)
                    propertyArgValues.Add(arg.TypedValue.Value)
                End If
            Next

            Return New CustomAttributeBuilder(data.Constructor, constructorArgs.ToArray, propertyArgs.ToArray, propertyArgValues.ToArray, fieldArgs.ToArray, fieldArgValues.ToArray)
        End Function

        ''' <summary>
        ''' Reverse of GetObjectToSerialize. The serializer hands over a mirror instance and the
        ''' original targetType, and a new original instance is filled by matching field names.
        ''' </summary>
        Public Function GetDeserializedObject(ByVal obj As Object, ByVal targetType As System.Type) As Object Implements System.Runtime.Serialization.IDataContractSurrogate.GetDeserializedObject
            Dim sourceType = obj.GetType()

            If targetType Is GetType(InsObjectFlags) Then
                ' Turns the integer written for InsObjectFlags back into the enum.
                Return [Enum].ToObject(targetType, obj)
            ElseIf GetType(Interfaces.IInsObject).IsAssignableFrom(targetType) Then
                ' Only target types that have a mirror need conversion. Anything else is returned
                ' as it came.
                If emitDefaultValueTrueTypes.ContainsKey(Cache.FullName(targetType)) Then
                    Dim newObj = Activator.CreateInstance(targetType)

                    For Each info In Cache.Fields(sourceType)
                        ' Each of the mirror's fields is matched with the target's field of the
                        ' same name. Fields whose target type is itself mirrored are converted
                        ' recursively, and null values stay null.
                        Dim sameField = Cache.Field(targetType, info.Name)

                        'Nested objects are serialized even though they do not have data contracts
                        If emitDefaultValueTrueTypes.ContainsKey(Cache.FullName(sameField.FieldType)) Then
                            Dim fieldValue = info.Getter.Invoke(obj)
                            Dim obj2 = If(fieldValue Is Nothing, Nothing, GetDeserializedObject(fieldValue, sameField.FieldType))
                            sameField.Setter.Invoke(newObj, obj2)
                        Else
                            sameField.Setter.Invoke(newObj, info.Getter.Invoke(obj))
                        End If
                    Next

                    Return newObj
                Else
                    Return obj
                End If
            Else
                Return obj
            End If
        End Function

        ''' <summary>
        ''' Serializer-side copy. sourceType is the original IInsObject type and targetType is the
        ''' mirror chosen by GetDataContractType.
        ''' </summary>
        Public Function GetObjectToSerialize(ByVal obj As Object, ByVal targetType As System.Type) As Object Implements System.Runtime.Serialization.IDataContractSurrogate.GetObjectToSerialize
            Dim sourceType = obj.GetType()

            If sourceType Is GetType(InsObjectFlags) Then
                ' InsObjectFlags is written as its Int32 value.
                Return Convert.ToInt32(obj)
            ElseIf GetType(Interfaces.IInsObject).IsAssignableFrom(sourceType) Then
                If emitDefaultValueTrueTypes.ContainsKey(Cache.FullName(sourceType)) Then
                    ' Iterates the mirror's fields, so only data-member fields are copied. Each
                    ' one takes the value of the original's field with the same name.
                    Dim newObj = Activator.CreateInstance(targetType)

                    For Each info In Cache.Fields(targetType)
                        'Save value to new object
                        Dim sameField = Cache.Field(sourceType, info.Name)

                        'Nested objects are serialized even though they do not have data contracts
                        Dim serializeAsType As Type = Nothing
                        ' A field whose original type is mirrored is converted recursively into
                        ' the mirror type held in the dictionary. A null value is set as null
                        ' without recursing.
                        If emitDefaultValueTrueTypes.TryGetValue(Cache.FullName(sameField.FieldType), serializeAsType) Then
                            Try
                                Dim fieldValue = Cache.Field(sourceType, sameField.Name).Getter.Invoke(obj)
                                Dim obj2 = If(fieldValue Is Nothing, Nothing, GetObjectToSerialize(fieldValue, serializeAsType))
                                info.Setter.Invoke(newObj, obj2)
                            Catch ex As Exception
                                Throw
                            End Try
                        Else
                            info.Setter.Invoke(newObj, sameField.Getter.Invoke(obj))
                        End If
                    Next

                    Return newObj
                Else
                    Return obj
                End If
            Else
                Return obj
            End If
        End Function

        ''' <summary>
        ''' This and the remaining interface members are for schema export and import, which this
        ''' surrogate does not support. Each one throws when called.
        ''' </summary>
        Public Sub GetKnownCustomDataTypes(ByVal customDataTypes As System.Collections.ObjectModel.Collection(Of System.Type)) Implements System.Runtime.Serialization.IDataContractSurrogate.GetKnownCustomDataTypes
            Throw New NotImplementedException("Not supported")
        End Sub

        Public Function GetCustomDataToExport(ByVal memberInfo As System.Reflection.MemberInfo, ByVal dataContractType As System.Type) As Object Implements System.Runtime.Serialization.IDataContractSurrogate.GetCustomDataToExport
            Throw New NotImplementedException("Not supported")
        End Function

        Public Function GetCustomDataToExport(ByVal clrType As System.Type, ByVal dataContractType As System.Type) As Object Implements System.Runtime.Serialization.IDataContractSurrogate.GetCustomDataToExport
            Throw New NotImplementedException("Not supported")
        End Function

        Public Function GetReferencedTypeOnImport(ByVal typeName As String, ByVal typeNamespace As String, ByVal customData As Object) As System.Type Implements System.Runtime.Serialization.IDataContractSurrogate.GetReferencedTypeOnImport
            Throw New NotImplementedException("Not supported")
        End Function

        Public Function ProcessImportedType(ByVal typeDeclaration As System.CodeDom.CodeTypeDeclaration, ByVal compileUnit As System.CodeDom.CodeCompileUnit) As System.CodeDom.CodeTypeDeclaration Implements System.Runtime.Serialization.IDataContractSurrogate.ProcessImportedType
            Throw New NotImplementedException("Not supported")
        End Function
    End Class
End Namespace
