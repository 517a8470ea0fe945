Imports System.ComponentModel
Imports System.Data
Imports Diamond.Common
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Newtonsoft.Json

''' <summary>
''' Tests for the shared object base and its helpers: change tracking, copying and equality,
''' data-contract, JSON and file round trips, collections, transactions, converters, O/R attributes,
''' utility functions and the serialized form of contract enums.
''' </summary>
Public Class CoreTests

    ''' <summary>
    ''' Builds a home phone. With saved True, ResetFlags clears the new and changed flags, so the
    ''' phone behaves as one already stored, which CollectionSoftDelete and
    ''' ClearKeysResetsDataTableKey depend on.
    ''' </summary>
    Private Shared Function NewPhone(number As String, Optional saved As Boolean = False) As Phone
        Dim phone As New Phone With {.Number = number, .TypeId = Enums.PhoneType.Home}
        If saved Then phone.ResetFlags()
        Return phone
    End Function

    ' Change tracking runs through the child registry.
    <Fact>
    Public Sub ChangeTrackingFollowsChildren()
        Dim entity As New Entity
        entity.Phones.Add(NewPhone("(317)555-0101"))
        Assert.True(entity.IsNew)
        ' ResetFlags on the entity clears its own new flag, and the phone's flags too, since
        ' ShouldSaveRecursive is then False. Changing one field on the phone afterwards marks the
        ' phone changed, and the parent's recursive check sees it.
        entity.ResetFlags()
        Assert.False(entity.IsNew)
        Assert.False(entity.ShouldSaveRecursive())
        entity.Phones(0).Extension = 12
        Assert.True(entity.Phones(0).IsChanged)
        Assert.True(entity.ShouldSaveRecursive())
    End Sub

    ' A deep copy is equal, owns its children, and equality skips [IgnoreForIsEqualTo].
    <Fact>
    Public Sub DeepCopyAndIsEqualTo()
        Dim address As New Address With {.City = "Carmel", .Zip = "46032", .HouseNumber = "10"}
        ' MakeCopy returns a separate instance that compares equal. Fill from the original then
        ' copies values back onto that instance without breaking equality.
        Dim copy As Address = CType(address.MakeCopy(), Address)
        Assert.NotSame(address, copy)
        Assert.True(address.IsEqualTo(copy))
        copy.Fill(address)
        Assert.True(address.IsEqualTo(copy))

        ' The private field is written directly by reflection, so no setter can touch any other
        ' field. Equality still holding shows that this field is skipped, while City, a compared
        ' property, breaks it.
        Dim field = GetType(Address).GetField("m_DisplayAddress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        field.SetValue(copy, "anything else")
        Assert.True(address.IsEqualTo(copy))
        copy.City = "Fishers"
        Assert.False(address.IsEqualTo(copy))

        Dim entity As New Entity
        entity.Phones.Add(NewPhone("(317)555-0102"))
        ' Entity.Copy gives the copy its own Phone instances holding the same values, so editing a
        ' copied child does not reach the original.
        Dim entityCopy As Entity = entity.Copy()
        Assert.NotSame(entity.Phones(0), entityCopy.Phones(0))
        Assert.Equal("(317)555-0102", entityCopy.Phones(0).Number)
    End Sub

    ' ClearKeysAndSetIsNew resets the key named by the DataTable attribute.
    <Fact>
    Public Sub ClearKeysResetsDataTableKey()
        Dim phone As Phone = NewPhone("(317)555-0103", saved:=True)
        ' The phone starts as a saved record with key 7. ClearKeysAndSetIsNew replaces the key and
        ' sets IsNew again, but leaves ordinary data such as Number alone, so the object can be
        ' stored as a fresh row.
        phone.PhoneId = New IdValue(7)
        phone.ClearKeysAndSetIsNew()
        Assert.NotEqual(7, phone.PhoneId.Id)
        Assert.True(phone.IsNew)
        Assert.Equal("(317)555-0103", phone.Number)
    End Sub

    ' ForEachChild visits the children and removes on request.
    <Fact>
    Public Sub ForEachChildRemoves()
        Dim entity As New Entity
        entity.Phones.Add(NewPhone("(317)555-0104"))
        entity.Phones.Add(NewPhone("(317)555-0105"))
        ' The string after the lambda is handed to each call as its second parameter. The first
        ' phone matches and gets Remove, and the second gets Done. Only the second phone is left,
        ' now at index 0.
        entity.ForEachChild(Function(child As InsObject, number As String)
                                Dim phone = TryCast(child, Phone)
                                If phone IsNot Nothing AndAlso phone.Number = number Then Return Extensions.ForEachChildPredicateResult.Remove
                                Return Extensions.ForEachChildPredicateResult.Done
                            End Function, "(317)555-0104")
        Assert.Equal(1, entity.Phones.Count)
        Assert.Equal("(317)555-0105", entity.Phones(0).Number)
    End Sub

    ' Data contract XML and JSON round trips, and file dump/load.
    <Fact>
    Public Sub DataContractRoundTrips()
        ' The XML round trip must give an entity that IsEqualTo the original. The JSON round trip
        ' is checked on a nested name field and on a child phone.
        Dim entity As New Entity
        entity.Phones.Add(NewPhone("(317)555-0106"))
        entity.Name.FirstName = "Ann"

        Dim fromXml = InsObject.FromDataContract(Of Entity)(entity.ToDataContractXML())
        Assert.True(entity.IsEqualTo(fromXml))

        Dim fromJson = InsObject.CreateFromJSON(Of Entity)(entity.ToJSON())
        Assert.Equal("Ann", fromJson.Name.FirstName)
        Assert.Equal("(317)555-0106", fromJson.Phones(0).Number)

        ' One temp file is reused for all three dumps, and the Finally block removes it even when
        ' an assertion fails.
        Dim file As String = IO.Path.GetTempFileName()
        Try
            entity.DumpToFile(file)
            ' The generic LoadFromFile is shared and returns a new Entity. Image and InsCollection
            ' instead load into an instance created beforehand.
            Dim loaded = InsObject.LoadFromFile(Of Entity)(file)
            Assert.True(entity.IsEqualTo(loaded))

            Dim image As New Objects.Policy.Image With {.PolicyNumber = "Q-1"}
            image.DumpToFile(file)
            Dim loadedImage As New Objects.Policy.Image
            loadedImage.LoadFromFile(file)
            Assert.Equal("Q-1", loadedImage.PolicyNumber)

            Dim vehicles As New InsCollection(Of Objects.Policy.Vehicle)
            vehicles.Add(New Objects.Policy.Vehicle With {.Vin = "V1"})
            vehicles.DumpToFile(file)
            Dim loadedVehicles As New InsCollection(Of Objects.Policy.Vehicle)
            loadedVehicles.LoadFromFile(file)
            Assert.Equal("V1", loadedVehicles.Single().Vin)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    ' The surrogate writes default values on request; Stream keeps bytes and position in XML.
    <Fact>
    Public Sub DefaultValuesAndStreamXml()
        Dim phone As Phone = NewPhone("(317)555-0113")
        ' By default a field at its default value, here Extension 0, is left out of the XML.
        ' Passing True writes it as an element holding 0.
        Assert.DoesNotContain(">0</Extension>", phone.ToDataContractXML())
        Assert.Contains(">0</Extension>", phone.ToDataContractXML(True))

        ' Position 2 of four bytes is set before ToXml. The Stream built from that XML must return
        ' the same bytes and the same position.
        Dim stream As New Objects.Stream(New Byte() {1, 2, 3, 4})
        stream.Position = 2
        Dim back As New Objects.Stream(stream.ToXml())
        Assert.Equal(New Byte() {1, 2, 3, 4}, back.ToArray())
        Assert.Equal(2, back.Position)
    End Sub

    ' The validation collector travels in the data contract.
    <Fact>
    Public Sub ValidationRoundTripsAndMerges()
        Dim validation As New DiamondValidation
        validation.AddError("first")
        Dim other As New DiamondValidation
        other.AddWarning("second")
        other.AddError("FIRST")
        ' The second collector holds a warning, plus an error whose text differs only in case from
        ' the existing one. Merging adds just the warning, giving 2 items, so the duplicate check
        ' ignores case. After the XML round trip the warning sits at index 1, behind the item
        ' already held.
        validation.MergeWithoutDuplicates(other)
        Assert.Equal(2, validation.ValidationItems.Count)

        Dim back = InsObject.FromDataContract(Of DiamondValidation)(validation.ToDataContractXML())
        Assert.True(back.HasAnyItems())
        Assert.Equal(Objects.ValidationItemType.ValidationWarning, back.ValidationItems(1).ItemType)
        back.Clear()
        Assert.False(back.HasAnyItems())
    End Sub

    ' Members read and written by dotted path, objects made by name.
    <Fact>
    Public Sub MemberPathAndDynamicCreation()
        Dim entity As New Entity
        entity.Phones.Add(NewPhone("(317)555-0107"))
        entity.Phones.Add(NewPhone("(317)555-0108"))
        ' The index in the path is zero-based over the collection, so Phones(1) is the second
        ' phone added. SetValue returns True when the write happened, and ParseToValue reads a
        ' value back by the same kind of path.
        Assert.True(InsObjectBase.SetValue(entity, "Phones(1).Extension", 44))
        Assert.Equal(44, entity.Phones(1).Extension)
        Assert.Equal("(317)555-0108", InsObjectBase.ParseToValue(entity, "Phones(1).Number"))

        ' The class is found by namespace and class name and is created as a Phone instance.
        Dim made = InsObjectBase.CreateClassDynamically("Diamond.Common.Objects", "Phone", True, Nothing)
        Assert.IsType(Of Phone)(made)
    End Sub

    ' A saved item is kept marked deleted, a new one is dropped.
    <Fact>
    Public Sub CollectionSoftDelete()
        Dim phones As New InsCollection(Of Phone)
        phones.Add(NewPhone("(317)555-0109", saved:=True))
        phones.Add(NewPhone("(317)555-0110"))
        ' The saved phone stays in the collection with DetailStatusCode Deleted, and the new one
        ' is removed outright. NonDeletedItems then counts 0.
        phones.RemoveOrDeleteAll()
        Assert.Equal(1, phones.Count)
        Assert.Equal(CInt(Enums.StatusCode.Deleted), phones(0).DetailStatusCode)
        Assert.Equal(0, phones.NonDeletedItems().Count)
    End Sub

    ' Filter, find, item by key and multi-key sort.
    <Fact>
    Public Sub CollectionQueriesAndSort()
        Dim phones As New InsCollection(Of Phone)
        phones.Add(NewPhone("b")) : phones(0).Extension = 2
        phones.Add(NewPhone("a")) : phones(1).Extension = 2
        phones.Add(NewPhone("c")) : phones(2).Extension = 1
        ' Extensions are b 2, a 2 and c 1. The first Filter keeps the two phones with 2. The
        ' second passes every item, but items of equal Extension count as one, so the 3 items
        ' collapse to 2.
        Assert.Equal(2, phones.Filter(Function(p) p.Extension = 2).Count)
        Assert.Equal(2, phones.Filter(Function(p) True, Function(x, y) x.Extension = y.Extension, Function(p) p.Extension).Count)
        Assert.Equal("c", phones.Find(Function(p) p.Extension = 1).Number)
        Assert.Equal("a", phones.ItemByKey(Function(p) p.Number = "a").Number)

        ' Sort keys apply in the order given. Extension descending puts a and b (2) before c (1),
        ' and Number ascending breaks their tie, giving a, b, c.
        phones.Sort(New InsCollection(Of Phone).SortCondition With {.Condition = Function(p) p.Extension, .Order = Enums.SortOrder.Descending},
                    New InsCollection(Of Phone).SortCondition With {.Condition = Function(p) p.Number, .Order = Enums.SortOrder.Ascending})
        Assert.Equal({"a", "b", "c"}, phones.Select(Function(p) p.Number).ToArray())
    End Sub

    ' Copying a collection by its type copies each item once, as the item's own type.
    <Fact>
    Public Sub CollectionCopyObjectByTypeCopiesItems()
        Dim phones As New InsCollection(Of Phone)
        phones.Add(NewPhone("(317)555-0113"))
        ' Passing the collection's own type makes a new collection whose single item is a new
        ' Phone with the same number.
        Dim copy = CType(phones.CopyObjectByType(GetType(InsCollection(Of Phone))), InsCollection(Of Phone))
        Assert.Equal(1, copy.Count)
        Assert.NotSame(phones(0), copy(0))
        Assert.Equal("(317)555-0113", copy(0).Number)
    End Sub

    ' Removing a sort keeps what was added and drops what was removed meanwhile.
    <Fact>
    Public Sub CollectionRemoveSortKeepsChangesMadeWhileSorted()
        Dim phones As New InsCollection(Of Phone)
        phones.Add(NewPhone("b")) : phones.Add(NewPhone("c")) : phones.Add(NewPhone("a"))
        Dim list As IBindingList = phones
        Dim number = TypeDescriptor.GetProperties(GetType(Phone))("Number")
        ' RemoveSort is called before any sort and must be harmless then. After ApplySort by
        ' Number, phones(1) names b, and b is removed while 0 is added during the sort. RemoveSort
        ' then restores the order in which items were added, without b and with 0 at the end: c,
        ' a, 0. The second pass checks that an item inserted at 0 before sorting is back at 0
        ' afterwards.
        list.RemoveSort()
        list.ApplySort(number, ListSortDirection.Ascending)
        phones.Add(NewPhone("0"))
        phones.Remove(phones(1))
        list.RemoveSort()
        Assert.Equal({"c", "a", "0"}, phones.Select(Function(p) p.Number).ToArray())
        list.Insert(0, NewPhone("z"))
        list.ApplySort(number, ListSortDirection.Ascending)
        list.RemoveSort()
        Assert.Equal({"z", "c", "a", "0"}, phones.Select(Function(p) p.Number).ToArray())
    End Sub

    ' A plural collection name loses its plural ending and nothing else.
    <Fact>
    Public Sub RemovePluralKeepsTheStartOfTheName()
        ' RemovePlural is private, so the test reaches it by reflection on an instance. The three
        ' inputs cover the ies, es and plain s endings.
        Dim removePlural = GetType(InsCollection(Of Phone)).GetMethod("RemovePlural", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim phones As New InsCollection(Of Phone)
        Assert.Equal("Policy", CStr(removePlural.Invoke(phones, {"Policies"})))
        Assert.Equal("Box", CStr(removePlural.Invoke(phones, {"Boxes"})))
        Assert.Equal("Driver", CStr(removePlural.Invoke(phones, {"Drivers"})))
    End Sub

    ' RollBack restores the snapshot, Commit keeps the change.
    <Fact>
    Public Sub TransactionRollBackAndCommit()
        Dim phone As Phone = NewPhone("(317)555-0111")
        Dim manager As New InsTransactionManager(Of Phone)(phone)
        ' Start takes a snapshot, and Changed compares against it. RollBack restores the snapshot
        ' and ends the transaction. A new Start then works, and Commit keeps the edit and ends the
        ' transaction too.
        manager.Start()
        phone.Number = "(317)555-9999"
        Assert.True(manager.Changed())
        manager.RollBack()
        Assert.Equal("(317)555-0111", phone.Number)
        Assert.False(manager.IsInTransaction)

        manager.Start()
        phone.Number = "(317)555-0112"
        manager.Commit()
        Assert.Equal("(317)555-0112", phone.Number)
        Assert.False(manager.IsInTransaction)

        ' ExtendedProperties holds ad hoc values by key: Contains sees note, and the indexer
        ' returns 5.
        phone.ExtendedProperties("note") = 5
        Assert.True(phone.ExtendedProperties.Contains("note"))
        Assert.Equal(5, phone.ExtendedProperties("note"))
    End Sub

    ' InsDateTime through its type converter and JSON converter; IdValue keys.
    <Fact>
    Public Sub DateAndIdConversions()
        Dim converter = TypeDescriptor.GetConverter(GetType(InsDateTime))
        ' The type converter turns a month/day/year string into an InsDateTime. The JSON round
        ' trip needs InsDateTimeJsonConverter both when writing and when reading.
        Dim d = CType(converter.ConvertFrom("03/15/2024"), InsDateTime)
        Assert.Equal(New Date(2024, 3, 15), d.DateTime)
        Dim json = JsonConvert.SerializeObject(d, New InsDateTimeJsonConverter())
        Dim back = JsonConvert.DeserializeObject(Of InsDateTime)(json, New InsDateTimeJsonConverter())
        Assert.Equal(d.DateTime, back.DateTime)

        ' IdValue is converted from its text and compares with a plain Integer through its
        ' operator. A default IdValue counts as new.
        Dim id = CType(TypeDescriptor.GetConverter(GetType(IdValue)).ConvertFrom("42"), IdValue)
        Assert.Equal(42, id.Id)
        Assert.True(id = 42)
        Assert.True(New IdValue().IsNew)
    End Sub

    ' O/R attributes build the schema and split schema-qualified table names.
    <Fact>
    Public Sub AttributesMakeColumnsAndTables()
        Dim ds As New DataSet
        ' MakeColumn creates the Phone table in the empty DataSet on demand and adds a column of
        ' the given type. The Exclude modifier adds no column, so looking that column up returns
        ' Nothing.
        Call New ASDataFieldAttribute("Phone", "phone_num", GetType(String)).MakeColumn(ds)
        Call New ASDataFieldAttribute("Phone", "hidden", GetType(String), DataFieldModifiers.Exclude).MakeColumn(ds)
        Assert.Equal(GetType(String), ds.Tables("Phone").Columns("phone_num").DataType)
        Assert.Null(ds.Tables("Phone").Columns("hidden"))

        ' Dotted names are split at the dot into schema and table, both for the main table and for
        ' the composer table. With no deployment table given, its schema name is empty.
        Dim table As New TableAttribute("Connection_Company", "dbo.Policy", "policy_id", "cmp.Policy", "Policy", "policy_id")
        Assert.Equal("dbo", table.TableSchemaName)
        Assert.Equal("Policy", table.TableName)
        Assert.Equal("cmp", table.ComposerTableSchemaName)
        Assert.Equal(String.Empty, table.DeploymentTableSchemaName)
    End Sub

    ' General extensions.
    <Fact>
    Public Sub GeneralExtensions()
        Dim list As List(Of Integer) = Nothing
        ' list starts as Nothing, and SafeCount reports 0 for it. SafeAdd must replace the
        ' variable with a new list holding 3, since the next count is 1. Matches tests membership
        ' in the listed values. Merging the collections skips the equal x phone and adds only y.
        Assert.Equal(0, list.SafeCount())
        list.SafeAdd(3)
        Assert.Equal(1, list.SafeCount())
        Assert.True(3.Matches(1, 3))
        Dim phones As New InsCollection(Of Phone) From {NewPhone("x")}
        phones.MergeWithoutDuplicates(New InsCollection(Of Phone) From {NewPhone("x"), NewPhone("y")})
        Assert.Equal(2, phones.Count)
    End Sub

    ' Rounding, approximate comparison, countries and states.
    <Fact>
    Public Sub RoundingAndCountryData()
        ' Midpoints round away from zero: 1.25 gives 1.3 and -1.25 gives -1.3, where banker's
        ' rounding would give 1.2. With 10 as the second argument, 123 becomes 120. ApproxEqual
        ' accepts a gap of 0.008 and rejects one of 0.011.
        Assert.Equal(1.3D, Objects.Utility.DiamRound(1.25D, 1))
        Assert.Equal(-1.3D, Objects.Utility.DiamRound(-1.25D, 1))
        Assert.Equal(120D, Objects.Utility.DiamRound(123D, 10))
        Assert.True(Objects.Utility.ApproxEqual(1.239, 1.231))
        Assert.False(Objects.Utility.ApproxEqual(1.25, 1.239))

        Dim countries As New DataTable
        countries.Columns.Add("country_id", GetType(Integer)) : countries.Columns.Add("countryabbr") : countries.Columns.Add("countryname")
        countries.Rows.Add(2, "CA", "Canada")
        Dim states As New DataTable
        states.Columns.Add("state_id", GetType(Integer)) : states.Columns.Add("state") : states.Columns.Add("statename") : states.Columns.Add("country_id", GetType(Integer))
        states.Rows.Add(70, "ON", "Ontario", 2)
        ' The country and state tables are loaded through Utility, not on an address. StateId 70
        ' then yields CountryId 2 from the state's country_id, both on an Address and through the
        ' shared lookup.
        Objects.Utility.SetCountries(countries)
        Objects.Utility.SetStates(states)

        Dim address As New Address With {.StateId = 70}
        Assert.Equal(2, address.CountryId)
        Assert.Equal(2, Address.GetCountryIdFromStateId(CType(70, Enums.State)))
    End Sub

    ' An error log keeps its text plain once serialized, and a receiver looks up the
    ' description that the sender never read.
    <Fact>
    Public Sub ErrorLogTextSurvivesSerialization()
        Dim log As New ErrorLog With {.Description = "Disk full", .ErrorCategory = Enums.ErrorLog.ErrorCategory.Rating}
        ' Serializing twice must not alter the original's Description, and both copies keep it as
        ' plain text. The receiver's ErrorCategoryDescription must be filled and equal to the
        ' sender's.
        Dim back = InsObject.FromDataContract(Of ErrorLog)(log.ToDataContractXML())
        Assert.Equal("Disk full", log.Description)
        Assert.Equal("Disk full", InsObject.FromDataContract(Of ErrorLog)(log.ToDataContractXML()).Description)
        Assert.Equal("Disk full", back.Description)
        Assert.NotEqual(String.Empty, back.ErrorCategoryDescription)
        Assert.Equal(back.ErrorCategoryDescription, log.ErrorCategoryDescription)
    End Sub

    ' A rules engine log (server or client) whose descriptions were never read derives them from its numbers
    ' after a round trip, on the receiver and on the sender alike.
    <Fact>
    Public Sub RulesEngineLogDescriptionsDerivedAfterSerialization()
        Dim log As New RulesEngineLog With {.ErrorCategory = Enums.ErrorLog.ErrorCategory.Rating, .ErrorSeverity = Enums.ErrorLog.ErrorSeverity.High}
        ' Descriptions take the form of a name plus its number in parentheses, as in Rating (3)
        ' and High (3). They are checked on the copy and on the original after serializing, and
        ' the client log gives the same category text.
        Dim back = InsObject.FromDataContract(Of RulesEngineLog)(log.ToDataContractXML())
        Assert.Equal("Rating (3)", back.ErrorCategoryDescription)
        Assert.Equal("High (3)", back.ErrorSeverityDescription)
        Assert.Equal("Rating (3)", log.ErrorCategoryDescription)
        Assert.Equal("High (3)", log.ErrorSeverityDescription)
        Dim clientLog As New RulesEngineClientLog With {.ErrorCategory = Enums.ErrorLog.ErrorCategory.Rating}
        Assert.Equal("Rating (3)", InsObject.FromDataContract(Of RulesEngineClientLog)(clientLog.ToDataContractXML()).ErrorCategoryDescription)
    End Sub

    ' DisplayNumber's own text sets the number back without a trailing space.
    <Fact>
    Public Sub PhoneDisplayNumberRoundTrips()
        Dim phone As New Phone
        ' Ten bare digits followed by Ext. 22 set Number to the bracketed, dashed form without the
        ' extension. Reading DisplayNumber adds " Ext. 22" back, and assigning that text to itself
        ' must leave it unchanged.
        phone.DisplayNumber = "3175551234 Ext. 22"
        Assert.Equal("(317)555-1234", phone.Number)
        phone.DisplayNumber = phone.DisplayNumber
        Assert.Equal("(317)555-1234 Ext. 22", phone.DisplayNumber)
    End Sub

    ' The modifier tables travel in the data contract, and an EFT group keeps its
    ' single-space date delimiter on both sides.
    <Fact>
    Public Sub ModifierTablesAndEftDelimiterRoundTrip()
        Dim tables As New Objects.Modifiers.ModifierStaticType
        ' A modifier group added to the static tables must arrive intact after an XML round trip.
        tables.ModifierGroups.Add(New Objects.Modifiers.ModifierGroup With {.Dscr = "Group A"})
        Dim backTables = InsObject.FromDataContract(Of Objects.Modifiers.ModifierStaticType)(tables.ToDataContractXML())
        Assert.Equal("Group A", backTables.ModifierGroups.Single().Dscr)

        ' A new EftGroup's delimiter is one space. The test checks it both on the original and
        ' after XML, where a whitespace-only value is the case at risk.
        Dim group As New Objects.EFT.EftGroup
        Dim backGroup = InsObject.FromDataContract(Of Objects.EFT.EftGroup)(group.ToDataContractXML())
        Assert.Equal(" ", group.AppendSystemDateToFilenameDelimiter)
        Assert.Equal(" ", backGroup.AppendSystemDateToFilenameDelimiter)
    End Sub

    ' A new account number on the EFT account of a loaded billing account link is found when saving.
    <Fact>
    Public Sub EftBillingAccountLink_ChangedAccountIsSaved()
        Dim link As New Objects.EFT.EftAccountBillingAccountLink
        ' ResetIsChangedAfterLoadRecursive marks the link as freshly loaded. The new account
        ' number sits one level down, on the EFT account, and ShouldSaveRecursive must still find
        ' it.
        link.ResetIsChangedAfterLoadRecursive()
        link.EftAccount.AccountNumber = "123456789"
        Assert.True(link.ShouldSaveRecursive())
    End Sub

#Region "Contract enums and entity copies"

    <Fact>
    Public Sub ContractEnumsRoundTripTheirOwnMember()
        ' Each enum member is sent through MessagesTests.RoundTrip and must come back as the same
        ' member, not a neighbouring one.
        Assert.Equal(Enums.Interface.InterfaceSettingOption.DMVDataIndicator_Test, MessagesTests.RoundTrip(Enums.Interface.InterfaceSettingOption.DMVDataIndicator_Test))
        Assert.Equal(Enums.Security.UserMFASecurityCodeDeliveryType.Text, MessagesTests.RoundTrip(Enums.Security.UserMFASecurityCodeDeliveryType.Text))
        Assert.Equal(Enums.Inspection.MIBOrderStatus.Ordered, MessagesTests.RoundTrip(Enums.Inspection.MIBOrderStatus.Ordered))
    End Sub

    ' A prior carrier of commercial auto is written apart from an unknown one.
    <Fact>
    Public Sub PriorCarrierCommercialAutoIsNotWrittenAsUnknown()
        ' The two members must serialize to different XML text.
        Assert.NotEqual(InsObjectBase.ToDataContractXML(Enums.PriorCarrierPolicyType.Unknown), InsObjectBase.ToDataContractXML(Enums.PriorCarrierPolicyType.CommercialAuto))
    End Sub

    ' A DreamPayments status travels as its own number, apart from the other vendors' statuses.
    <Fact>
    Public Sub DreamPaymentsStatusTravelsAsItsNumber()
        ' The Completed status must appear as 103 in the element text.
        Assert.Contains(">103<", InsObjectBase.ToDataContractXML(Enums.ThirdParty.DreamPayments.ThirdPartyStatus.Completed))
    End Sub

    ' The IAA bid type option travels as its own number, not as the next one's.
    <Fact>
    Public Sub IaaAuctionBidTypeTravelsAsItsNumber()
        ' The minimum-bid option must appear as 166 in the element text.
        Assert.Contains(">166<", InsObjectBase.ToDataContractXML(Enums.Interface.InterfaceSettingOption.IAA_DefaultAuctionBidType_MinimumBid))
    End Sub

    <Fact>
    Public Sub CopyToFillsTheNameOfAnEntityThatHasNone()
        Dim source As New Entity()
        source.Name.FirstName = "Ann"
        source.Name.LastName = "Lee"
        ' The employee starts with an empty name, so CopyTo fills the first and last name from the
        ' entity; the other arguments are not checked here.
        Dim destination As New Administration.Employee()

        source.CopyTo(destination, 4, 2, Enums.NameAddressSource.Policyholder2)

        Assert.Equal("Ann", destination.Name.FirstName)
        Assert.Equal("Lee", destination.Name.LastName)
    End Sub

    ' Two caches of one key and value type keep their own entries.
    <Fact>
    Public Sub NestedTypesAndGenericArgumentsOfOneTypeStayApart()
        ' NestedTypes is asked first and returns nothing for this type. GenericArguments on the
        ' same type must then still return Byte and SByte in order, which shows the two lookups do
        ' not share one entry per type.
        Dim t As Type = GetType(KeyValuePair(Of Byte, SByte))
        Assert.Empty(Objects.Cache.NestedTypes(t))
        Assert.Equal({GetType(Byte), GetType(SByte)}, Objects.Cache.GenericArguments(t))
    End Sub

#End Region

End Class
