' Shared helpers for the objects library. One builds an XPath by walking an XML web hierarchy from
' a node up to its root, others read member values and custom attributes through reflection, and
' others convert native values to and from their string form. Expression-tree helpers turn a
' lambda such as Function(x) x.Name into the PropertyInfo it reads. The web-attribute helpers
' combine these: they resolve the property from a lambda, read its value on a control, and add a
' WebAttribute only when ValueMatchesPropertyDefault reports that the value differs from the
' default.
Imports System.IO
Imports System.Linq.Expressions
Imports System.Reflection
Imports System.ComponentModel
Imports System.Text
Imports System.Xml.Linq
Imports Diamond.Common.Diagnostics
Imports Diamond.Common.Objects.Web

Namespace Objects
    Friend Module _Shared

        Private Const mc_ErrorMessageForCouldNotCastExpressionToLambdaExpression As String = "The given I Interface must inherit one of the following Interfaces to be called dynamically: IValidationBase or IValidationBaseWithImage"
        Private Const mc_ErrorMessageForCouldNotBuildMethodExpression As String = "Could not build MethodExpression, check to be sure the datatype on the given T object is a method."
        Private Const mc_ErrorMessageForCouldNotBuildMemberExpression As String = "Could not build MemberExpression, check to be sure the datatype on the given T object is a member."

#Region "Constants"

        ''' <summary>
        ''' The XML namespace used by the DataContract attributes of VerifiedAddress and
        ''' VerifiedAddressCriteria. Changing it changes the element namespace of each serialized
        ''' payload, so payloads written under the old value would no longer match.
        ''' </summary>
        Public Const SerializationNameSpace As String = "http://www.ralrolor.com/common/objects/1.0"
        Public Const NewText As String = "(new)"

#End Region

#Region " String.IsEmptyString "

        ''' <summary>
        ''' The True argument turns every call into a compile error rather than a warning.
        ''' </summary>
        <Obsolete("This method is not required in .NET.  Please use String.IsNullOrEmpty instead.", True)>
        Public Function IsEmptyString(s As String) As Boolean
            If (s Is Nothing) Then Return True

            Return (s.Trim.Length = 0)
        End Function

#End Region

