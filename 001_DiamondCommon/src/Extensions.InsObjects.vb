Imports Diamond
Imports Diamond.Common.Diagnostics
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Web

#Region " Extensions Class "

Partial Public Module Extensions

#Region " InsCollection Extensions "

	''' <summary>
	''' Returns an empty collection, never Nothing, when items is Nothing or empty, so callers can
	''' enumerate the result without a check; otherwise items are added in list order.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Function ToInsCollection(Of T As Interfaces.IInsObject)(ByVal items As IList(Of T)) As InsCollection(Of T)
		Dim results As New InsCollection(Of T)

		If items.SafeCount() > 0 Then
			For Each item As T In items
				results.Add(item)
			Next
		End If

		Return results
	End Function

#End Region

#Region " Collection Extensions "

#Region " Array/List "

#Region " List "

	''' <summary>
	''' Because list is ByRef, a Nothing variable is replaced by a new list that the caller keeps.
	''' Returns the count after the add: a list holding 2 items returns 3, and a Nothing list
	''' returns 1.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Function SafeAdd(Of T)(ByRef list As List(Of T), item As T) As Integer
		If list Is Nothing Then
			list = New List(Of T)()
		End If

		Dim result = list.Count

		list.Add(item)
		result += 1

		Return result
	End Function

	''' <summary>
	''' Creates the list through ByRef when it is Nothing and returns that same list, so the result
	''' can be chained or assigned.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Function SafeAddRange(Of T)(ByRef list As List(Of T), range As IEnumerable(Of T)) As List(Of T)
		If list Is Nothing Then
			list = New List(Of T)()
		End If

		list.AddRange(range)

		Return list
	End Function

	''' <summary>
	''' Adds a freshly constructed T and returns it so the caller can fill it in place; with the
	''' Class constraint, the returned reference is the object stored in the list.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Function SafeAddNew(Of T As {New, Class})(ByRef list As List(Of T)) As T
		If list Is Nothing Then
			list = New List(Of T)()
		End If

		Dim result As New T()

		list.Add(result)

		Return result
	End Function

#End Region

#Region " IList "

	''' <summary>
	''' A Nothing list counts as 0; the other Safe members test this count before calling into the
	''' list.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Function SafeCount(Of T)(instance As IList(Of T)) As Integer
		Return If(instance IsNot Nothing, instance.Count(), 0)
	End Function

	''' <summary>
	''' Returns False for a Nothing or empty list without calling Contains; otherwise returns the
	''' result of Contains.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Function SafeContains(Of T)(instance As IList(Of T), item As T) As Boolean
		Dim result As Boolean

		If instance.SafeCount() > 0 Then
			result = instance.Contains(item)
		End If

		Return result
	End Function

	''' <summary>
	''' Returns Nothing, not an empty sequence, when the list is Nothing or empty, so a caller must
	''' check the result before enumerating it; the descending variant below behaves the same way.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Function SafeOrderBy(Of T, TKey)(instance As IList(Of T), keySelector As Func(Of T, TKey)) As IOrderedEnumerable(Of T)
		Dim results As IOrderedEnumerable(Of T) = Nothing

		If instance.SafeCount() > 0 Then
			results = instance.OrderBy(keySelector)
		End If

		Return results
	End Function

	<System.Runtime.CompilerServices.Extension>
	Public Function SafeOrderByDescending(Of T, TKey)(instance As IList(Of T), keySelector As Func(Of T, TKey)) As IOrderedEnumerable(Of T)
		Dim results As IOrderedEnumerable(Of T) = Nothing

		If instance.SafeCount() > 0 Then
			results = instance.OrderByDescending(keySelector)
		End If

		Return results
	End Function

#End Region

#End Region

