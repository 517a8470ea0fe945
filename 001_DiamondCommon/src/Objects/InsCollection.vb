Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.Serialization
Imports System.Xml

Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Interfaces


Namespace Objects

    ''' <summary>
    ''' This is the base class for all InsCollections (used for Parent/Child objects, primatives only)
    ''' </summary>
    ''' <remarks>
    ''' An InsCollection object inherits a standard BindingList and can be used for all 
    ''' XXXs objects in the framework (Columns, Keys...)
    ''' </remarks>
    <Serializable()> _
    Partial Public Class InsCollection(Of T As IInsObject)
        Inherits BindingList(Of T)
        Implements IInsObject, ICloneable, IInsCollection(Of T), IDisposable

        Public Sub New(ByVal allowRemoving As Boolean)
            ' AllowRemove gates RemoveAt, Remove, RemoveByKey, RemoveAll, RemoveOrDeleteAll, Clear
            ' and the trimming in FillKeepDeepMemoryLocation.
            Me.AllowRemove = allowRemoving
        End Sub

        Public Sub New()

        End Sub



        ''' <summary>
        ''' This flags an object as having no changes but still being filled with 
        ''' the correct state.
        ''' </summary>
        ''' <param name="valueStr"></param>
        ''' <param name="newValue"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SetValue(ByVal valueStr As String, ByVal newValue As Object) As Boolean Implements IInsObject.SetValue

            Return InsObjectBase.SetValue(Me, valueStr, newValue)

        End Function

        ''' <summary>
        ''' Property is virtual to allow the ability to override it.
        ''' Base obj property created equal to original.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property IsNew() As Boolean Implements IInsObject.IsNew
            Get
                Return m_IsNew
            End Get
        End Property

        Private m_IsNew As Boolean = True
        Private m_SupportTransaction As Boolean = True


        Public Overridable ReadOnly Property IsEmpty() As Boolean
            Get
                Return Count = 0
            End Get
        End Property

        Private m_colExtProps As ExtendedProperties
        Public ReadOnly Property ExtendedProperties() As ExtendedProperties Implements IInsObject.ExtendedProperties
            Get
                ' Created on first access, so collections that never use extended properties do
                ' not carry one.
                If (m_colExtProps Is Nothing) Then
                    m_colExtProps = New ExtendedProperties()
                End If
                Return m_colExtProps
            End Get
        End Property


        ''' <summary>
        ''' Make a copy of this object.  This instance MUST BE CONSTRUCTABLE!!!
        ''' </summary>
        ''' <returns>a new instance</returns>
        ''' <remarks></remarks>
        Public Overridable Function MakeCopy() As Object Implements IInsObject.MakeCopy

            ' The copy is always a plain InsCollection(Of T), even when called on a derived
            ' collection. AllowRemove and other settings keep their defaults.
            Dim newCol As New InsCollection(Of T)
            For Each o As T In Me
                ' Each item is copied as its own runtime type, not as T.
                newCol.Add(DirectCast(o.MakeCopy(o.GetType()), T))
            Next
            Return newCol
        End Function

        ''' <summary>
        ''' Support this form of MakeCopy by wrapping the terse OO method.
        ''' </summary>
        ''' <param name="clearKeys"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function MakeCopy(ByVal clearKeys As Boolean) As IInsObject Implements IInsObject.MakeCopy
            Return InsObjectBase.MakeCopy(Me, clearKeys)
        End Function

        ''' <summary>
        ''' This will create an object of the base plus all of its 
        ''' Extended properties.
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overridable Function CopyObjectByType(ByVal returnType As Type) As Object Implements IInsObject.MakeCopy

            ' Nothing is returned if the base copy is not an InsCollection(Of T). The base copy
            ' holds no items, so each item is added once.
            Dim returnObj As InsCollection(Of T) = TryCast(InsObjectBase.MakeCopy(Me, returnType), InsCollection(Of T))
            If returnObj IsNot Nothing Then
                For Each o As IInsObject In Me
                    ' returnType is the collection's type, so each item is copied as its own
                    ' runtime type, as MakeCopy() does.
                    returnObj.Add(CType(o.MakeCopy(o.GetType()), T))
                Next
            End If
            Return returnObj
        End Function

        Public Sub ClearKeysAndSetIsNew() Implements IInsObject.ClearKeysAndSetIsNew
            ' Keys are cleared on each item in place. The collection itself is not replaced.
            For Each o As IInsObject In Me
                InsObjectBase.ClearKeysAndSetIsNew(o)
            Next
        End Sub

        ''' <summary>
        ''' Derived classes can override this implementation to get correct fill
        ''' If they move properties from here to Base or add properties 
        ''' Then these will not be captured by the Base Fill
        ''' </summary>
        ''' <param name="sourceObject"></param>
        ''' <remarks></remarks>
        Public Overridable Overloads Sub Fill(ByVal sourceObject As Object, _
                                              Optional ByVal replaceKeys As Boolean = False) _
            Implements IInsObject.Fill

            ' The collection-level fill always passes False. replaceKeys only reaches the
            ' individual items.
            InsObjectBase.Fill(Me, sourceObject, False)

            ' CType throws InvalidCastException for a source of another type. Only a Nothing
            ' source skips the item loop.
            Dim listCompare As InsCollection(Of T) = CType(sourceObject, InsCollection(Of T))

            If listCompare IsNot Nothing Then
                ' Fill never removes surplus items. If this list is longer than the source, the
                ' extra items keep their old contents.
                For i As Integer = 0 To listCompare.Count - 1
                    ' If this list is shorter than the source, it is padded with new children.
                    ' AddNewCore adds nothing when T is abstract.
                    If Count < i + 1 Then
                        AddNewCore()
                    End If
                    If Me.Item(i).GetType().GetInterface("Interfaces.IInsObject") IsNot Nothing Then
                        CType(Me.Item(i), IInsObject).Fill(listCompare.Item(i), replaceKeys)
                    Else
                        Dim insObj As InsObject = TryCast(CObj(Me.Item(i)), InsObject)
                        If insObj IsNot Nothing Then
                            insObj.Fill(listCompare.Item(i), replaceKeys)
                        Else
                            InsObjectBase.Fill(Me.Item(i), listCompare.Item(i), replaceKeys)
                        End If
                    End If
                Next
            End If
        End Sub

        Public Overridable Overloads Sub FillKeepDeepMemoryLocation(ByVal sourceObject As Object, _
               Optional ByVal replaceKeys As Boolean = False) _
           Implements IInsObject.FillKeepDeepMemoryLocation

            InsObjectBase.FillKeepDeepMemoryLocation(Me, sourceObject, False)

            Dim listCompare As InsCollection(Of T) = CType(sourceObject, InsCollection(Of T))

            If listCompare IsNot Nothing Then
                For i As Integer = 0 To listCompare.Count - 1
                    If Count < i + 1 Then
                        AddNewCore()
                    End If
                    If Me.Item(i) IsNot Nothing Then

                        ' Existing item instances are filled in place rather than replaced, so
                        ' references held elsewhere keep pointing at live items.
                        Me.Item(i).FillKeepDeepMemoryLocation(listCompare.Item(i), replaceKeys)

                    End If
                Next

                'Remove items from the Collection if CurrentList has more items than the source coll.
                If Me.Count > listCompare.Count Then
                    ' Surplus items are trimmed from the end. For example, with 5 items here and 3
                    ' in the source, indices 4 and then 3 are removed. RemoveAt throws if
                    ' AllowRemove is False.
                    For i As Integer = Me.Count - 1 To listCompare.Count Step -1
                        Me.RemoveAt(i)
                    Next
                End If

            End If
        End Sub

        Protected Function RemovePlural(ByVal sBase As String) As String
            Dim nLength As Integer = sBase.Length
            If (nLength = 0) Then
                Throw New Exception("Base collection name is an empty string!")
            ElseIf (nLength > 3) Then
                If (sBase.Substring(nLength - 3) = "ies") Then
                    Return sBase.Substring(0, nLength - 3) & "y"
                End If
            End If
            If (nLength > 2) Then
                If (sBase.Substring(nLength - 2) = "es") Then
                    Return sBase.Substring(0, nLength - 2)
                End If
            End If
            Return sBase.Substring(0, nLength - 1)
        End Function


        Public Function ParseToValue(ByVal value As String, _
                      Optional ByVal defaultValue As Object = Nothing, _
                      Optional ByVal niceAutoInc As Boolean = True) As Object Implements IInsObject.ParseToValue

            Return InsObjectBase.ParseToValue(Me, value, niceAutoInc, defaultValue)

        End Function

        Protected Function IsEqualToInternal(ByVal o As IInsObject) As Boolean _
            Implements IInsObject.IsEqualTo

            Return IsEqualTo(CType(o, InsCollection(Of T)))
        End Function

        Public Function IsEqualTo(ByVal o As InsCollection(Of T)) As Boolean
            ' This goes through the type-checked Equals overload, so the same runtime-type rule
            ' applies.
            If Equals(o, Me.GetType()) = True Then

                Return True

            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Can be set to turn off transaction support.
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>Default is transactions ARE supported (true)</remarks>
        Protected Property SupportTransaction() As Boolean Implements IInsObject.SupportTransaction
            Get
                ' When False, CurrentTransactionItem is always Nothing.
                Return m_SupportTransaction
            End Get
            Set(ByVal value As Boolean)
                m_SupportTransaction = value
            End Set
        End Property

        Public Overloads Sub RemoveAt(ByVal index As Integer)
            ' This overload hides the base RemoveAt so that callers holding the concrete type also
            ' hit the AllowRemove check.
            If Me.AllowRemove Then
                MyBase.RemoveAt(index)
            Else
                Throw New InvalidOperationException
            End If
        End Sub

        ''' <summary>
        ''' All base removal paths end here, which keeps AllowRemove enforced even for callers using
        ''' the IList interface.
        ''' </summary>
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            If Me.AllowRemove Then
                MyBase.RemoveItem(index)
            Else
                Throw New InvalidOperationException
            End If
        End Sub

        Protected Overrides Sub ClearItems()

            ' Clear is refused when AllowRemove is False. Paths that call Items.Clear directly do
            ' not pass through here.
            If Me.AllowRemove Then
                MyBase.ClearItems()
            Else
                Throw New InvalidOperationException
            End If

        End Sub

        Default Public Overridable Overloads Property Item(ByVal index As Integer) As T
            Get
                'Check to ensure index is within range of available items
                If index >= 0 AndAlso index < Me.Count Then
                    Return Items(index)
                Else
                    Throw New IndexOutOfRangeException()
                End If
            End Get
            Set(ByVal value As T)
                ' Assignment goes through the IList indexer, so the list raises its change
                ' notification.
                DirectCast(Me, IList)(index) = value
            End Set
        End Property

        ''' <summary>
        ''' Grabs a random item from the list and returns it
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property GetRandomItem() As T
            Get
                'return a random item
                If Count > 0 Then
                    ' The upper bound is exclusive. With Count = 3, indices 0 to 2 can be
                    ' returned.
                    Return Me.Items(MyRandom.Next(0, Count))
                End If

                'return a new instance
                Return CreateNewChild()
            End Get
        End Property

        Private m_MyRandom As Random

        ''' <summary>
        ''' Returns an instance of the random number genorator prepared to return a different random number each call
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private ReadOnly Property MyRandom() As Random
            Get
                If m_MyRandom Is Nothing Then
                    ' The seed is the tick count masked to a non-negative Int32. One generator is
                    ' created per instance and then reused.
                    m_MyRandom = New Random(CInt(DateTime.Now.Ticks And Integer.MaxValue))
                End If
                Return m_MyRandom
            End Get
        End Property

        ''' <summary>
        ''' Yield the current item in this object.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overridable Property CurrentItem() As T
            Get
                ' An item in an open transaction takes precedence over CurrentItemIndex. With
                ' SupportTransaction False, only the index is used.
                If Count > 0 Then
                    Dim transactionItem As T = CurrentTransactionItem
                    If transactionItem IsNot Nothing Then
                        Return transactionItem
                    ElseIf (CurrentItemIndex >= 0 AndAlso CurrentItemIndex < Count) Then
                        Return Me(CurrentItemIndex)
                    Else
                        Return Nothing
                    End If
                Else
                    Return Nothing
                End If
            End Get
            Set(ByVal value As T)
                ' IndexOf uses T's Equals, not reference identity as IndexForItem does. An equal
                ' but distinct instance can select another item's position.
                Dim index As Integer = Me.Items.IndexOf(value)
                If index < 0 Then
                    Throw New IndexOutOfRangeException()
                End If
                CurrentItemIndex = index
            End Set
        End Property

        Private m_nActiveIndex As Integer = 0
        Public Property CurrentItemIndex() As Integer Implements IInsCollection.CurrentItemIndex
            Get
                Return m_nActiveIndex
            End Get
            Set(ByVal value As Integer)
                m_nActiveIndex = value
            End Set
        End Property

        Private m_nCurrentTransactionItemIndex As Integer = -1
        ''' <summary>
        ''' The index is cached, but it is re-validated on every read: it must be in range, and that
        ''' item must still be in a transaction. Otherwise the list is rescanned for the first item
        ''' in a transaction.
        ''' </summary>
        Private ReadOnly Property CurrentTransactionItemIndex() As Integer Implements IInsCollection.CurrentTransactionItemIndex
            Get
                Dim result As Integer = -1
                If Count > 0 AndAlso SupportTransaction Then
                    If (m_nCurrentTransactionItemIndex < 0 OrElse _
                        m_nCurrentTransactionItemIndex >= Count OrElse _
                        Me(m_nCurrentTransactionItemIndex).TransactionManager.IsInTransaction = False) Then
                        'Need to find the new current Item in this collection.
                        For i As Integer = 0 To Count - 1
                            If Me.Item(i).TransactionManager.IsInTransaction = True Then
                                result = i
                                Exit For
                            End If
                        Next
                    Else
                        result = m_nCurrentTransactionItemIndex
                    End If
                End If
                ' The cache is overwritten on every call. If the list is empty, transactions are
                ' off, or no item is in a transaction, the cache becomes -1.
                m_nCurrentTransactionItemIndex = result
                Return m_nCurrentTransactionItemIndex
            End Get
        End Property

        Public ReadOnly Property CurrentTransactionItem() As T
            Get
                Dim index As Integer = CurrentTransactionItemIndex
                If index <> -1 Then
                    Return Me.Item(index)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Method to return specific Enumerator Interface type
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overloads Function GetEnumerator() As System.Collections.Generic.IEnumerator(Of T) Implements IInsCollection(Of T).GetEnumerator

            Return New InsEnumerator(Me)

        End Function

        ''' <summary>
        ''' Returns or sets the ITEM whose key matches the search criteria
        ''' </summary>
        ''' <param name="conditionFunction">search criteria function</param>
        ''' <value>Object of Type T</value>
        ''' <returns>Object Type T, matching search conditions, defaulting to NOTHING if no match</returns>
        ''' <remarks></remarks>
        Public Overridable Property ItemByKey(ByVal conditionFunction As Func(Of T, Boolean)) As T
            Get
                Return Me.FirstOrDefault(conditionFunction)
            End Get
            Set(ByVal value As T)
                ' The setter replaces only the first match and throws when there is none. The
                ' getter returns Nothing instead.
                Dim nIndex As Integer = Me.FindIndex(conditionFunction)
                If nIndex > -1 Then
                    Me.Item(nIndex) = value
                Else
                    Throw New IndexOutOfRangeException()
                End If
            End Set
        End Property

        Public ReadOnly Property Length() As Integer
            Get
                Return Me.Count
            End Get
        End Property


        Public Overridable Overloads Sub Add(ByVal c As System.Collections.Generic.IList(Of T), _
                       Optional ByVal clearData As Boolean = False)

            If clearData Then
                Me.Clear()
            End If
            ' A Nothing list adds nothing. If clearData is True, the existing items are still
            ' cleared first.
            If c IsNot Nothing Then
                For Each o As T In c
                    Me.Add(o)
                Next
            End If
        End Sub

        Public Overridable Sub AddByVal(ByVal c As System.Collections.Generic.IList(Of T), _
                             Optional ByVal clearData As Boolean = False)

            If clearData Then
                Me.Clear()
            End If

            ' Unlike Add(list), a Nothing list is not tolerated here and iterating it throws.
            For Each o As T In c
                Me.AddByVal(o, Nothing)
            Next
        End Sub


        Public Overridable Function CreateNewChild() As T

            Dim myTypeIsAnInterface As Type = GetType(T)

            ' Interfaces are abstract, so they yield Nothing here. Concrete T needs a public
            ' parameterless constructor or Activator throws.
            If myTypeIsAnInterface.IsAbstract = False Then
                Return CType(Activator.CreateInstance(myTypeIsAnInterface), T)
            Else
                Return Nothing
            End If

        End Function


        Public Overloads Overridable Function Add() As T

            ' When CreateNewChild returns Nothing, the Add below stores nothing and Nothing is
            ' returned.
            Dim newInstance As T = CreateNewChild()
            Add(newInstance)
            Return newInstance

        End Function


        Public Class CancelAddEventArgs
            Inherits EventArgs

            Private m_NewObject As T
            Private m_Cancel As Boolean

            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal newObj As T)
                NewObject = newObj
            End Sub
            Public Property NewObject() As T
                Get
                    Return m_NewObject
                End Get
                Set(value As T)
                    m_NewObject = value
                End Set
            End Property

            Public Property Cancel() As Boolean
                Get
                    Return m_Cancel
                End Get
                Set(value As Boolean)
                    m_Cancel = value
                End Set
            End Property

        End Class
        Public Event CancelAdd(ByVal sender As Object, ByVal e As CancelAddEventArgs)


        Public Overloads Overridable Sub Add(ByVal obj As T)

            'You could change behavior so as to exclude all NULLS as an option...

            If (Items.IsReadOnly) Then
                Throw New Exception("Collection is ReadOnly")
            End If

            Dim index As Integer

            ' Add always appends, so index equals the current count.
            index = Items.Count
            InsertItem(index, obj)

        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal newItem As T)

            ' Nothing is never stored. It is silently ignored rather than rejected with an error.
            If Not newItem Is Nothing Then
                Dim e As CancelAddEventArgs = New CancelAddEventArgs(newItem)
                ' Handlers can set Cancel to veto the insert. The item is then not added and no
                ' error is raised.
                RaiseEvent CancelAdd(Me, e)
                If Not e.Cancel Then
                    MyBase.InsertItem(index, newItem)
                End If
            End If

        End Sub

        Public Overridable Sub AddByVal(ByVal obj As T, Optional ByVal RetTyp As Type = Nothing)
            ' Each item is copied before adding, so the collection does not share instances with
            ' the caller. Passing Nothing for RetTyp leaves the copy type to MakeCopy.
            Add(CType(CType(obj, IInsObject).MakeCopy(RetTyp), T))
        End Sub

        Public Function Filter(ByVal conditionFunction As Func(Of T, Boolean)) As InsCollection(Of T) Implements IInsCollection(Of T).Filter
            Return (From i In Me Where conditionFunction(i) Select i).ToInsCollection()
        End Function

        Public Function Filter(ByVal conditionFunction As Func(Of T, Boolean), _
                               ByVal distinctComparer As Func(Of T, T, Boolean), _
                               ByVal comparerhash As Func(Of T, Integer)) As InsCollection(Of T) Implements IInsCollection(Of T).Filter
            Dim comparer As InsEqualityComparer(Of T) = New InsEqualityComparer(Of T)(distinctComparer, comparerhash)
            Return (From i In Me Where conditionFunction(i) Select i).Distinct(comparer).ToInsCollection()
        End Function

        Public Function GetFieldValuesForGivenType(Of R)(ByVal valueFunction As Func(Of T, R)) As System.Collections.Generic.IEnumerable(Of R) Implements IInsCollection(Of T).GetFieldValuesForGivenType
            Return (From i In Me Select valueFunction(i))
        End Function

        Public Function GetFieldValuesInCommaDelimitedFormatForGivenType(Of R)(ByVal valueFunction As Func(Of T, R)) As String Implements IInsCollection(Of T).GetFieldValuesInCommaDelimitedFormatForGivenType
            Return Me.GetFieldValuesForGivenType(valueFunction).ToCommaDelimitedString()
        End Function

        Public Function GetValuesInCommaDelimitedFormat() As String Implements IInsCollection(Of T).GetValuesInCommaDelimitedFormat
            Return Me.GetFieldValuesInCommaDelimitedFormatForGivenType(Of String)(Function(x As T) x.ToString)
        End Function

        Public Function FilterDistinct(ByVal distinctComparer As Func(Of T, T, Boolean), ByVal comparerhash As Func(Of T, Integer)) As InsCollection(Of T) Implements IInsCollection(Of T).FilterDistinct
            Dim comparer As InsEqualityComparer(Of T) = New InsEqualityComparer(Of T)(distinctComparer, comparerhash)
            Return Me.Distinct(comparer).ToInsCollection()
        End Function

        Public Function Find(ByVal conditionFunction As Func(Of T, Boolean)) As T
            Return Me.FirstOrDefault(conditionFunction)
        End Function

        ''' <summary>
        ''' Sort the collection using one sort condition, then use additional sort conditions to break a tie on equality.
        ''' </summary>
        ''' <param name="conditions"></param>
        ''' <remarks></remarks>
        Public Sub Sort(ByVal ParamArray conditions() As Func(Of T, Object))
            Sort(SortOrder.Ascending, conditions)
        End Sub

        ''' <summary>
        ''' Sort the collection using one sort condition, then use additional sort conditions to break a tie on equality.
        ''' </summary>
        ''' <param name="order">The order that sort will be applied for all sort conditions (sort may only be applied in the 
        ''' same direction for each condition in the list.)</param>
        ''' <param name="conditions"></param>
        ''' <remarks></remarks>
        Public Sub Sort(ByVal order As SortOrder, ByVal ParamArray conditions() As Func(Of T, Object))
            ' require at least one sort condition
            If (conditions Is Nothing) OrElse (conditions.Length = 0) Then
                Throw New ArgumentException("At least one condition must be specified in order to sort the collection")
            End If

            ' iterate through the list and turn them into a SortCondition structure compliant array, then call the
            ' overload that supports SortConditions
            Dim sortConditions(conditions.Length - 1) As SortCondition
            For parameterIndex As Integer = 0 To sortConditions.Length - 1
                ' Every condition gets the same direction. Use the SortCondition overload to mix
                ' directions.
                sortConditions(parameterIndex).Order = order
                sortConditions(parameterIndex).Condition = conditions(parameterIndex)
            Next

            Sort(sortConditions)
        End Sub

        ''' <summary>
        ''' Sort the collection using one sort condition, then use additional sort conditions to break a tie on equality.
        ''' </summary>
        ''' <param name="conditions">List of SortConditions, each of which includes the sort order as well as the Func that
        ''' returs the required comparision value.</param>
        ''' <remarks>The Order property of the SortCondition is used to determine if values will be sorted in
        ''' ascending or descending order.</remarks>
        Public Sub Sort(ByVal ParamArray conditions() As SortCondition)
            ' require at least one sort condition
            If (conditions Is Nothing) OrElse (conditions.Length = 0) Then
                Throw New ArgumentException("At least one condition must be specified in order to sort the collection")
            End If

            ' define a linq query resulting in an ordered enumerable
            Dim orderedResults As IOrderedEnumerable(Of T) = Nothing

            ' use the order from the first condition to create the correct linq query
            Select Case conditions.First.Order
                ' Only Ascending and Descending are handled. For any other first order,
                ' orderedResults stays Nothing and the list is left unchanged.
                Case SortOrder.Ascending
                    ' for the first condition we need to kick off the OrderBy
                    orderedResults = Me.OrderBy(conditions.First.Condition)
                Case SortOrder.Descending
                    ' for the first condition we need to kick off the OrderByDescending
                    orderedResults = Me.OrderByDescending(conditions.First.Condition)
            End Select

            ' iterate through any additional conditions, if needed
            If conditions.Length > 1 Then
                For index As Integer = 1 To conditions.Length - 1

                    ' An additional condition with any other order value is skipped, so it does
                    ' not take part in tie-breaking.
                    Select Case conditions(index).Order
                        Case SortOrder.Ascending
                            ' for additional conditions we continue with ThenBy
                            orderedResults = orderedResults.ThenBy(conditions(index).Condition)
                        Case SortOrder.Descending
                            ' for additional conditions we continue with ThenByDescending
                            orderedResults = orderedResults.ThenByDescending(conditions(index).Condition)
                    End Select

                Next

            End If

            ' if we have a query result then move the data back into the list
            If (orderedResults IsNot Nothing) Then
                Dim index As Integer = 0
                ' OrderBy buffers the whole source on the first MoveNext. Overwriting positions
                ' inside this loop therefore does not affect the order being read.
                For Each sortedItem As T In orderedResults
                    ' place each sorted item back into the list in its new position
                    Me.Item(index) = sortedItem
                    index = index + 1
                Next
            End If
        End Sub

        Private m_isSorted As Boolean
        Private m_SortDirection As ListSortDirection
        Private m_SortProperty As PropertyDescriptor
        Private m_OriginalList As List(Of T)

        ' determine if sort is supported
        Protected Overrides ReadOnly Property SupportsSortingCore() As Boolean
            Get
                Return True
            End Get
        End Property

        ' return the last used sort direction
        Protected Overrides ReadOnly Property SortDirectionCore() As _
        System.ComponentModel.ListSortDirection
            Get
                Return m_SortDirection
            End Get
        End Property

        ' return the last used sort property
        Protected Overrides ReadOnly Property SortPropertyCore() As _
        System.ComponentModel.PropertyDescriptor
            Get
                Return m_SortProperty
            End Get
        End Property

        ' determine if list is currently sorted
        Protected Overrides ReadOnly Property IsSortedCore() As Boolean
            Get
                Return m_isSorted
            End Get
        End Property

        ' remove the current sort
        Protected Overrides Sub RemoveSortCore()
            ' An unsorted list has no order to restore and is left as it is. Items removed while
            ' sorted are not brought back; items added while sorted follow the others.
            If m_isSorted Then
                Dim current As List(Of T) = Me.Items.ToList()
                Dim restored As List(Of T) = m_OriginalList.Where(Function(o) current.Exists(Function(c) ReferenceEquals(c, o))).ToList()
                restored.AddRange(current.Where(Function(c) Not m_OriginalList.Exists(Function(o) ReferenceEquals(o, c))))
                ResetList(restored)
            End If
            m_isSorted = False
            m_SortDirection = ListSortDirection.Ascending
            m_SortProperty = Nothing
        End Sub

        ' save the current list
        Private Sub SaveList()
            ' The snapshot is taken when an unsorted list is sorted. Later sorts keep it, so
            ' RemoveSortCore restores the order from before the first of them.
            If (Not m_isSorted) Then
                m_OriginalList = Me.Items.ToList()
            End If
        End Sub

        ' reset the list to a provided set of items
        Private Sub ResetList(ByVal newList As List(Of T))
            ' Clearing Items directly bypasses ClearItems, so this works even when AllowRemove is
            ' False.
            Me.Items.Clear()
            ' Re-adding goes through InsertItem. CancelAdd handlers fire for every item and can
            ' drop items from the restored list.
            Me.Add(newList, False)
        End Sub

        ' implement the sort
        Protected Overrides Sub ApplySortCore( _
        ByVal prop As System.ComponentModel.PropertyDescriptor, _
        ByVal direction As System.ComponentModel.ListSortDirection)

            ' save the current list order
            SaveList()

            ' get a list to use for sorting
            Dim SortedList As List(Of T) = Me.Items.ToList()
            If (Not SortedList Is Nothing) Then
                ' do the sort
                Dim pc As _
                New PropertyComparer(Of T)(prop, direction)
                SortedList.Sort(pc)

                ' save sort property and direction
                m_SortProperty = prop
                m_SortDirection = direction

                ' update the list with items sorted
                Me.Items.Clear()
                ' Sorted items are re-added through Add and InsertItem. Nothing entries are
                ' dropped and CancelAdd handlers can cancel items here too.
                Me.Add(SortedList, False)

                ' set the flag
                m_isSorted = True
            Else
                ' set the flag
                m_isSorted = False
            End If

            ' fire the ListChanged event
            Me.OnListChanged(New ListChangedEventArgs( _
            ListChangedType.Reset, -1))

        End Sub
        ''' <summary>
        ''' This is implemented to remove the parent object from the list.  
        ''' It is up to the parent to also set the child to IsDeleted = true 
        ''' when removed via this method.
        ''' </summary>
        ''' <param name="conditionFunction">conditions used to found selected items</param>
        ''' <remarks></remarks>
        Public Overridable Sub RemoveByKey(ByVal conditionFunction As Func(Of T, Boolean))

            If Not (AllowRemove) Then
                Throw New InvalidOperationException
            End If

            ' Throws when nothing matches. Remove, by contrast, ignores an item that is absent.
            Dim nIndex As Integer = Me.FindIndex(conditionFunction)
            If nIndex > -1 Then
                Me.RemoveAt(nIndex)
            Else
                Throw New IndexOutOfRangeException()
            End If
        End Sub

        ''' <summary>
        ''' *class wide* - Handles deleting/removing the item in the InsCollection
        ''' Collection.Deleteall is more powerhouse than "Clearall "
        ''' New Items will be removed
        ''' Configurable Items will be removed with the 'Delete' boolean flag set to true
        ''' </summary>
        ''' <remarks></remarks>
        Public Overridable Sub RemoveOrDeleteAll()

            If Not (AllowRemove) Then
                Throw New InvalidOperationException
            End If
            ' x is the read position and i only counts iterations. Removing a new item shifts the
            ' next item into slot x, so x stays put. Every other branch advances x. The loop
            ' therefore runs exactly once per original item.
            Dim x As Integer = 0
            For i As Integer = 0 To Items.Count - 1

                ' New items are physically removed. Existing items stay in the list and are only
                ' marked Deleted, so a save can still see them.
                If Items(x).IsNew = True Then
                    Dim intIndex As Integer = IndexForItem(Items(x))
                    If intIndex > -1 Then
                        Me.RemoveAt(x)
                    End If

                Else
                    ' IInsPolicyDetailObject is checked before IStatusCode, so an item
                    ' implementing both only gets DetailStatusCode set.
                    Dim myType As IInsPolicyDetailObject = TryCast(Items(x), IInsPolicyDetailObject)
                    If myType IsNot Nothing Then
                        myType.DetailStatusCode = Enums.StatusCode.Deleted
                        x += 1

                    Else
                        Dim statusType As IStatusCode = TryCast(Items(x), IStatusCode)
                        If statusType IsNot Nothing Then
                            statusType.StatusCode = Enums.StatusCode.Deleted
                            x += 1
                        Else
                            ' Existing items that implement neither interface are left unchanged.
                            x += 1
                        End If
                    End If
                End If
            Next
        End Sub


        ''' <summary>
        ''' This safely removes by using reference to remove the parent object from the list.  
        ''' It is up to the parent to also set the child to IsDeleted=true when 
        ''' removed via this method.
        ''' </summary>
        ''' <param name="o"></param>
        ''' <remarks></remarks>
        Public Overridable Overloads Sub Remove(ByVal o As T)
            If Not (AllowRemove) Then
                Throw New InvalidOperationException
            End If
            ' An absent item is ignored without error.
            Dim nIndex As Integer = IndexForItem(o)
            If nIndex > -1 Then
                Me.RemoveAt(nIndex)
            End If
        End Sub

        Public Overridable Function IndexForItem(ByVal check As T) As Integer Implements IInsCollection(Of T).IndexForItem
            Dim lastIndex As Integer = Me.Count - 1
            ' A Nothing argument always gives -1. Nothing is never stored, so there is nothing to
            ' match.
            If Not check Is Nothing Then
                Dim index As Integer
                For index = 0 To lastIndex
                    Dim curr As T = Me.Items(index)
                    ' Reference identity is used, so an equal but distinct instance is not found.
                    If System.Object.ReferenceEquals(check, curr) = True Then
                        Return index
                    End If
                Next
            End If
            Return -1
        End Function
        Public Overridable Function IndexForKey(ByVal conditionFunction As Func(Of T, Boolean)) As Integer
            Return Me.FindIndex(conditionFunction)
        End Function

        Public Function FindIndex(ByVal conditionFunction As Func(Of T, Boolean)) As Integer
            Dim nItemIndex As Integer = -1
            ' This is the first item matching the condition, located by reference. The result is
            ' -1 when nothing matches.
            nItemIndex = Me.IndexForItem(Me.FirstOrDefault(conditionFunction))

            Return nItemIndex
        End Function

        Public Function ItemByFilter(filterFunction As Func(Of T, Boolean)) As T
            Return Me.FirstOrDefault(filterFunction)
        End Function

        Public Overridable Overloads Function Contains(ByVal o As T) As Boolean
            Dim intIndex As Integer = IndexForItem(o)
            Return intIndex > -1
        End Function


        ''' <summary>
        ''' Use the returned items quality in the Finds to compare the collection items to the ones passed in 
        ''' from the UI filters.
        ''' For now, use IndexOF just to figure out if already exists.  Need to do I "IsEquaTo" on this listed 
        ''' item.
        ''' </summary>
        ''' <param name="conditionFunction"> The ID that this item should filter on</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overridable Function ItemForValue(ByVal conditionFunction As Func(Of T, Boolean)) As T

            Return Me.Find(conditionFunction)

        End Function

        Protected Overrides Function AddNewCore() As Object
            ' Nothing from CreateNewChild is not added. The caller receives Nothing and the count
            ' does not change.
            Dim newChild As T = CreateNewChild()
            If newChild IsNot Nothing Then
                MyBase.Add(newChild)
            End If
            Return newChild
        End Function

        Public Overrides Function Equals(ByVal o As Object) As Boolean
            Return Equals(o, Me.GetType())
        End Function

        Protected Overloads Function Equals(ByVal o As Object, ByVal compareType As Type) As Boolean

            If compareType IsNot Nothing Then
                ' Element-wise comparison only happens when the runtime type is exactly
                ' InsCollection(Of T). For any derived type this returns False.
                If compareType.Equals(GetType(InsCollection(Of T))) = True Then
                    Return ChildrenEquals(TryCast(o, InsCollection(Of T)))
                End If
            End If
            Return False
        End Function


        Private Function ChildrenEquals(ByVal o As InsCollection(Of T)) As Boolean

            If o Is Nothing Then
                Return False
            ElseIf o.Count = Count Then
                ' Equality is order-sensitive. Both lists need the same count, and each pair at
                ' the same position must satisfy IsEqualTo.
                For i As Integer = 0 To Count - 1
                    If CType(Me(i), IInsObject).IsEqualTo(CType(o(i), IInsObject)) = False Then
                        Return False
                    End If
                Next
            Else
                Return False
            End If
            Return True

        End Function

        Protected Overridable Sub OnValidate(ByVal value As Object)

            If Not GetType(T).IsAssignableFrom(value.GetType()) Then
                Throw New ArgumentException("Invalid member type for this collection.", "value")
            End If

        End Sub

        Private m_TransactionManager As InsTransactionManager(Of InsCollection(Of T))
        Public Overridable ReadOnly Property TransactionManager() As IInsTransactionManager(Of InsCollection(Of T))
            Get
                If (m_TransactionManager Is Nothing) Then
                    ' The manager is created on first use.
                    m_TransactionManager = New InsTransactionManager(Of InsCollection(Of T))(Me)
                ElseIf (m_TransactionManager.Current Is Nothing) Then
                    Dim previous As InsTransactionManager(Of InsCollection(Of T)) = m_TransactionManager
                    ' When the current manager has no open transaction, a new one is built and
                    ' chained to the previous one.
                    m_TransactionManager = New InsTransactionManager(Of InsCollection(Of T))(Me, previous)
                End If
                Return m_TransactionManager
            End Get
        End Property

        Private ReadOnly Property IInsObject_TransactionManager() As IInsTransactionManager(Of IInsObject) Implements IInsObject.TransactionManager
            Get
                Return TransactionManager
            End Get
        End Property

        Private Sub InsCollection_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles Me.AddingNew

            e.NewObject = Utility.CreateInstance(GetType(T))

        End Sub

        ''' <summary>
        ''' Implement a ConvertAll method as done for the standard generic list
        ''' </summary>
        ''' <typeparam name="TOutput"></typeparam>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overloads Function ConvertAll(Of TOutput As IInsObject)() As InsCollection(Of TOutput)
            Dim col As New InsCollection(Of TOutput)
            For Each obj As IInsObject In Me
                ' The same instances are put into the new collection, not copies. Any item that is
                ' not a TOutput throws InvalidCastException.
                col.Add(DirectCast(obj, TOutput))
            Next
            Return col
        End Function

        Public Function Clone() As Object Implements System.ICloneable.Clone
            Return Me.MakeCopy()
        End Function

        Public Overridable Function FromDataContract(ByVal xml As String) As InsCollection(Of T)

            Dim objReturn As InsCollection(Of T) = Nothing

            Try
                Dim serializer As New DataContractSerializer(Me.GetType)

                Using reader As New StringReader(xml)
                    Using textReader As New XmlTextReader(reader)
                        ' Any DTD in the input causes an exception.
                        textReader.DtdProcessing = DtdProcessing.Prohibit

                        ' return the new object loaded from our file.
                        objReturn = DirectCast(serializer.ReadObject(textReader), InsCollection(Of T))

                        ' close the text reader, and the source reader.
                        textReader.Close()
                        reader.Close()

                    End Using
                End Using
            Catch ex As Exception
                ' Every failure is rethrown as a plain Exception whose message contains the
                ' original text, so callers cannot catch specific exception types.
                Throw New Exception(String.Concat("Error in DataContract Serialization ", ex.ToString))
            End Try

            Return objReturn

        End Function


        ''' <summary>
        ''' Serializes this object instance to a String.
        ''' </summary>
        ''' <param name="emitDefaultValue">A Boolean value which if True, specifies that default values for each member should be written to the serialization stream.</param>
        ''' <value></value>
        ''' <returns>A string representation of this object instance.</returns>
        ''' <remarks>Provides a means of serializing an object to the garbage serialization format supplied by the 
        ''' Microsoft serialization XML format and DataContractSerializer class.</remarks>
        Public Overridable Function ToDataContractXML(Optional ByVal emitDefaultValue As Boolean = False) As String
            Return InsObjectBase.ToDataContractXML(Me, emitDefaultValue)
        End Function


        ''' <summary>
        ''' JSON is deserialized to DataContract format. Data Contracct format is mapped to object instance.
        ''' </summary>
        ''' <param name="json"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function FromDataContractJSON(ByVal json As String) As InsCollection(Of T)

            Return InsObjectBase.FromDataContractJSON(Of InsCollection(Of T))(json)

        End Function

        ''' <summary>
        ''' serializes this instance to a String with formed with JSON syntax
        ''' </summary>
        ''' <value></value>
        ''' <returns>A string representation of this object instance.</returns>
        ''' <remarks>Provides a means of serializing an object to the garbage serialization format supplied with 
        ''' the DataContact XML format.  To optimize this we first serialize with standard DataContractSerializer
        ''' as XML then format the XMl as Json.</remarks>
        Public Overridable Function ToDataContractJSON() As String

            Return InsObjectBase.ToDataContractJSON(Me)

        End Function

        ''' <summary>
        ''' Creates a new instance of T using this string of JSON to fill it.
        ''' </summary>
        ''' <param name="json"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CreateFromJSON(ByVal json As String) As InsCollection(Of T)

            Return FromDataContractJSON(json)

        End Function

        Public Sub FillFromJSON(ByVal json As String) Implements IInsObject.FillFromJSON

            ' The JSON is deserialized into a separate instance and then copied into this one, so
            ' this object's identity is kept.
            Dim sourceObject As Object = InsObjectBase.FromDataContractJSON(json, Me.GetType())
            ' replaceKeys is True here, so keys from the JSON overwrite the keys on existing
            ' items.
            Me.FillKeepDeepMemoryLocation(sourceObject, True)

        End Sub

        Public Function ToJSON() As String Implements IInsObject.ToJSON
            Return Me.ToDataContractJSON()
        End Function

        ''' <summary>
        ''' Returns this listing as an array of ListingType
        ''' </summary>
        Public Function ToArray() As T()

            ' For an empty list, the bound is -1, which declares a zero-length array.
            Dim objReturn((Me.Count - 1)) As T

            MyBase.CopyTo(objReturn, 0)
            Return objReturn

        End Function

        ''' <summary>
        ''' Loads from a file name so tests can meet there case load needs.
        ''' </summary>
        ''' <param name="fileName"></param>
        ''' <remarks></remarks>
        Public Sub LoadFromFile(ByVal fileName As String)

            Dim myDoc As New XmlDocument
            myDoc.Load(fileName)
            Me.FillKeepDeepMemoryLocation(Me.FromDataContract(myDoc.OuterXml), True)

        End Sub

        ''' <summary>
        ''' Dumps this this object to a file so the tests can press a point and 
        ''' debug locally.
        ''' </summary>
        ''' <param name="fileName"></param>
        ''' <remarks></remarks>
        Public Sub DumpToFile(ByVal fileName As String)
            Dim fileMgr As IFileManager = InsObjectBase.CreateFileManager()
            Dim myDoc As New XmlDocument
            ' The XML is built without default values, because emitDefaultValue is False.
            myDoc.LoadXml(Me.ToDataContractXML(False))

            ' When no file manager is available, the document is written directly to the path.
            If fileMgr IsNot Nothing Then
                fileMgr.Save(fileName, myDoc)
            Else
                myDoc.Save(fileName)
            End If
        End Sub


#Region " IDisposable Support "
        Private disposedValue As Boolean = False        ' To detect redundant calls

        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                End If
            End If
            Me.disposedValue = True
        End Sub

#Region " IInsObject "

        ''' <summary>
        ''' Dispose of this object when GC is ready.
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub Dispose() Implements System.IDisposable.Dispose
            ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' Will be scalled by the DAO.
        ''' </summary>
        ''' <remarks>This call will be made to determine whether or not this object should be loaded.  If the 
        ''' collection is empty for whatever reason, there is no need to attempt a load.</remarks>
        Public Sub DetermineCollectionShouldLoad() Implements IInsCollection.DetermineCollectionShouldLoad
            ' This only ever lowers ShouldLoad to False. Only ResetAfterLoad or deserialization
            ' raises it again.
            If Me.Count = 0 Then
                Me.ShouldLoad = False
            End If
        End Sub

        ''' <summary>
        ''' Will be scalled by the DAO.
        ''' </summary>
        ''' <remarks>Resets the State of this collection so subsiquent calls to 
        ''' DetermineCollectionShouldLoad will make it callable if empty.</remarks>
        Public Sub ResetAfterLoad() Implements IInsCollection.ResetAfterLoad
            Me.ShouldLoad = True
        End Sub

        ''' <summary>
        ''' This is ONLY a Serialization accepible property used by the service infrastructure to determine if 
        ''' a load should occure for an object.  This is done to "cut the cord" on the FethcIdCollection(X00/100) 
        ''' methods that are hand coded.  The property can be used to gain access to the 
        ''' DetermineCollectionsShouldLoad beuacse the hacky method of 
        ''' keeping an instance with the database is not ideal.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ShouldLoad() As Boolean Implements IInsCollection.ShouldLoad
            Get
                Return m_ShouldLoad
            End Get
            Set(ByVal value As Boolean)
                m_ShouldLoad = value
            End Set
        End Property

        ''' <summary>
        ''' Reset ShouldLoad to True when Deserinalizing the IsEmpty/ShouldLoad object with a False Value
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <System.Runtime.Serialization.OnDeserializing()> _
        Private Sub OnDeserializing(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' DataContractSerializer does not run field initializers or constructors. Without
            ' this, a deserialized collection would have ShouldLoad False.
            m_ShouldLoad = True
        End Sub

#End Region

#End Region


#Region " Added Behavior (Non CSLA) "

        Private m_ShouldLoad As Boolean = True


        ''' <summary>
        ''' A Collection copy of this list with the detail "StatusCode" ne status deleted 
        ''' </summary>
        ''' <returns> A smaller list of valid items.</returns>
        ''' <remarks></remarks>
        Public Overridable Function NonDeletedItems() As InsCollection(Of T)
            If GetType(T).GetInterface(GetType(IInsPolicyDetailObject).Name) IsNot Nothing Then
                ' The interface is matched by simple name. IInsPolicyDetailObject wins when T
                ' implements both interfaces.
                Return Me.Filter(Function(x) DirectCast(x, IInsPolicyDetailObject).DetailStatusCode <> Enums.StatusCode.Deleted)
            ElseIf GetType(T).GetInterface(GetType(IStatusCode).Name) IsNot Nothing Then
                Return Me.Filter(Function(x) DirectCast(x, IStatusCode).StatusCode <> Enums.StatusCode.Deleted)
            Else
                ' For other types, every item is returned. In all cases the result is a new
                ' collection holding the same instances.
                Return Me.Filter(Function(x) True)
            End If
        End Function

        Public Overridable Function FirstNonDeletedItem() As T
            Dim nondeletedList As InsCollection(Of T) = Me.NonDeletedItems()
            ' Returns Nothing when every item is deleted or the list is empty.
            If (nondeletedList.Count > 0) Then
                Return nondeletedList(0)
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' Works just like the SystemList RemoveAll method
        ''' </summary>
        ''' <param name="match">match the object</param>
        ''' <returns>The number of entried removed</returns>
        ''' <remarks></remarks>
        Public Function RemoveAll(ByVal match As Predicate(Of T)) As Integer
            If match Is Nothing Then
                Throw New ArgumentNullException("match")
            End If

            ' Matches are copied into a separate list first, so removing items does not disturb
            ' the search.
            Dim removeItems As IEnumerable(Of T) = Me.ToList.FindAll(match)

            For Each itm As T In removeItems
                Me.Remove(itm)
            Next

            ' The return value is the number of matches found. Each match is removed by reference
            ' through Remove, which throws if AllowRemove is False.
            Return removeItems.Count()
        End Function

        Public Sub ClearIsChangedValue() Implements IInsObject.ClearIsChangedValue
            For Each obj As T In Me
                obj.ClearIsChangedValue()
            Next

        End Sub

        Public Sub ResetIsChangedAfterLoadRecursive() Implements IInsObject.ResetIsChangedAfterLoadRecursive
            For Each obj As T In Me
                obj.ResetIsChangedAfterLoadRecursive()
            Next
        End Sub

        Public Function ShouldSaveRecursive() As Boolean Implements IInsObject.ShouldSaveRecursive
            'On the Parent class check these other interfaces including
            ' BL option objects.

            Dim bItsDirty As Boolean = False
            ' Stops at the first child that needs saving. An empty collection returns False.
            For Each obj As T In Me
                If obj.ShouldSaveRecursive() Then
                    bItsDirty = True
                    Exit For
                End If
            Next

            Return bItsDirty
        End Function
#End Region


        Public Structure InsEnumerator
            Implements IEnumerator(Of T), IDisposable, IEnumerator

            Private m_InsCollection As InsCollection(Of T)
            Private m_List As List(Of T)
            Private m_Index As Integer
            Private m_InternalCurrent As T

            Private Property InsCollection() As InsCollection(Of T)
                Get
                    Return m_InsCollection
                End Get
                Set(value As InsCollection(Of T))
                    m_InsCollection = value
                End Set
            End Property

            Private Property List() As List(Of T)
                Get
                    Return m_List
                End Get
                Set(value As List(Of T))
                    m_List = value
                End Set
            End Property

            Public Property Index() As Integer
                Get
                    Return m_Index
                End Get
                Set(value As Integer)
                    m_Index = value
                End Set
            End Property

            Private Property InternalCurrent() As T
                Get
                    Return m_InternalCurrent
                End Get
                Set(value As T)
                    m_InternalCurrent = value
                End Set
            End Property


            Friend Sub New(ByVal collection As InsCollection(Of T))
                Me.InsCollection = collection
                ' This cast only succeeds when the backing store is a List(Of T). That holds
                ' because both constructors use the base parameterless constructor, which creates
                ' one.
                List = DirectCast(collection.Items, List(Of T))
                Index = 0
                ' Creating an enumerator resets the owning collection's CurrentItemIndex to 0, so
                ' simply iterating moves CurrentItem.
                SetInsCollectionCurrentItemIndex()
                InternalCurrent = Nothing
            End Sub

            Private Sub SetInsCollectionCurrentItemIndex()
                Me.InsCollection.CurrentItemIndex = Index
            End Sub

            Public Sub Dispose() Implements IDisposable.Dispose
            End Sub

            Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext

                Dim localList As List(Of T) = m_List

                If Index < localList.Count Then
                    ' this is the standard success path
                    InternalCurrent = localList(Index)
                    ' This runs before Index is incremented, so while a loop body runs, the
                    ' collection's CurrentItemIndex equals the position of the current item. After
                    ' a full loop it stays at Count - 1.
                    SetInsCollectionCurrentItemIndex()
                    Index += 1
                    Return True
                Else
                    Return MoveNextRare()
                End If
            End Function

            Private Function MoveNextRare() As Boolean

                ' Index is parked at Count + 1 so that later MoveNext calls keep returning False
                ' until Reset is called.
                Index = List.Count + 1
                InternalCurrent = Nothing
                Return False

            End Function


            Public ReadOnly Property Current() As T Implements IEnumerator(Of T).Current
                Get
                    Return InternalCurrent
                End Get
            End Property

            Private ReadOnly Property ICurrent() As Object _
                Implements System.Collections.IEnumerator.Current
                Get
                    If (Index = 0) OrElse (Index = List.Count + 1) Then
                    End If
                    Return InternalCurrent
                End Get
            End Property

            Private Sub Reset() Implements System.Collections.IEnumerator.Reset
                Index = 0
                SetInsCollectionCurrentItemIndex()
                InternalCurrent = Nothing
            End Sub

        End Structure

        ''' <summary>
        ''' One key of a multi-key Sort: the value to order by and its direction.
        ''' </summary>
        Public Structure SortCondition
            Public Property Condition As Func(Of T, Object)
            Public Property Order As SortOrder
        End Structure

    End Class

End Namespace