#Region "Control Utility"

        Public Function GetWebHierarchyXPathFromXElement(element As XElement, Optional currentPath As String = "") As String
            Dim startOfTree As Boolean = (element.Parent Is Nothing)
            Dim elementName As String = element.Name.ToString()
            Dim newPath As String = ""

            ' WebControl and WebWorkflow prefer ConfigName and fall back to Title or Description.
            ' Any other element name leaves newPath empty, so that level adds only a slash.
            If elementName = "WebControl" Then
                If element.HasAttribute("ConfigName") Then
                    newPath = "WebControl[@ConfigName=""" & element.GetAttributeValue("ConfigName", Nothing) & """]"
                Else
                    newPath = "WebControl[@Title=""" & element.GetAttributeValue("Title", Nothing) & """]"
                End If
            ElseIf elementName = "WebWorkflow" Then
                If element.HasAttribute("ConfigName") Then
                    newPath = "WebWorkflow[@ConfigName=""" & element.GetAttributeValue("ConfigName", Nothing) & """]"
                Else
                    newPath = "WebWorkflow[@Description=""" & element.GetAttributeValue("Description", Nothing) & """]"
                End If
            ElseIf elementName = "WebTab" Then
                newPath = "WebTab[@Title=""" & element.GetAttributeValue("Title", Nothing) & """]"
            ElseIf elementName = "WebVersion" Then
                newPath = "WebVersion[@WebVersionId=""" & element.GetAttributeValue("WebVersionId", Nothing) & """]"
            End If

            If startOfTree Then
                Return newPath & "/" & currentPath
            Else
                Return GetWebHierarchyXPathFromXElement(element.Parent, newPath & "/" & currentPath)
            End If
        End Function

#End Region

#Region " Utility Functions "

        ''' <summary>
        ''' The caller passes the resource name without its fixed prefix, and this adds it.
        ''' GetManifestResourceStream returns Nothing when no resource has that name.
        ''' </summary>
        Public Function GetResourceStream(resName As String) As System.IO.Stream
            Return Assembly.GetExecutingAssembly().GetManifestResourceStream("Diamond." & resName)
        End Function

        'Helper function to get member value of different type
        Public Function GetMemberValue(mi As MemberInfo, parent As Object) As Object

            ' Properties are read with no index arguments, so an indexed property throws. Methods,
            ' events and other member kinds raise ArgumentException.
            Select Case (mi.MemberType)
                Case MemberTypes.Property
                    Return DirectCast(mi, PropertyInfo).GetValue(parent, Nothing)
                Case MemberTypes.Field
                    Return DirectCast(mi, FieldInfo).GetValue(parent)
                Case Else
                    Throw New ArgumentException()
            End Select
        End Function

        ''' <summary>
        ''' val must not be Nothing, because its runtime type is read first. Enums become the number
        ''' of their underlying type, not their name. Dates earlier than the floor in the code are
        ''' raised to it. A time of exactly midnight to the second gets the yyyy-MM-dd form and any
        ''' other time the yyyy-MM-ddTHH:mm:ss form; milliseconds are ignored, so 00:00:00.500
        ''' counts as midnight. InsDateTime uses the same two forms without the floor.
        ''' </summary>
        Public Function ConvertNativeValueToString(val As Object) As String
            Dim t As Type = val.GetType()
            If GetType(System.Enum).IsAssignableFrom(t) Then
                Return ConvertFromEnum(val, t)
            ElseIf TypeOf val Is Date Then

                Dim dT As Date = Convert.ToDateTime(val)
                If dT < #1800-1-1# Then dT = #1800-1-1#
                If dT.Hour = 0 And dT.Minute = 0 And dT.Second = 0 Then
                    Return dT.ToString("yyyy-MM-dd")
                Else
                    Return dT.ToString("yyyy-MM-ddTHH:mm:ss")
                End If

            ElseIf TypeOf val Is InsDateTime Then
                Dim temp As InsDateTime = DirectCast(val, InsDateTime)
                If temp.DateTime.Hour = 0 And temp.DateTime.Minute = 0 And temp.DateTime.Second = 0 Then
                    Return temp.DateTime.ToString("yyyy-MM-dd")
                Else
                    Return temp.DateTime.ToString("yyyy-MM-ddTHH:mm:ss")
                End If
            Else
                Return val.ToString()
            End If
        End Function

        Public Function ConvertStringToNativeValue(s As String, t As Type) As Object
            Try
                ' Nothing compares equal to "" in Visual Basic, so a Nothing input also takes this
                ' branch. Int32, Int64, Decimal, Double and Single get a zero of that type. Every
                ' other target, including Date and Boolean, gets an empty String instead of a
                ' value of that type.
                If s = "" Then
                    'Not sure about this...
                    If (t Is GetType(Int32) OrElse t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single)) OrElse t Is GetType(Int64) Then
                        Return Convert.ChangeType(0, t)
                    Else
                        Return ""
                    End If
                End If

                If GetType(System.Enum).IsAssignableFrom(t) Then
                    Return ConvertToEnum(s, t)
                ElseIf t.Equals(GetType(Date)) Then
                    If s.Length = 0 Then
                        Return #1800-1-1#
                    ElseIf s.IndexOf("/") > -1 Then
                        Return Convert.ToDateTime(s)
                    Else
                        Return DateTime.Parse(s, Globalization.DateTimeFormatInfo.CurrentInfo)
                    End If
                ElseIf t.Equals(GetType(Boolean)) Then
                    ' Only "1"/"true" and "0"/"false" are recognised, in any casing. Any other
                    ' text leaves the Select and reaches the String.Empty return below, so the
                    ' caller receives a String instead of a Boolean. A failure in any branch is
                    ' traced and returned as Nothing instead of being thrown.
                    Select Case s.ToLower()
                        Case "1", "true"
                            Return True
                        Case "0", "false"
                            Return False
                    End Select
                ElseIf t.Equals(GetType(IdValue)) Then
                    Return New IdValue(s)
                Else
                    Return Convert.ChangeType(s, t)
                End If

                Return String.Empty
            Catch ex As Exception
                DebugUtils.TraceException(ex, "", True)
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Converts to the enum's underlying integral type before ToString, so a member whose value
        ''' is 2 is written as "2". ConvertToEnum parses that text back, because Enum.Parse accepts
        ''' numeric text.
        ''' </summary>
        Public Function ConvertFromEnum(obj As Object, t As Type) As String
            Return Convert.ChangeType(obj, System.Enum.GetUnderlyingType(t)).ToString
        End Function

        Public Function ConvertToEnum(objValue As Object, typ As Type) As Object
            ' Raise ArgumentException if the object does not have a valid value
            Return [Enum].Parse(typ, objValue.ToString)
        End Function

        ''' <summary>
        ''' Returns the attribute only when exactly one is found. None and several both give
        ''' Nothing, so a member that carries a repeatable attribute twice reports no attribute.
        ''' </summary>
        Public Function GetCustomAttribute(mi As MemberInfo, attribType As Type, Optional inherit As Boolean = True) As System.Attribute
            Dim aList() As System.Attribute = DirectCast(mi.GetCustomAttributes(attribType, inherit), System.Attribute())
            If aList.Length = 1 Then
                Return aList(0)
            End If
            Return Nothing
        End Function

        Public Sub AddAttributeIfPropertyIsNotDefault(Of TPropertyType)(propertyName As String, propertyValue As TPropertyType, propertyInfo As PropertyInfo, ByRef attributes As WebAttributeDictionary)
            If Not ValueMatchesPropertyDefault(Of TPropertyType)(propertyValue, propertyInfo) Then
                attributes.Add(New WebAttribute(propertyName, propertyValue))
            End If
        End Sub

        ''' <summary>
        ''' Takes the attribute name from the resolved property. It reads the value by compiling the
        ''' expression and running it on control, which compiles a new delegate on every call.
        ''' </summary>
        Public Sub AddAttributeIfPropertyIsNotDefault(Of TDeclaringType, TPropertyType)(control As TDeclaringType, [property] As Expression(Of Func(Of TDeclaringType, TPropertyType)), ByRef attributes As WebAttributeDictionary)
            Dim propertyInfo = GetPropertyInfo(Of TDeclaringType, TPropertyType)([property])
            Dim propertyName As String = propertyInfo.Name
            Dim propertyValue As TPropertyType = [property].Compile().Invoke(control)
            AddAttributeIfPropertyIsNotDefault(Of TPropertyType)(propertyName, propertyValue, propertyInfo, attributes)
        End Sub

        ''' <summary>
        ''' When a DefaultValueAttribute is present, the test uses that attribute value's Equals, so
        ''' the types must agree: DefaultValue(0) on an Int64 property compares Int32 0 with Int64 0
        ''' and reports no match. Without the attribute, Nothing or the type's own default counts as
        ''' a match: 0 for numbers and False for Boolean. For String only Nothing counts, so an
        ''' empty string is not treated as the default.
        ''' </summary>
        Public Function ValueMatchesPropertyDefault(Of T)(value As T, prop As PropertyInfo) As Boolean
            Dim attributes = prop.GetCustomAttributes(GetType(DefaultValueAttribute), True)

            'if default value attribute found 
            If attributes IsNot Nothing AndAlso attributes.Count > 0 Then

                'determine if property value is the same as the attribute value
                Dim defaultValue As DefaultValueAttribute = Nothing
                For Each obj As Object In attributes
                    defaultValue = TryCast(obj, DefaultValueAttribute)
                    If defaultValue IsNot Nothing AndAlso defaultValue.Value.Equals(value) Then
                        Return True
                    End If
                Next
            Else

                'is property value default anyway?
                Dim defaultValue As T = Nothing
                Return value Is Nothing OrElse value.Equals(defaultValue)
            End If

            Return False
        End Function

#End Region

#Region " Lambda Expression Helper Functions "

        ''' <summary>
        ''' Accepts only a LambdaExpression whose body is a property access, optionally wrapped in a
        ''' Convert node. The Operation delegates return Object, so a value-type property in a
        ''' lambda like Function(x) x.Id is boxed and arrives as a Convert node around the member
        ''' access. Other bodies, including method calls and constants, leave memberExpression
        ''' Nothing and throw ArgumentException. A field access fails the final cast to
        ''' PropertyInfo.
        ''' </summary>
        Public Function DerivePropertyInfo([property] As Expression) As PropertyInfo
            Dim lambda As LambdaExpression = TryCast([property], LambdaExpression)

            Dim memberExpression As MemberExpression = Nothing
            If lambda IsNot Nothing Then

                Select Case lambda.Body.NodeType

                    Case ExpressionType.Convert, ExpressionType.ConvertChecked
                        memberExpression = TryCast(DirectCast(lambda.Body, UnaryExpression).Operand, MemberExpression)

                    Case ExpressionType.Call, ExpressionType.MemberAccess
                        memberExpression = TryCast(lambda.Body, MemberExpression)

                End Select
            Else
                Throw New ArgumentException(mc_ErrorMessageForCouldNotCastExpressionToLambdaExpression)
            End If

            If memberExpression Is Nothing Then Throw New ArgumentException(mc_ErrorMessageForCouldNotBuildMemberExpression)

            Return DirectCast(memberExpression.Member, PropertyInfo)
        End Function

        ''' <summary>
        ''' Each Operation delegate returns Object, so one signature fits any property type. The
        ''' extra type parameters only let the lambda take more arguments and play no part in
        ''' finding the property.
        ''' </summary>
        Public Delegate Function Operation(Of T)(declaringType As T) As Object
        Public Function GetPropertyInfo(Of TDeclaringType)([property] As Expression(Of Operation(Of TDeclaringType))) As PropertyInfo
            Return DerivePropertyInfo([property])
        End Function

        Public Function GetPropertyInfo(Of TDeclaringType, TPropertyType)([property] As Expression(Of Func(Of TDeclaringType, TPropertyType))) As PropertyInfo
            Return DerivePropertyInfo([property])
        End Function

        Public Delegate Function Operation(Of T, A0)(declaringType As T, arg0 As A0) As Object
        Public Function GetPropertyInfo(Of TDeclaringType, A0)([property] As Expression(Of Operation(Of TDeclaringType, A0))) As PropertyInfo
            Return DerivePropertyInfo([property])
        End Function

        Public Delegate Function Operation(Of T, A0, A1)(declaringType As T, arg0 As A0, arg1 As A1) As Object
        Public Function GetPropertyInfo(Of TDeclaringType, A0, A1)([property] As Expression(Of Operation(Of TDeclaringType, A0, A1))) As PropertyInfo
            Return DerivePropertyInfo([property])
        End Function

        Public Delegate Function Operation(Of T, A0, A1, A2)(declaringType As T, arg0 As A0, arg1 As A1, arg2 As A2) As Object
        Public Delegate Function Operation(Of T, A0, A1, A2, A3)(declaringType As T, arg0 As A0, arg1 As A1, arg2 As A2, arg3 As A3) As Object
        Public Delegate Function Operation(Of T, A0, A1, A2, A3, A4)(declaringType As T, arg0 As A0, arg1 As A1, arg2 As A2, arg3 As A3, arg4 As A4) As Object
        Public Delegate Function Operation(Of T, A0, A1, A2, A3, A4, A5)(declaringType As T, arg0 As A0, arg1 As A1, arg2 As A2, arg3 As A3, arg4 As A4, arg5 As A5) As Object
        Public Delegate Function Operation(Of T, A0, A1, A2, A3, A4, A5, A6)(declaringType As T, arg0 As A0, arg1 As A1, arg2 As A2, arg3 As A3, arg4 As A4, arg5 As A5, arg6 As A6) As Object
        Public Delegate Function Operation(Of T, A0, A1, A2, A3, A4, A5, A6, A7)(declaringType As T, arg0 As A0, arg1 As A1, arg2 As A2, arg3 As A3, arg4 As A4, arg5 As A5, arg6 As A6, arg7 As A7) As Object
        ''' <summary>
        ''' Returns the Name of the property that DerivePropertyInfo resolves, so the accepted
        ''' lambda forms and the failures are the same as for GetPropertyInfo.
        ''' </summary>
        Public Function GetPropertyName(Of TDeclaringType)([property] As Expression(Of Operation(Of TDeclaringType))) As String
            Dim pi As PropertyInfo = DerivePropertyInfo([property])
            Return pi.Name
        End Function

        Public Function GetPropertyName(Of TDeclaringType, A0)([property] As Expression(Of Operation(Of TDeclaringType, A0))) As String
            Dim pi As PropertyInfo = DerivePropertyInfo([property])
            Return pi.Name
        End Function

        Public Function GetPropertyName(Of TDeclaringType, A0, A1)([property] As Expression(Of Operation(Of TDeclaringType, A0, A1))) As String
            Dim pi As PropertyInfo = DerivePropertyInfo([property])
            Return pi.Name
        End Function

#End Region

    End Module
End Namespace