#Region " Lists/Dictionary "

	''' <summary>
	''' Dictionary counterpart of SafeCount: Nothing counts as 0.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Function SafeCount(Of TKey, TValue)(instance As IDictionary(Of TKey, TValue)) As Integer
		Return If(instance IsNot Nothing, instance.Count(), 0)
	End Function

	''' <summary>
	''' When the key is already present, leaves the existing entry unchanged and returns False
	''' instead of letting Add fail; d itself is not checked for Nothing.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Function TryAdd(Of TKey, TValue)(ByVal d As IDictionary(Of TKey, TValue), key As TKey, value As TValue) As Boolean
		If d.ContainsKey(key) Then
			Return False
		Else
			d.Add(key, value)
			Return True
		End If
	End Function

#End Region

#Region " InsCollection(Of T) "

	''' <summary>
	''' Unlike SafeCount, reads Count directly, so it expects a collection that is not Nothing.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Function HasElements(collection As Interfaces.IInsCollection) As Boolean
		Return collection.Count > 0
	End Function

	''' <summary>
	''' Used by FindWebVersion and FindWebWorkflow to treat a Nothing collection as empty.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Function SafeCount(Of T As Interfaces.IInsObject)(items As InsCollection(Of T)) As Integer
		Return If(items IsNot Nothing, items.Count(), 0)
	End Function

	''' <summary>
	''' Does nothing for a Nothing collection; otherwise runs the action over a list built from the
	''' items.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Sub ForEach(Of T As Interfaces.IInsObject)(ByVal items As InsCollection(Of T), ByVal action As Action(Of T))
		If items IsNot Nothing Then
			items.ToList().ForEach(action)
		End If
	End Sub

	''' <summary>
	''' The action runs on the new item before it is added, so the collection receives it already
	''' set up. When items is Nothing, no item is created and the default of T is returned.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Function AddNew(Of T As {Interfaces.IInsObject, New})(ByVal items As InsCollection(Of T), Optional ByVal action As Action(Of T) = Nothing) As T
		Dim item As T = Nothing

		If items IsNot Nothing Then
			item = New T()

			If action IsNot Nothing Then
				action.Invoke(item)
			End If

			items.Add(item)
		End If

		Return item
	End Function

	''' <summary>
	''' Returns Nothing for a Nothing or empty collection; otherwise returns the item ItemByKey
	''' picks for the matching WebVersionId, cast to the base WebVersion type.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Function FindWebVersion(Of T As Web.WebVersion)(ByVal items As InsCollection(Of T), ByVal webVersionId As Integer) As Web.WebVersion
		If items.SafeCount() = 0 Then
			Return Nothing
		End If

		Return CType(items.ItemByKey(Function(x) x.WebVersionId = webVersionId), Objects.Web.WebVersion)
	End Function

	''' <summary>
	''' True when a workflow of the given type is found under the version with webVersionId.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Function ContainsWebWorkflow(Of T As Web.WebVersion)(ByVal items As InsCollection(Of T), ByVal webVersionId As Integer, ByVal webWorkflowTypeId As Enums.Web.WorkflowTypes) As Boolean
		Return items.FindWebWorkflow(webVersionId, webWorkflowTypeId) IsNot Nothing
	End Function

	''' <summary>
	''' A Nothing version yields Nothing, which lets the three-argument overload below pass on a
	''' missing version without a check of its own.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Function FindWebWorkflow(item As Objects.Web.WebVersion, webWorkflowTypeId As Enums.Web.WorkflowTypes) As Web.WebWorkflow
		If item Is Nothing Then Return Nothing
		Return FindWebWorkflow(Of Web.WebWorkflow)(item.Workflows, webWorkflowTypeId)
	End Function

	<System.Runtime.CompilerServices.Extension>
	Public Function FindWebWorkflow(Of T As Web.WebWorkflow)(ByVal items As InsCollection(Of T), ByVal webWorkflowTypeId As Enums.Web.WorkflowTypes) As Web.WebWorkflow
		If items.SafeCount() = 0 Then
			Return Nothing
		End If

		' The enum is converted with CInt because WorkflowTypeId is compared as an integer.
		Return CType(items.ItemByKey(Function(x) x.WorkflowTypeId = CInt(webWorkflowTypeId)), Objects.Web.WebWorkflow)
	End Function

	<System.Runtime.CompilerServices.Extension>
	Public Function FindWebWorkflow(Of T As Web.WebVersion)(ByVal items As InsCollection(Of T), ByVal webVersionId As Integer, ByVal webWorkflowTypeId As Enums.Web.WorkflowTypes) As Web.WebWorkflow
		' When this lookup yields Nothing, the WebVersion overload called next returns Nothing
		' instead of dereferencing it.
		Dim webVersion = items.FindWebVersion(webVersionId)

		Return webVersion.FindWebWorkflow(webWorkflowTypeId)
	End Function

#End Region

	''' <summary>
	''' Appends each incoming e-mail that no existing one matches under the Email overload of
	''' Matches, which compares trimmed addresses and the detail status; itemsToMerge is enumerated
	''' without a Nothing check.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Sub MergeWithoutDuplicates(ByVal items As InsCollection(Of Email), ByVal itemsToMerge As InsCollection(Of Email))
		For Each item As Email In itemsToMerge
			If items.ItemForValue(Function(z) z.Matches(item)) Is Nothing Then
				items.Add(item)
			End If
		Next
	End Sub

	''' <summary>
	''' Phone counterpart: a phone is added only when no existing phone has the same trimmed number,
	''' extension and detail status.
	''' </summary>
	<System.Runtime.CompilerServices.Extension>
	Public Sub MergeWithoutDuplicates(ByVal items As InsCollection(Of Phone), ByVal itemsToMerge As InsCollection(Of Phone))
		For Each item As Phone In itemsToMerge
			If items.ItemForValue(Function(z) z.Matches(item)) Is Nothing Then
				items.Add(item)
			End If
		Next
	End Sub

#End Region

#Region " Copy Extensions "

	''' <summary>
	''' A Nothing item yields Nothing; otherwise returns the object produced by MakeCopy, cast back
	''' to T.
	''' </summary>
	<Runtime.CompilerServices.Extension>
	Public Function Copy(Of T As Interfaces.IInsObject)(ByVal item As T) As T
		Return If(item IsNot Nothing, CType(item.MakeCopy(), T), CType(Nothing, T))
	End Function

	''' <summary>
	''' Same as Copy, but passes clearKeysAndSetIsNew through to MakeCopy.
	''' </summary>
	<Runtime.CompilerServices.Extension>
	Public Function Copy(Of T As Interfaces.IInsObject)(ByVal item As T, ByVal clearKeysAndSetIsNew As Boolean) As T
		Return If(item IsNot Nothing, CType(item.MakeCopy(clearKeysAndSetIsNew), T), CType(Nothing, T))
	End Function

