Imports System.Reflection
Imports System.Reflection.Emit
Imports Diamond.Common.Attributes
Imports Diamond.Common.Diagnostics

Namespace Objects
    ''' <summary>
    ''' A class to consolidate FieldInfo and PropertyInfo classes and provide
    ''' common features and interfaces to make working with them easier.
    ''' </summary>
    Public Class ExtendedMemberInfo
        ''' <summary>
        ''' The member name.
        ''' </summary>
        Public ReadOnly Name As String
        ''' <summary>
        ''' Whether this member is public.
        ''' property has a public getter or setter
        ''' OR field is public
        ''' </summary>
        Public ReadOnly IsPublic As Boolean
        ''' <summary>
        ''' Whether this member info represents a field.
        ''' </summary>
        Public ReadOnly IsField As Boolean
        ''' <summary>
        ''' Whether this member info represents a property.
        ''' </summary>
        Public ReadOnly IsProperty As Boolean
        ''' <summary>
        ''' Whether this member info represents a field that is flagged as a "newfield".
        ''' </summary>
        Public ReadOnly IsIsNewField As Boolean
        ''' <summary>
        ''' Whether this member info represents a field that is flagged as a "package part number" field.
        ''' </summary>
        Public ReadOnly IsPackagePartNumField As Boolean
        ''' <summary>
        ''' The member type, whether it is a FieldInfo or PropertyInfo.
        ''' </summary>
        Public ReadOnly MemberType As Type
        ''' <summary>
        ''' The FieldInfo's type.
        ''' </summary>
        Public ReadOnly FieldType As Type
        ''' <summary>
        ''' The PropertyInfo's type.
        ''' </summary>
        Public ReadOnly PropertyType As Type
        ''' <summary>
        ''' Whether this member can be read from.
        ''' </summary>
        Public ReadOnly CanRead As Boolean
        ''' <summary>
        ''' Whether this member can be written to.
        ''' </summary>
        Public ReadOnly CanWrite As Boolean
        ''' <summary>
        ''' The original memberInfo;
        ''' </summary>
        Public ReadOnly MemberInfo As MemberInfo
        ''' <summary>
        ''' The original fieldInfo;
        ''' </summary>
        Public ReadOnly FieldInfo As FieldInfo
        ''' <summary>
        ''' The original propertyInfo;
        ''' </summary>
        Public ReadOnly PropertyInfo As PropertyInfo

        ''' <summary>
        ''' The cached DataFieldAttribute
        ''' </summary>
        Private m_DataFieldAttribute As DataFieldAttribute

        ''' <summary>
        ''' The cached EntityRefAttribute
        ''' </summary>
        Private m_EntityRefAttribute As EntityRefAttribute

        ''' <summary>
        ''' The cached LinkTableAttribute
        ''' </summary>
        Private m_LinkTableAttribute As LinkTableAttribute

        ''' <summary>
        ''' Static cache used to cache the results of the GetCustomAttribute call for DataFieldAttribute
        ''' </summary>
        Private Shared ReadOnly DataFieldAttributeCache As New TypeCache(Of ExtendedMemberInfo, DataFieldAttribute)(Function(m As ExtendedMemberInfo) TryCast(Attribute.GetCustomAttribute(m.MemberInfo, GetType(DataFieldAttribute)), DataFieldAttribute))

        ''' <summary>
        ''' Static cache used to cache the results of the GetCustomAttribute call for EntityRefAttribute
        ''' </summary>
        Private Shared ReadOnly EntityRefAttributeCache As New TypeCache(Of ExtendedMemberInfo, EntityRefAttribute)(Function(m As ExtendedMemberInfo) TryCast(Attribute.GetCustomAttribute(m.MemberInfo, GetType(EntityRefAttribute)), EntityRefAttribute))

        ''' <summary>
        ''' Static cache used to cache the results of the GetCustomAttribute call for LinkTableAttribute
        ''' </summary>
        Private Shared ReadOnly LinkTableAttributeCache As New TypeCache(Of ExtendedMemberInfo, LinkTableAttribute)(Function(m As ExtendedMemberInfo) TryCast(Attribute.GetCustomAttribute(m.MemberInfo, GetType(LinkTableAttribute)), LinkTableAttribute))

        ''' <summary>
        ''' The cached DataFieldAttribute attribute information.
        ''' </summary>
        Public ReadOnly Property DataFieldAttribute As DataFieldAttribute
            Get
                ' An absent attribute leaves this field Nothing, so every read goes back to the
                ' shared cache. The cache then answers from its stored Nothing without scanning
                ' attributes again.
                If m_DataFieldAttribute Is Nothing Then
                    m_DataFieldAttribute = DataFieldAttributeCache.Get(Me)
                End If

                Return m_DataFieldAttribute
            End Get
        End Property

        ''' <summary>
        ''' The cached EntityRefAttribute attribute information.
        ''' </summary>
        Public ReadOnly Property EntityRefAttribute As EntityRefAttribute
            Get
                If m_EntityRefAttribute Is Nothing Then
                    m_EntityRefAttribute = EntityRefAttributeCache.Get(Me)
                End If

                Return m_EntityRefAttribute
            End Get
        End Property

        ''' <summary>
        ''' The cached LinkTableAttribute attribute information.
        ''' </summary>
        Public ReadOnly Property LinkTableAttribute As LinkTableAttribute
            Get
                If m_LinkTableAttribute Is Nothing Then
                    m_LinkTableAttribute = LinkTableAttributeCache.Get(Me)
                End If

                Return m_LinkTableAttribute
            End Get
        End Property

        ''' <summary>
        ''' A function which will get this member on an object.
        ''' </summary>
        Private m_Getter As Func(Of Object, Object)

        ''' <summary>
        ''' Records that creation was already attempted, so a Nothing result (an unreadable member
        ''' or a failed emit) is not rebuilt on every access.
        ''' </summary>
        Private m_GetterSet As Boolean

        ''' <summary>
        ''' A function which will get this member on an object.
        ''' </summary>
        Public ReadOnly Property Getter As Func(Of Object, Object)
            Get
                If m_Getter Is Nothing AndAlso Not m_GetterSet Then
                    ' FieldInfo wins when it is set. With neither set, CreatePropertyGetter
                    ' receives Nothing and returns Nothing.
                    m_Getter = If(FieldInfo IsNot Nothing, CreateFieldGetter(FieldInfo), CreatePropertyGetter(PropertyInfo))
                    m_GetterSet = True
                End If

                Return m_Getter
            End Get
        End Property

        ''' <summary>
        ''' An action which sets this member on an object.
        ''' </summary>
        Private m_Setter As Action(Of Object, Object)

        ''' <summary>
        ''' Same role as m_GetterSet, for the setter.
        ''' </summary>
        Private m_SetterSet As Boolean

        ''' <summary>
        ''' An action which sets this member on an object.
        ''' </summary>
        Public ReadOnly Property Setter As Action(Of Object, Object)
            Get
                If m_Setter Is Nothing AndAlso Not m_SetterSet Then
                    m_Setter = If(FieldInfo IsNot Nothing, CreateFieldSetter(FieldInfo), CreatePropertySetter(PropertyInfo))
                    m_SetterSet = True
                End If

                Return m_Setter
            End Get
        End Property

        ''' <summary>
        ''' Creates a new ExtendedMemberInfo object.
        ''' </summary>
        ''' <param name="info">The PropertyInfo that this class wraps.</param>
        Public Sub New(ByVal info As PropertyInfo)
            ' IsProperty is set even for a Nothing info. Name then stays Nothing, and CanRead and
            ' CanWrite stay False.
            IsProperty = True

            PropertyInfo = info
            MemberInfo = info

            If info IsNot Nothing Then
                Name = info.Name
                ' GetGetMethod and GetSetMethod with no argument return only public accessors, so
                ' one public accessor is enough to make the property public.
                IsPublic = info.GetGetMethod() IsNot Nothing OrElse info.GetSetMethod() IsNot Nothing
                PropertyType = info.PropertyType
                MemberType = PropertyType
                CanRead = info.CanRead
                CanWrite = info.CanWrite
            End If
        End Sub

        ''' <summary>
        ''' Creates a new ExtendedMemberInfo object.
        ''' </summary>
        ''' <param name="info">The FieldInfo that this class wraps.</param>
        Public Sub New(ByVal info As FieldInfo)
            IsField = True

            FieldInfo = info
            MemberInfo = info

            If info IsNot Nothing Then
                Name = info.Name
                IsPublic = info.IsPublic
                FieldType = info.FieldType
                MemberType = FieldType
                ' Fields are always reported readable and writable, even ones declared ReadOnly.
                CanRead = True
                CanWrite = True
                ' These are exact, case-sensitive matches on the backing field name.
                IsIsNewField = Name = "m_IsNew"
                IsPackagePartNumField = Name = "m_PackagePartNum"
            End If
        End Sub

        ''' <summary>
        ''' Returns the value of a custom attribute specified by type.
        ''' </summary>
        ''' <param name="t">The custom attribute type.</param>
        ''' <param name="inherit">Whether to search the inherited custom attributes.</param>
        ''' <returns>All of the custom attributes for this member. null if no member info is set.</returns>
        Public Function GetCustomAttributes(ByVal t As Type, ByVal inherit As Boolean) As Object()
            ' Returns Nothing when the wrapped info is Nothing.
            Return If(IsField, FieldInfo?.GetCustomAttributes(t, inherit), PropertyInfo?.GetCustomAttributes(t, inherit))
        End Function

        ''' <summary>
        ''' Returns the attributes associated with this FieldInfo.
        ''' </summary>
        ''' <returns>Returns FieldAttributes.PrivateScope if this is a property.</returns>
        Public Function FieldAttributes() As FieldAttributes
            Return If(FieldInfo IsNot Nothing, FieldInfo.Attributes, 0)
        End Function

        ''' <summary>
        ''' Returns the attributes associated with this PropertyInfo.
        ''' </summary>
        ''' <returns>Returns PropertyAttributes.None if this is a field.</returns>
        Public Function PropertyAttributes() As PropertyAttributes
            Return If(PropertyInfo IsNot Nothing, PropertyInfo.Attributes, 0)
        End Function

        ''' <summary>
        ''' Returns an array of required custom modifiers of specified type.
        ''' </summary>
        ''' <returns>An array of modifiers.</returns>
        Public Function GetRequiredCustomModifiers() As Type()
            Return If(IsField, FieldInfo?.GetRequiredCustomModifiers(), PropertyInfo?.GetRequiredCustomModifiers())
        End Function

        ''' <summary>
        ''' Returns an array of optional custom modifiers of specified type.
        ''' </summary>
        ''' <returns>An array of modifiers</returns>
        Public Function GetOptionalCustomModifiers() As Type()
            Return If(IsField, FieldInfo?.GetOptionalCustomModifiers(), PropertyInfo?.GetOptionalCustomModifiers())
        End Function

        ''' <summary>
        ''' Creates a function delegate to get the value of a property.
        ''' </summary>
        ''' <param name="p">The property to create a getter for.</param>
        ''' <returns>A function delegate. Returns null if a delegate could not be created.</returns>
        Public Shared Function CreatePropertyGetter(ByVal p As PropertyInfo) As Func(Of Object, Object)
            ' ReflectedType is the cast target: the class the PropertyInfo was obtained from,
            ' which may derive from the declaring class.
            Dim t = p?.ReflectedType
            Dim rt = p?.PropertyType

            ' t is Nothing whenever p is, so OrElse stops before p.Name is read on a Nothing p.
            ' Write-only properties get no getter.
            If t Is Nothing OrElse p.Name Is Nothing OrElse rt Is Nothing OrElse Not p.CanRead Then
                Return Nothing
            End If

            Try
                ' The final True skips visibility checks, so the emitted code can reach Protected
                ' and Private members such as the m_ fields. The name only labels the method in
                ' traces.
                Dim dm As New DynamicMethod(t.FullName + ".get_" + p.Name, GetType(Object), {GetType(Object)}, True)
                Dim ilg = dm.GetILGenerator()
                ilg.Emit(OpCodes.Ldarg_0)
                ' A wrong object type is not detected here. The delegate throws
                ' InvalidCastException when it is invoked.
                ilg.Emit(OpCodes.Castclass, t)

                ' True includes non-public accessors, matching CanRead, which counts those too.
                Dim mi = p.GetGetMethod(True)
                ' Callvirt dispatches to overrides, while Call binds to this exact accessor.
                ilg.Emit(If(mi.IsVirtual, OpCodes.Callvirt, OpCodes.Call), mi)

                ' Value types must be boxed to fit the Object return. For example, an Integer
                ' property holding 5 comes back as a boxed Integer 5.
                ilg.Emit(If(rt.IsValueType, OpCodes.Box, OpCodes.Castclass), rt)
                ilg.Emit(OpCodes.Ret)

                Return DirectCast(dm.CreateDelegate(GetType(Func(Of Object, Object))), Func(Of Object, Object))
            Catch ex As Exception
                DebugUtils.Trace($"Failed to create getter for property {p.Name} in class {t.FullName}: {ex.Message}'")
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Creates a function delegate to set the value of a property.
        ''' </summary>
        ''' <param name="p">The property to create a setter for.</param>
        ''' <returns>A function delegate object. Returns null if a delegate could not be created.</returns>
        Public Shared Function CreatePropertySetter(ByVal p As PropertyInfo) As Action(Of Object, Object)
            Dim t = p?.ReflectedType
            Dim rt = p?.PropertyType

            If t Is Nothing OrElse p.Name Is Nothing OrElse rt Is Nothing OrElse Not p.CanWrite Then
                Return Nothing
            End If

            Try
                Dim dm As New DynamicMethod(t.FullName + ".set_" + p.Name, Nothing, {GetType(Object), GetType(Object)}, True)
                Dim ilg = dm.GetILGenerator()
                ilg.Emit(OpCodes.Ldarg_0)
                ilg.Emit(OpCodes.Castclass, t)

                ' The target goes below the value on the stack, which is the order the setter call
                ' consumes them.
                ilg.Emit(OpCodes.Ldarg_1)
                Dim mi = p.GetSetMethod(True)

                ' Unbox_Any needs the exact boxed type. A boxed Long passed for an Integer
                ' property throws InvalidCastException at invoke time, and Nothing for a value
                ' type throws NullReferenceException.
                ilg.Emit(If(rt.IsValueType, OpCodes.Unbox_Any, OpCodes.Castclass), rt)
                ilg.Emit(If(mi.IsVirtual, OpCodes.Callvirt, OpCodes.Call), mi)
                ilg.Emit(OpCodes.Ret)

                Return DirectCast(dm.CreateDelegate(GetType(Action(Of Object, Object))), Action(Of Object, Object))
            Catch ex As Exception
                DebugUtils.Trace($"Failed to create setter for property {p.Name} in class {t.FullName}: {ex.Message}'")
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Creates a function delegate to get the value of a field.
        ''' </summary>
        ''' <param name="f">The field to create a getter for.</param>
        ''' <returns>A function delegate. Returns null if a delegate could not be created.</returns>
        Public Shared Function CreateFieldGetter(ByVal f As FieldInfo) As Func(Of Object, Object)
            Dim t = f?.ReflectedType
            Dim rt = f?.FieldType

            ' Fields need no CanRead or CanWrite test, since any field can be loaded and stored.
            If t Is Nothing OrElse f.Name Is Nothing OrElse rt Is Nothing Then
                Return Nothing
            End If

            Try
                Dim dm As New DynamicMethod(t.FullName + ".get_" + f.Name, GetType(Object), {GetType(Object)}, True)
                Dim ilg = dm.GetILGenerator()
                ilg.Emit(OpCodes.Ldarg_0)
                ilg.Emit(OpCodes.Castclass, t)

                ilg.Emit(OpCodes.Ldfld, f)

                ilg.Emit(If(rt.IsValueType, OpCodes.Box, OpCodes.Castclass), rt)
                ilg.Emit(OpCodes.Ret)

                Return DirectCast(dm.CreateDelegate(GetType(Func(Of Object, Object))), Func(Of Object, Object))
            Catch ex As Exception
                DebugUtils.Trace($"Failed to create getter for field {f.Name} in class {t.FullName}: {ex.Message}'")
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Creates a function delegate to set the value of a field.
        ''' </summary>
        ''' <param name="f">The field to create a setter for.</param>
        ''' <returns>A function delegate. Returns null if a delegate could not be created.</returns>
        Public Shared Function CreateFieldSetter(ByVal f As FieldInfo) As Action(Of Object, Object)
            Dim t = f?.ReflectedType
            Dim rt = f?.FieldType

            If t Is Nothing OrElse f.Name Is Nothing OrElse rt Is Nothing Then
                Return Nothing
            End If

            Try
                Dim dm As New DynamicMethod(t.FullName + ".set_" + f.Name, Nothing, {GetType(Object), GetType(Object)}, True)
                Dim ilg = dm.GetILGenerator()
                ilg.Emit(OpCodes.Ldarg_0)
                ilg.Emit(OpCodes.Castclass, t)

                ilg.Emit(OpCodes.Ldarg_1)

                ' Same unboxing rule as the property setter: the boxed type must match exactly,
                ' and Nothing fails for value types.
                ilg.Emit(If(rt.IsValueType, OpCodes.Unbox_Any, OpCodes.Castclass), rt)
                ilg.Emit(OpCodes.Stfld, f)
                ilg.Emit(OpCodes.Ret)

                Return DirectCast(dm.CreateDelegate(GetType(Action(Of Object, Object))), Action(Of Object, Object))
            Catch ex As Exception
                DebugUtils.Trace($"Failed to create setter for field {f.Name} in class {t.FullName}: {ex.Message}'")
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Safe Setter implementation that attempts fastest performance with delay versus
        ''' just doing the non fast performance first.
        ''' </summary>
        ''' <param name="destinationObject">The object holding the member being set</param>
        ''' <param name="sourceValue">The value to set the member to.</param>
        Public Sub SafeSetterInvoke(destinationObject As Object, sourceValue As Object)
            ' Any exception from the fast path retries through reflection. This includes a Nothing
            ' Setter or an exception thrown by the property's own setter, so such a setter can run
            ' twice.
            Try
                Setter.Invoke(destinationObject, sourceValue)
            Catch
                ' Reflection errors are not caught here and reach the caller. With no wrapped
                ' info, both branches do nothing.
                If IsField Then
                    FieldInfo?.SetValue(destinationObject, sourceValue)
                Else
                    PropertyInfo?.SetValue(destinationObject, sourceValue)
                End If
            End Try
        End Sub
    End Class
End Namespace
