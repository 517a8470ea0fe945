Imports System.Activator
Imports System.Reflection
Imports System.Runtime.Serialization
Imports Diamond.Common.Exceptions
Imports Diamond.Common.Objects.Interfaces

Namespace Objects

    ''' <summary>
    ''' A supporting module of static functions.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Module Utility
        Private Const m_sModName As String = "clsUtility"

        ''' <summary>
        ''' Returns the first row DataTable.Select finds for the filter, or Nothing when none match.
        ''' An empty filter matches every row, so the first row of the table comes back.
        ''' </summary>
        Public Function GetRow(tbl As DataTable, ByRef sFilter As String) As DataRow
            Dim drs As DataRow() = tbl.Select(sFilter)
            If drs.Length > 0 Then
                Return drs(0)
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' Either way the row comes back through row. A new row is already in tbl.Rows with default
        ''' column values and may not match the filter until the caller fills it, so a second call
        ''' before that can add another row.
        ''' </summary>
        Public Function GetOrAddRow(tbl As DataTable, ByRef sFilter As String, ByRef row As DataRow) As Enums.ASFilterResult
            row = GetRow(tbl, sFilter)
            If row Is Nothing Then
                row = tbl.NewRow()
                tbl.Rows.Add(row)
                Return Enums.ASFilterResult.FILTERRESULT_NOTFOUND
            Else
                Return Enums.ASFilterResult.FILTERRESULT_FOUND
            End If
        End Function

        ''' <summary>
        ''' Allows you to call a static method implemented a type in its defining type.
        ''' </summary>
        ''' <param name="myType">The defining type of the method.</param>
        ''' <param name="sMethodName">The name of the method to call.</param>
        ''' <param name="args">The arguments to pass to the call.</param>
        ''' <param name="bRecurseIfNothing">When True, searches for the method in the base class of
        ''' the current type if the current type does not call the method named.</param>
        Public Function CallStaticMethod(ByVal myType As Type,
                                         ByVal sMethodName As String,
                                         Optional ByVal args() As Object = Nothing,
                                         Optional ByVal bRecurseIfNothing As Boolean = True) As Object
            ' See if there is a method with the passed name and information.
            Dim mi As MethodInfo
            Dim at As Type()      ' Dim an array of argument types.
            Dim obj As Object = Nothing     ' Return value.
            If Not myType Is Nothing Then
                ' Collect the types of the arguments.
                If args Is Nothing Then args = New Object() {}
                ' An empty args array gives a zero-length Type array, which selects a
                ' parameterless overload.
                ReDim at(args.Length - 1)
                Dim i As Integer
                For i = 0 To at.Length - 1
                    ' A Nothing argument is typed as Object, so it binds only to a parameter that
                    ' accepts Object.
                    If args(i) Is Nothing Then
                        at(i) = GetType(Object)
                    Else
                        at(i) = args(i).GetType()
                    End If
                Next
                ' Matching uses the runtime types of the arguments. Without FlattenHierarchy,
                ' GetMethod does not return static methods declared on base types, hence the
                ' explicit climb through BaseType.
                mi = myType.GetMethod(sMethodName, BindingFlags.Static Or BindingFlags.Public, Nothing, at, Nothing)
                ' If there is no such method, try the base type.
                If mi Is Nothing Then
                    ' Past System.Object, BaseType is Nothing, which ends the search and returns
                    ' Nothing.
                    Return CallStaticMethod(myType.BaseType, sMethodName, args, bRecurseIfNothing)
                End If
                ' Invoke the method to get return object.
                obj = mi.Invoke(Nothing, args)
                ' Subs and methods returning Nothing both land here. With bRecurseIfNothing, a
                ' same-named method on a base type is then invoked as well, and its side effects
                ' happen too.
                If obj Is Nothing Then
                    If bRecurseIfNothing Then Return CallStaticMethod(myType.BaseType, sMethodName, args, True)
                End If
            End If

            Return obj
        End Function

        Public Function CreateInstance(sType As String) As Object
            ' An unknown type name throws, and the name is matched ignoring case. A type that is
            ' found but fails to construct yields Nothing from the overload below.
            Return CreateInstance(Type.GetType(sType, True, True))
        End Function

        ''' <summary>
        ''' Create an instance of a class through reflection.  Does NOT check that the class implements a specific type.  
        ''' It's only purpose is to have the class instantiation NOT be AppDomain dependant.
        ''' </summary>
        Public Function CreateInstance(typ As System.Type) As Object
            Dim obj As Object

            ' Any failure is swallowed and gives Nothing, including a Nothing type or a missing
            ' public parameterless constructor.
            Try
                obj = System.Activator.CreateInstance(typ)
            Catch ex As Exception
                obj = Nothing
            End Try

            Return obj
        End Function

        Public Function GetAttributeFromType(typ As System.Type, attrType As System.Type) As Attribute
            Return System.Attribute.GetCustomAttribute(typ, attrType)
        End Function

        Public Function MakePluralFieldName(sName As String) As String
            ' sName must not be empty, since its last character is read. The test is
            ' case-sensitive: "Bus" gives "Buses" but "BUS" gives "BUSs".
            If sName(sName.Length - 1) = "s" Then
                Return sName + "es"
            Else
                Return sName + "s"
            End If
        End Function

        ' 6/4/12 - Created
        Public Function GetMember(t As Type, sMemberName As String) As MemberInfo
            Dim formats() As String = sMemberName.Split(CType(".", Char))
            Dim f As Integer
            Dim m As MemberInfo = Nothing

            ' A dotted path such as "A.B" resolves each part on the type of the part before it.
            ' The last part's member is returned, or Nothing when any part is not found.
            If formats.Length > 1 Then
                For f = 0 To formats.Length - 1
                    m = GetMember(t, formats(f))
                    If m Is Nothing Then
                        Exit For
                    Else
                        t = GetMemberType(m)
                    End If
                Next
            Else
                ' For a single name, the first member GetMember lists under that name is taken.
                Dim mis As MemberInfo() = t.GetMember(sMemberName)
                If mis.Length > 0 Then
                    m = mis(0)
                End If
            End If

            Return m
        End Function

        ''' <summary>
        ''' Only fields and properties have a type here; any other member kind gives Nothing.
        ''' </summary>
        Public Function GetMemberType(m As MemberInfo) As Type
            Select Case m.MemberType
                Case MemberTypes.Field
                    Return DirectCast(m, FieldInfo).FieldType
                Case MemberTypes.Property
                    Return DirectCast(m, PropertyInfo).PropertyType
            End Select

            Return Nothing
        End Function

        Public Function GetMemberValue(m As MemberInfo, o As Object) As Object
            Select Case m.MemberType
                Case MemberTypes.Field
                    Return DirectCast(m, FieldInfo).GetValue(o)
                Case MemberTypes.Property
                    ' Read with no index arguments, so only non-indexed properties work. Other
                    ' member kinds give Nothing.
                    Return DirectCast(m, PropertyInfo).GetValue(o, Nothing)
            End Select

            Return Nothing
        End Function

        ''' <summary>
        ''' This method mimics the behavior of the predicate accessed from the datav method the ApproxEqual.
        ''' The method name is kept the same to minimize the amount of code that needs to be converted.
        ''' </summary>
        ''' <param name="dVal1">Value #1</param>
        ''' <param name="dVal2">Value #2</param>
        ''' <param name="nNumDecimals">The number of decimal positions to make the comparison at.</param>
        ''' <returns>Boolean true or false depending on the outcome of the match.</returns>
        Public Function ApproxEqual(dVal1 As Double, _
                                    Optional dVal2 As Double = 0, _
                                    Optional nNumDecimals As Integer = 2) As Boolean
            ' With dVal2 left at 0, this tests dVal1 against zero. Equal means the same whole part
            ' and the same truncated decimals; see DblCmp.
            Return DblCmp(dVal1, dVal2, nNumDecimals) = Enums.ASValue.EqualTo
        End Function

        ''' <summary>
        ''' This method was created early on in the vb to c# conversion process
        ''' because the vb code massively uses the DatWrap method which is
        ''' a vb only dll.
        ''' </summary>
        ''' <param name="dVal1">The first value to provide for comparison.</param>
        ''' <param name="dVal2">The second value to provide for comparison.</param>
        ''' <param name="nNumDecimals">The number of decimal places to use in the comparison result.</param>
        Public Function DblCmp(dVal1 As Double, _
                               Optional dVal2 As Double = 0, _
                               Optional nNumDecimals As Integer = 2) As Enums.ASValue

            Dim lBig1 As Integer
            Dim lBig2 As Integer
            Dim lSmall1 As Integer
            Dim lSmall2 As Integer
            Dim dWork As Double

            ' Whole parts are compared first, truncated toward zero. Values outside the Integer
            ' range throw OverflowException.
            lBig1 = CInt(Fix(dVal1))
            lBig2 = CInt(Fix(dVal2))
            If lBig1 > lBig2 Then
                Return Enums.ASValue.GreaterThan
            ElseIf lBig1 < lBig2 Then
                Return Enums.ASValue.LessThan
            End If
            ' Fractions are cut, not rounded. At 2 places, 1.239 and 1.231 both give 23 and
            ' compare EqualTo, while 1.25 against 1.239 gives 25 against 23, so GreaterThan.
            dWork = 10 ^ nNumDecimals    'Get conversion factor 2 is hundredths
            dVal1 = dVal1 - lBig1      'Remove big part
            dVal2 = dVal2 - lBig2
            lSmall1 = CInt(Fix(dVal1 * dWork))   'Look at fraction only
            lSmall2 = CInt(Fix(dVal2 * dWork))
            If lSmall1 > lSmall2 Then
                Return Enums.ASValue.GreaterThan
            ElseIf lSmall1 < lSmall2 Then
                Return Enums.ASValue.LessThan
            End If

            Return Enums.ASValue.EqualTo
        End Function

        ' 11/12/13 - Created
        Public Function DiamRound(cValue As Decimal, _
                                  Optional lDecimalDigits As Integer = 0) As Decimal

            Dim retVal As Decimal
            Dim cWork As Decimal
            Dim lWhole As Int32
            Dim lDec As Int32

            If lDecimalDigits > 9 Then
                retVal = DiamRound((cValue / lDecimalDigits), 0) * lDecimalDigits
            Else
                ' Rounds half away from zero: the value is scaled, truncated, raised by one when
                ' the next digit is 5 or more, then given back its sign. 1.25 at 1 digit gives
                ' 12.5, then 13, then 1.3, and -1.25 gives -1.3. The scaled absolute value must
                ' fit in Int32.
                cWork = Math.Abs(cValue) * (10 ^ CDbl(lDecimalDigits))
                lWhole = Fix(cWork)
                lDec = Fix((cWork - lWhole) * 10)
                If lDec >= 5 Then lWhole += 1
                cWork = lWhole / (10 ^ CDbl(lDecimalDigits))
                retVal = cWork
                If cValue < 0 Then retVal = cWork * -1
            End If

            DiamRound = retVal
        End Function

        '****************************************************************************
        '* $Function Name: IsAsiObject()
        '*
        '* $Description: Determines if this member is an ASI object.
        '*
        '* $Date Added: 10/06/04
        '*
        '****************************************************************************
        Public Function IsAsiObject(mi As MemberInfo) As Boolean
            Dim t As System.Type
            ' True when the member's type implements IInsObject. Nested types are accepted here
            ' but not by IsArray or IsEvent, and any other member kind throws ArgumentException.
            Select Case mi.MemberType
                Case MemberTypes.Field : t = DirectCast(mi, FieldInfo).FieldType
                Case MemberTypes.Property : t = DirectCast(mi, PropertyInfo).PropertyType
                Case MemberTypes.TypeInfo : t = DirectCast(mi, Type)
                Case MemberTypes.NestedType : t = DirectCast(mi, Type)
                Case Else : Throw New ArgumentException("Unsupported member type!", "mi")
            End Select

            Return GetType(IInsObject).IsAssignableFrom(t)
        End Function

        '****************************************************************************
        '* $Function Name: IsArray()
        '*
        '* $Description: Determines if an object is an array.
        '*
        '* $Date Added: 10/06/04
        '*
        '****************************************************************************
        Public Function IsArray(mi As MemberInfo) As Boolean
            Dim t As System.Type
            Select Case mi.MemberType
                Case MemberTypes.Field : t = DirectCast(mi, FieldInfo).FieldType
                Case MemberTypes.Property : t = DirectCast(mi, PropertyInfo).PropertyType
                Case MemberTypes.TypeInfo : t = DirectCast(mi, Type)
                Case Else : Throw New ArgumentException("Unsupported member type!", "mi")
            End Select
            Return t.IsArray
        End Function

        '****************************************************************************
        '* $Function Name: IsEvent()
        '*
        '* $Description: Determines if this member is an ASI event
        '*
        '* $Date Added: 02/07/06
        '*
        '****************************************************************************
        Public Function IsEvent(mi As MemberInfo) As Boolean
            Dim t As System.Type
            ' Tests for a delegate-typed field or property. An event member itself is an
            ' unsupported kind and throws ArgumentException.
            Select Case mi.MemberType
                Case MemberTypes.Field : t = DirectCast(mi, FieldInfo).FieldType
                Case MemberTypes.Property : t = DirectCast(mi, PropertyInfo).PropertyType
                Case MemberTypes.TypeInfo : t = DirectCast(mi, Type)
                Case Else : Throw New ArgumentException("Unsupported member type!", "mi")
            End Select
            Return GetType(MulticastDelegate).IsAssignableFrom(t)
        End Function

        Public Sub SetCountries(countryData As System.Data.DataTable)
            ' Any exception from CountryData is passed on to the caller. SetStates does the
            ' same.
            Try
                Global.Diamond.Common.Objects.CountryData.SetCountries(countryData)
            Catch ex As Exception
                Throw
            End Try
        End Sub

        Public Sub SetStates(stateData As System.Data.DataTable)
            Try
                CountryData.SetStates(stateData)
            Catch ex As Exception
                Throw
            End Try
        End Sub

        ''' *************************************************************
        ''' <summary>
        ''' Given a data row and a column name, this can return the value in the column based on it's type.
        ''' </summary>
        ''' <typeparam name="T">The type of the column.</typeparam>
        ''' <param name="row">A data row to retrieve the value from.</param>
        ''' <param name="columnName">Thename of the column to check the value for.</param>
        ''' <returns>The value of the column.</returns>
        ''' *************************************************************
        Public Function GetFieldValue(Of T)(row As System.Data.DataRow, columnName As String) As T
            Dim value As T
            ' A Nothing row or a missing column gives the default of T (0 for numbers, Nothing for
            ' references). For a present column holding DBNull, DataRow.Field gives Nothing for
            ' reference and Nullable types and throws for other value types; the stored type must
            ' match T without conversion.
            If row IsNot Nothing AndAlso row.Table.Columns.Contains(columnName) Then
                value = row.Field(Of T)(columnName)
            Else
                value = Nothing
            End If
            Return value
        End Function
    End Module
End Namespace