#End Region

#Region " Fill Extensions "

	''' <summary>
	''' Delegates to FillKeepDeepMemoryLocation; item is not checked for Nothing, and replaceKeys
	''' defaults to False.
	''' </summary>
	<Runtime.CompilerServices.Extension>
	Public Sub FillDeep(Of T As Interfaces.IInsObject)(ByVal item As T, ByVal sourceObject As T, Optional ByVal replaceKeys As Boolean = False)
		item.FillKeepDeepMemoryLocation(sourceObject, replaceKeys)
	End Sub

#End Region

#Region " ForEachChild "

	''' <summary>
	''' For a single, non-collection child property, Done leaves the property as it is without
	''' visiting its children, and Remove sets the property to Nothing.
	''' </summary>
	Public Enum ForEachChildPredicateResult
		[Done]
		[Proceed]
		[Remove]
	End Enum

	''' <summary>
	''' For each child property of an Insurance object, calls the provided predicate with the child object found.
	''' </summary>
	''' <typeparam name="T">The object class that the extension method should handle</typeparam>
	''' <param name="instance">The Ins Object to extend</param>
	''' <param name="predicate">Action to take on the child object, passes the child object and arg1.
	'''     When Predicate returns Done, the child's own children are not searched,
	'''     When Predicate returns Proceed, the child's own children are searched too,
	'''     When Predicate returns Remove, the child is removed.</param>
	<System.Runtime.CompilerServices.Extension()>
	Public Sub ForEachChild(Of T As Objects.InsObject, TArg1)(
	  ByVal instance As T,
	  ByVal predicate As Func(Of InsObject, TArg1, ForEachChildPredicateResult),
	  ByVal arg1 As TArg1)
		If instance Is Nothing OrElse predicate Is Nothing Then Return
		' A Nothing Children list gives zero iterations.
		For i = 0 To instance.Children.SafeCount() - 1
			Dim child As Child = instance.Children(i)
			If child.IsCollectionType Then
				Dim items As Interfaces.IInsCollection = child.GetValueAsIInsCollection(instance)
				If items IsNot Nothing Then
					' j is the read position, and x only counts iterations, fixed at the starting
					' Count. Remove does not advance j, so the item that follows is read at slot j
					' next. Example: for items A, B, C where B is removed, x=0 reads A (j goes 0
					' to 1), x=1 reads B and removes it, and x=2 reads C at j=1.
					Dim j = 0
					For x = 0 To items.Count - 1
						Dim childObject As InsObject = items(j)

						Dim ret = predicate.Invoke(childObject, arg1)
						If ret.Matches(
							ForEachChildPredicateResult.Done,
							ForEachChildPredicateResult.Proceed
						) Then
							If ret = ForEachChildPredicateResult.Proceed Then
								' The recursion passes the same predicate and arg1, so the walk
								' goes depth first into each child whose predicate result is
								' Proceed.
								childObject.ForEachChild(predicate, arg1)
							End If
							j += 1
						ElseIf ret = ForEachChildPredicateResult.Remove Then
							items.Remove(childObject)
						End If
					Next
				End If
			Else
				' The value may be Nothing; the predicate still receives it, and a Proceed on
				' Nothing stops at the guard at the top of ForEachChild.
				Dim childObject As InsObject = child.GetValue(instance)
				Dim ret = predicate.Invoke(childObject, arg1)
				If ret = ForEachChildPredicateResult.Proceed Then
					childObject.ForEachChild(predicate, arg1)
				ElseIf ret = ForEachChildPredicateResult.Remove Then
					child.SetValue(instance, Nothing)
				End If
			End If
		Next
	End Sub

#End Region

#Region " Matches Extensions "

	''' <summary>
	''' The type names feed only the trace line, except that a compareTypeName of "Payor" narrows
	''' the test to name and address. When both entities exist, every part must match. When exactly
	''' one exists, the pair matches only if that one's name, address, e-mails and phones are each
	''' Nothing or empty. When both are Nothing, the result is False.
	''' </summary>
	Private Function InternalMatch(sourceTypeName As String, source As Entity, compareTypeName As String, compare As Entity) As Boolean
		If source IsNot Nothing AndAlso compare IsNot Nothing Then
			Dim nameMatches As Boolean = source.Name.Matches(compare.Name)
			Dim addressMatches As Boolean = source.Address.Matches(compare.Address)
			Dim phoneMatches As Boolean = source.Phones.Matches(compare.Phones)
			Dim emailMatches As Boolean = source.Emails.Matches(compare.Emails)

			' The tuple only groups the four results for the trace message below.
			Dim matchResults As Tuple(Of Boolean, Boolean, Boolean, Boolean) = Tuple.Create(nameMatches, addressMatches, phoneMatches, emailMatches)

			DebugUtils.Trace($"Source: {sourceTypeName}, Compare: {compareTypeName}, Name: {matchResults.Item1}, Address: {matchResults.Item2}, Phone: {matchResults.Item3}, Email: {matchResults.Item4}")

			If compareTypeName = "Payor" Then
				Return nameMatches AndAlso addressMatches
			End If

			Return nameMatches AndAlso addressMatches AndAlso phoneMatches AndAlso emailMatches
		ElseIf source Is Nothing AndAlso compare IsNot Nothing Then
			If ((compare.Name Is Nothing OrElse compare.Name.IsEmpty()) AndAlso
				(compare.Address Is Nothing OrElse compare.Address.IsEmpty()) AndAlso
				(compare.Emails Is Nothing OrElse compare.Emails.IsEmpty()) AndAlso
				(compare.Phones Is Nothing OrElse compare.Phones.IsEmpty())) Then
				Return True
			Else
				Return False
			End If
		ElseIf source IsNot Nothing AndAlso compare Is Nothing Then
			If ((source.Name Is Nothing OrElse source.Name.IsEmpty()) AndAlso
				(source.Address Is Nothing OrElse source.Address.IsEmpty()) AndAlso
				(source.Emails Is Nothing OrElse source.Emails.IsEmpty()) AndAlso
				(source.Phones Is Nothing OrElse source.Phones.IsEmpty())) Then
				Return True
			Else
				Return False
			End If
		Else
			Return False
		End If
	End Function

	''' <summary>
	''' The Policyholder, Client and Client2 overloads below differ only in the labels passed for
	''' tracing; each casts both sides to Entity.
	''' </summary>
	<Runtime.CompilerServices.Extension()>
	Public Function Matches(source As Objects.Policy.PolicyHolder, compare As Client) As Boolean
		Return InternalMatch("Policyholder", CType(source, Entity), "Client", CType(compare, Entity))
	End Function

	<Runtime.CompilerServices.Extension()>
	Public Function Matches(source As Client, compare As Objects.Policy.PolicyHolder) As Boolean
		Return InternalMatch("Client", CType(source, Entity), "Policyholder", CType(compare, Entity))
	End Function

	<Runtime.CompilerServices.Extension()>
	Public Function Matches(source As Objects.Policy.PolicyHolder, compare As Client2) As Boolean
		Return InternalMatch("Policyholder", CType(source, Entity), "Client2", CType(compare, Entity))
	End Function

	<Runtime.CompilerServices.Extension()>
	Public Function Matches(source As Client2, compare As Objects.Policy.PolicyHolder) As Boolean
		Return InternalMatch("Client2", CType(source, Entity), "Policyholder", CType(compare, Entity))
	End Function

	''' <summary>
	''' The compare side is labeled Payor, so only name and address decide the result.
	''' </summary>
	<Runtime.CompilerServices.Extension()>
	Public Function Matches(source As Objects.Policy.PolicyHolder, compare As Objects.Policy.BillingAddressee) As Boolean
		Return InternalMatch("Policyholder", CType(source, Entity), "Payor", CType(compare, Entity))
	End Function

	''' <summary>
	''' Both Nothing counts as a match and exactly one Nothing as a mismatch; otherwise all seven
	''' fields below must be equal, while other name fields such as BirthDate are not compared.
	''' </summary>
	<Runtime.CompilerServices.Extension()>
	Public Function Matches(source As Name, compare As Name) As Boolean
		If source IsNot Nothing AndAlso
			compare IsNot Nothing Then
			'
			' Ensure these two values match
			'
			Dim nameMatches As Boolean = source.DisplayName = compare.DisplayName
			Dim taxNumberMatches As Boolean = source.TaxNumber = compare.TaxNumber
			Dim dlnNumberMatches As Boolean = source.DLN = compare.DLN
			Dim sexMatches As Boolean = source.SexId = compare.SexId
			Dim maritalStatusMatches As Boolean = source.MaritalStatusId = CType(compare.MaritalStatusId, Integer)
			Dim dlStateMatches = source.DLStateId = CType(compare.DLStateId, Integer)
			Dim dlDateMatches = source.DLDate = compare.DLDate

			Return nameMatches AndAlso taxNumberMatches AndAlso dlnNumberMatches AndAlso sexMatches AndAlso maritalStatusMatches AndAlso dlStateMatches AndAlso dlDateMatches
		Else
			Return (source Is Nothing AndAlso compare Is Nothing)
		End If
	End Function

	''' <summary>
	''' Besides the display text, county, township and the geocoding fields (longitude, latitude,
	''' verified, attempted verify) must be equal, so the same address verified on one side and not
	''' on the other does not match.
	''' </summary>
	<Runtime.CompilerServices.Extension()>
	Public Function Matches(source As Address, compare As Address) As Boolean
		If source IsNot Nothing AndAlso
			compare IsNot Nothing Then
			Dim addressMatches As Boolean = source.DisplayAddress = compare.DisplayAddress
			Dim countyMatches As Boolean = source.County = CType(compare.County, String)
			Dim townshipMatches As Boolean = source.Township = CType(compare.Township, String)
			Dim verifiedMatches As Boolean = source.Verified = compare.Verified
			Dim longitudeMatches As Boolean = source.Longitude = CType(compare.Longitude, Decimal)
			Dim latitudeMatches As Boolean = source.Latitude = CType(compare.Latitude, Decimal)
			Dim attemptVerifyMatches As Boolean = source.AttemptedVerify = CType(compare.AttemptedVerify, Boolean)

			Return addressMatches AndAlso countyMatches AndAlso townshipMatches AndAlso verifiedMatches AndAlso longitudeMatches AndAlso latitudeMatches AndAlso attemptVerifyMatches
		Else
			Return (source Is Nothing AndAlso compare Is Nothing)
		End If
	End Function

	''' <summary>
	''' Numbers are trimmed before comparing, so surrounding spaces do not matter; because
	''' DetailStatusCode is compared too, a Deleted phone never matches an active one with the same
	''' number.
	''' </summary>
	<Runtime.CompilerServices.Extension()>
	Public Function Matches(source As Phone, compare As Phone) As Boolean
		If source IsNot Nothing AndAlso
			compare IsNot Nothing Then
			Dim phoneMatches As Boolean = (source.Number.SafeValue().Trim() = compare.Number.SafeValue().Trim())
			Dim extensionMatches As Boolean = (source.Extension = compare.Extension)
			Dim detailStatusMatches As Boolean = (source.DetailStatusCode = compare.DetailStatusCode)

			Return phoneMatches AndAlso
				   extensionMatches AndAlso
				   detailStatusMatches
		Else
			Return (source Is Nothing AndAlso compare Is Nothing)
		End If
	End Function

	''' <summary>
	''' Two Nothing or empty lists match. Otherwise only phones that are not deleted and not empty
	''' count; the counts must be equal, and each source phone must find exactly one compare phone
	''' of its TypeId that matches. Example: source Home and Cell, compare Home and Home gives equal
	''' counts of 2, but filtering for Home finds 2 phones and the result is False.
	''' </summary>
	<Runtime.CompilerServices.Extension()>
	Public Function Matches(ByVal source As InsCollection(Of Phone), ByVal compare As InsCollection(Of Phone)) As Boolean
		If source.SafeCount() = 0 AndAlso compare.SafeCount() = 0 Then
			'
			' These two phone lists are empty, consider these lists matching
			'
			Return True
		Else
			'
			' Get the set of non-deleted phone values set.
			'
			Dim sourcePhoneValues As InsCollection(Of Phone) = source.Filter(Function(x) ((x.DetailStatusCode <> Enums.StatusCode.Deleted AndAlso Not x.IsEmpty)))
			Dim comparePhoneValues As InsCollection(Of Phone) = compare.Filter(Function(x) ((x.DetailStatusCode <> Enums.StatusCode.Deleted AndAlso Not x.IsEmpty)))

			If sourcePhoneValues.SafeCount = comparePhoneValues.SafeCount Then
				'
				' Ensure that for every source phone there is one appropriate compare phone that matches
				'
				For Each itm In sourcePhoneValues
					Dim phoneTypeIdX As Integer = CInt(itm.TypeId)
					Dim matchingComparePhoneValues As InsCollection(Of Phone) = comparePhoneValues.Filter(Function(x) x.TypeId = phoneTypeIdX)
					If matchingComparePhoneValues.SafeCount() = 1 Then
						If Not itm.Matches(matchingComparePhoneValues.First()) Then
							Return False
						End If
					Else
						Return False
					End If
				Next

				Return True
			Else
				Return False
			End If
		End If
	End Function

	''' <summary>
	''' Addresses are trimmed before comparing, and the detail status must also be equal; TypeId is
	''' not compared here because the list overload pairs e-mails by TypeId first.
	''' </summary>
	<Runtime.CompilerServices.Extension()>
	Public Function Matches(source As Email, compare As Email) As Boolean
		If source IsNot Nothing AndAlso
			compare IsNot Nothing Then
			Dim emailMatches As Boolean = (source.Address.SafeValue().Trim() = compare.Address.SafeValue().Trim())
			Dim detailStatusMatches As Boolean = (source.DetailStatusCode = compare.DetailStatusCode)

			Return emailMatches AndAlso
				   detailStatusMatches
		Else
			Return (source Is Nothing AndAlso compare Is Nothing)
		End If
	End Function

	''' <summary>
	''' Same rules as the phone-list overload: deleted and empty entries are ignored, the counts
	''' must agree, and each remaining source e-mail needs exactly one compare e-mail of the same
	''' TypeId that matches.
	''' </summary>
	<Runtime.CompilerServices.Extension()>
	Public Function Matches(ByVal source As InsCollection(Of Email), ByVal compare As InsCollection(Of Email)) As Boolean
		If source.SafeCount() = 0 AndAlso compare.SafeCount() = 0 Then
			'
			' These two email lists are empty, consider these lists matching
			'
			Return True
		Else
			'
			' Get the set of non-deleted email values set.
			'
			Dim sourceEmailValues As InsCollection(Of Email) = source.Filter(Function(x) ((x.DetailStatusCode <> Enums.StatusCode.Deleted AndAlso Not x.IsEmpty)))
			Dim compareEmailValues As InsCollection(Of Email) = compare.Filter(Function(x) ((x.DetailStatusCode <> Enums.StatusCode.Deleted AndAlso Not x.IsEmpty)))

			If sourceEmailValues.SafeCount = compareEmailValues.SafeCount Then
				'
				' Ensure that for every source email there is one appropriate compare email that matches
				'
				For Each itm In sourceEmailValues
					If itm.IsEmpty Then Continue For
					Dim emailTypeIdX As Integer = CInt(itm.TypeId)
					Dim matchingCompareEmailValues As InsCollection(Of Email) = compareEmailValues.Filter(Function(x) x.TypeId = emailTypeIdX)
					If matchingCompareEmailValues.SafeCount() = 1 Then
						If Not itm.Matches(matchingCompareEmailValues.First()) Then
							Return False
						End If
					Else
						Return False
					End If
				Next

				Return True
			Else
				Return False
			End If
		End If
	End Function

#End Region

#Region " CopyTo Extensions "

	''' <summary>
	''' The destination's address keys and geocode id are read first, the destination is then filled
	''' from a copy of the source, and the saved keys are written back, so the destination keeps its
	''' own ids while taking the source's content plus the given policy id, image number and source.
	''' </summary>
	Private Sub CopyAddress(ByVal source As Address,
							ByVal destination As Address,
							ByVal policyId As Integer,
							ByVal imageNumber As Integer,
							ByVal destinationNameAddressSourceId As Enums.NameAddressSource)

		Dim addressId As Integer = destination.AddressId
		Dim addressNum As Integer = destination.AddressNum
		Dim geoCodeInformationId As Integer = destination.GeoCodeInfo.GeoCodeInformationId
		Dim nameAddressSourceId As Integer = destination.NameAddressSourceId

		destination.Fill(source.MakeCopy(), False)

		destination.AddressId.Id = addressId
		destination.AddressNum.Id = addressNum
		destination.PolicyId = policyId
		destination.PolicyImageNum = imageNumber
		destination.NameAddressSourceId = destinationNameAddressSourceId

		destination.GeoCodeInfo.GeoCodeInformationId.Id = geoCodeInformationId
		destination.GeoCodeInfo.NameAddressSourceId = destinationNameAddressSourceId
	End Sub

	<Runtime.CompilerServices.Extension()>
	Public Sub CopyTo(ByVal source As Entity,
					  ByVal destination As Entity,
					  ByVal policyId As Integer,
					  ByVal imageNumber As Integer,
					  ByVal destinationNameAddressSourceId As Enums.NameAddressSource)
		' Only a Nothing source is tolerated. The destination and its Phones and Emails are
		' used without checks.
		If source Is Nothing Then Exit Sub

		' CopyName assigns a new Name only to its own parameter, so a Nothing destination name has
		' to be created here for the copied values to reach the destination.
		If destination.Name Is Nothing Then
			destination.Name = New Name()
		End If

		CopyName(source.Name, destination.Name, policyId, imageNumber, destinationNameAddressSourceId)

		' The address is copied only when the source has one and the target source is neither
		' Policyholder2 nor Operator; in those two cases the destination address is left as it is.
		If Not (destinationNameAddressSourceId = Enums.NameAddressSource.Policyholder2 OrElse
				destinationNameAddressSourceId = Enums.NameAddressSource.Operator) AndAlso source.Address IsNot Nothing Then
			If destination.Address Is Nothing Then
				destination.Address = New Address()
			End If

			CopyAddress(source.Address, destination.Address, policyId, imageNumber, destinationNameAddressSourceId)
		End If

		' Order matters. Every existing destination phone and e-mail is first marked Deleted
		' and blanked. The source loops below then reuse the ones whose TypeId has a source entry,
		' so destination entries with no source counterpart remain marked that way.
		For Each destPhone As Phone In destination.Phones
			destPhone.DetailStatusCode = Enums.StatusCode.Deleted
			destPhone.Number = "(000)000-0000"
			destPhone.Extension = 0
		Next

		For Each destEmail As Email In destination.Emails
			destEmail.DetailStatusCode = Enums.StatusCode.Deleted
			destEmail.Address = String.Empty
		Next

		'
		' Process source phones that were added/updated
		'
		For Each srcPhone As Phone In source.Phones
			Dim destPhone As Phone = Nothing
			For Each destPhoneX As Phone In destination.Phones
				If destPhoneX.TypeId = srcPhone.TypeId Then
					destPhone = destPhoneX
					Exit For
				End If
			Next

			' The new phone is added to destination.Phones, so a later source phone of the same
			' TypeId finds it and overwrites its values instead of adding another.
			If destPhone Is Nothing Then
				' create a new destination phone number instance
				destPhone = New Phone()
				destPhone.PhoneId.Id = -1
				destPhone.TypeId = srcPhone.TypeId
				destination.Phones.Add(destPhone)
			End If

			destPhone.NameAddressSourceId = destinationNameAddressSourceId
			destPhone.PolicyId = policyId
			destPhone.PolicyImageNum = imageNumber
			destPhone.Extension = srcPhone.Extension
			destPhone.Number = srcPhone.Number
			destPhone.Primary = srcPhone.Primary
			destPhone.DetailStatusCode = srcPhone.DetailStatusCode
		Next

		'
		' Process source emails that were added/updated
		'
		For Each srcEmail As Email In source.Emails
			Dim destEmail As Email = Nothing
			For Each destEmailX As Email In destination.Emails
				If destEmailX.TypeId = srcEmail.TypeId Then
					destEmail = destEmailX
					Exit For
				End If
			Next

			If destEmail Is Nothing Then
				' create a new destination email
				destEmail = New Email()
				destEmail.EmailId.Id = -1
				destEmail.TypeId = srcEmail.TypeId

				destination.Emails.Add(destEmail)
			End If

			destEmail.NameAddressSourceId = destinationNameAddressSourceId
			destEmail.Address = srcEmail.Address
			destEmail.PolicyId = policyId
			destEmail.PolicyImageNum = imageNumber
			destEmail.DetailStatusCode = srcEmail.DetailStatusCode
		Next
	End Sub

	''' <summary>
	''' Copies the listed name fields one by one and stamps the policy id, image number and source;
	''' any other field of the destination keeps its value. A Nothing destination is replaced only
	''' locally, which is why CopyTo creates the Name first.
	''' </summary>
	Private Sub CopyName(ByVal source As Name, ByVal destination As Name, ByVal policyId As Integer, ByVal imageNumber As Integer, ByVal destinationNameAddressSourceId As Enums.NameAddressSource)
		If destination Is Nothing Then
			destination = New Name()
		End If

		destination.BirthDate = source.BirthDate
		destination.CommercialName1 = source.CommercialName1
		destination.CommercialName2 = source.CommercialName2
		destination.CommercialWeb = source.CommercialWeb
		destination.DLDate = source.DLDate
		destination.DLExpDate = source.DLExpDate
		destination.DLN = source.DLN
		destination.DLStateId = source.DLStateId
		destination.TaxPayerId = source.TaxPayerId
		destination.TaxTypeId = source.TaxTypeId
		destination.TypeId = source.TypeId
		destination.PrefixName = source.PrefixName
		destination.FirstName = source.FirstName
		destination.MiddleName = source.MiddleName
		destination.LastName = source.LastName
		destination.SuffixName = source.SuffixName
		destination.Salutation = source.Salutation
		destination.TaxNumber = source.TaxNumber
		destination.SexId = source.SexId
		destination.MaritalStatusId = source.MaritalStatusId
		destination.PositionTitle = source.PositionTitle
		destination.DetailStatusCode = source.DetailStatusCode

		destination.PolicyId = policyId
		destination.PolicyImageNum = imageNumber
		destination.NameAddressSourceId = destinationNameAddressSourceId
	End Sub

#End Region

#Region " WebAttribute Extensions "

	''' <summary>
	''' A Nothing default becomes an empty string. A Nothing attribute returns the default, and the
	''' default is also used when the conversion gives Nothing, while a value that converts to empty
	''' text is returned as that empty text.
	''' </summary>
	<System.Runtime.CompilerServices.Extension()>
	Public Function GetStringValue(webAttribute As WebAttribute, Optional defaultValue As String = Nothing) As String
		If defaultValue Is Nothing Then defaultValue = String.Empty
		Dim value = defaultValue
		If webAttribute IsNot Nothing Then
			value = Convert.ToString(webAttribute.Value)
			If value Is Nothing Then value = defaultValue
		End If
		Return value
	End Function

	''' <summary>
	''' ByRef lets a Nothing dictionary be replaced by a new one that the caller's variable then
	''' holds.
	''' </summary>
	<Runtime.CompilerServices.Extension>
	Public Sub EnsureValid(ByRef webAttributes As WebAttributeDictionary)
		If webAttributes Is Nothing Then
			webAttributes = New WebAttributeDictionary()
		End If
	End Sub

	<Runtime.CompilerServices.Extension>
	Public Sub EnsureValid(ByRef webAttributes As InsCollection(Of WebAttribute))
		If webAttributes Is Nothing Then
			webAttributes = New InsCollection(Of WebAttribute)()
		End If
	End Sub

	''' <summary>
	''' Makes sure the destination exists first, then does nothing more for a Nothing or empty
	''' source.
	''' </summary>
	<Runtime.CompilerServices.Extension>
	Public Sub AddRange(ByRef destinationAttributes As WebAttributeDictionary, sourceAttributes As WebAttributeDictionary)
		EnsureValid(destinationAttributes)

		If sourceAttributes.SafeCount() > 0 Then
			For Each attr As WebAttribute In sourceAttributes.Values()
				destinationAttributes.Add(attr)
			Next
		End If
	End Sub

	''' <summary>
	''' Same as the overload above, for an InsCollection source.
	''' </summary>
	<Runtime.CompilerServices.Extension>
	Public Sub AddRange(ByRef destinationAttributes As WebAttributeDictionary, sourceAttributes As InsCollection(Of WebAttribute))
		EnsureValid(destinationAttributes)

		If sourceAttributes.SafeCount() > 0 Then
			For Each attr As WebAttribute In sourceAttributes
				destinationAttributes.Add(attr)
			Next
		End If
	End Sub

	''' <summary>
	''' Attributes that are Nothing or have a blank name are ignored; the others are stored under
	''' their Name.
	''' </summary>
	<Runtime.CompilerServices.Extension>
	Public Sub Add(ByRef webAttributes As WebAttributeDictionary, webAttribute As WebAttribute)
		EnsureValid(webAttributes)

		If webAttribute IsNot Nothing AndAlso
			Not String.IsNullOrWhiteSpace(webAttribute.Name) Then
			webAttributes.Add(webAttribute.Name, webAttribute)
		End If
	End Sub


#End Region
End Module

#End Region
